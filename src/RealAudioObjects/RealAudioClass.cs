/*
 * Exposes a COM media player component to managed code as a creatable class whose members have no
 * managed bodies: every method and event accessor is an InternalCall extern that the runtime
 * forwards to the underlying COM object. Creating an instance with new asks COM for the class
 * registered under the Guid attribute's identifier, so the component must be registered on the
 * machine or construction fails with a COMException. Most members come in Get/Set pairs over one
 * player setting, each tagged with its own dispatch identifier, and every string crosses the
 * boundary as a BSTR. The events at the end let managed handlers receive the notifications the
 * component raises through its source interface.
 */
namespace RealAudioObjects
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;

    /// <summary>
    /// The class identifier here and the source interface named below must match the registered
    /// component. ComSourceInterfaces takes a null-delimited list of interface names closed by a
    /// double null, so this list holds only DRealAudioEvents. ClassInterfaceType.None means no
    /// class interface is generated, so callers reach the component only through the implemented
    /// interfaces, and FCanCreate marks the type as one a client may instantiate.
    /// </summary>
    [Guid("cfcdaa03-8be4-11cf-b84b-0020afbbccfa")]
[ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("RealAudioObjects.DRealAudioEvents\0\0")]
public class RealAudioClass : IRealAudio, RealAudio, DRealAudioEvents_Event
{
	/// <summary>
	/// Like every member that follows, this has no body in managed code; the runtime supplies it
	/// and calls into the COM object. The returned BSTR is converted to a managed string by the
	/// marshaler, which also frees the native copy.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.BStr)]
	[DispId(214)]
	public virtual extern string GetSource();
	/// <summary>
	/// Property pairs usually take consecutive ids with the getter first, e.g. Source 214 and 215
	/// and Console 216 and 217. Keep each DispId unchanged, because late-bound callers find a
	/// member by this number, not by its name or its place in the class.
	/// </summary>
	[DispId(215)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetSource([In][MarshalAs(UnmanagedType.BStr)] string lpszNewValue);
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(216)]
	[return: MarshalAs(UnmanagedType.BStr)]
	public virtual extern string GetConsole();
	[DispId(217)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetConsole([In][MarshalAs(UnmanagedType.BStr)] string lpszNewValue);
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.BStr)]
	[DispId(218)]
	public virtual extern string GetControls();
	[DispId(219)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetControls([In][MarshalAs(UnmanagedType.BStr)] string lpszNewValue);
	[DispId(220)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetNoLabels();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(221)]
	public virtual extern void SetNoLabels([In] bool bNewValue);
	[DispId(222)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetAutoStart();
	[DispId(223)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetAutoStart([In] bool bNewValue);
	[DispId(224)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetAutoGotoURL();
	[DispId(225)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetAutoGotoURL([In] bool bNewValue);
	/// <summary>
	/// Volume travels as a 16-bit value in both directions, so a caller holding an int must narrow
	/// it before calling SetVolume.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(226)]
	public virtual extern short GetVolume();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(227)]
	public virtual extern void SetVolume([In] short nVol);
	[DispId(228)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetMute();
	[DispId(229)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetMute([In] bool bMute);
	/// <summary>
	/// Loop is a plain on/off switch; a repeat count is a separate int setting reached through
	/// GetNumLoop and SetNumLoop.
	/// </summary>
	[DispId(230)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetLoop();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(231)]
	public virtual extern void SetLoop([In] bool bVal);
	[DispId(234)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetImageStatus();
	[DispId(235)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetImageStatus([In] bool bEnable);
	/// <summary>
	/// These eight readers, ids 236 to 243, only report counters: each returns a 32-bit int, and
	/// none has a setter.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(236)]
	public virtual extern int GetPacketsTotal();
	[DispId(237)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetPacketsReceived();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(238)]
	public virtual extern int GetPacketsOutOfOrder();
	[DispId(239)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetPacketsMissing();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(240)]
	public virtual extern int GetPacketsEarly();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(241)]
	public virtual extern int GetPacketsLate();
	[DispId(242)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetBandwidthAverage();
	[DispId(243)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetBandwidthCurrent();
	/// <summary>
	/// The transport members hold ids 201 to 208: four commands, then four bool queries
	/// (CanPlayPause, CanStop, HasNextItem, HasPrevItem) that a caller can check before issuing the
	/// matching command.
	/// </summary>
	[DispId(201)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void DoPlayPause();
	[DispId(202)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void DoStop();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(203)]
	public virtual extern void DoNextItem();
	[DispId(204)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void DoPrevItem();
	[DispId(205)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool CanPlayPause();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(206)]
	public virtual extern bool CanStop();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(207)]
	public virtual extern bool HasNextItem();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(208)]
	public virtual extern bool HasPrevItem();
	/// <summary>
	/// 0x153 is 339, so HasNextEntry, HasPrevEntry, DoNextEntry and DoPrevEntry hold 339 to 342 in
	/// declaration order, though 340 is written in decimal and the others in hex.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x153)]
	public virtual extern bool HasNextEntry();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(340)]
	public virtual extern bool HasPrevEntry();
	[DispId(0x155)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void DoNextEntry();
	[DispId(0x156)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void DoPrevEntry();
	/// <summary>
	/// -552 is the standard OLE Automation identifier for an About box method (DISPID_ABOUTBOX), so
	/// a host can invoke it without knowing this component's own numbering.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(-552)]
	public virtual extern void AboutBox();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(210)]
	public virtual extern void EditPreferences();
	/// <summary>
	/// 0xd3 and 0xd4 are 211 and 212, continuing the run right after EditPreferences at 210.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0xd3)]
	public virtual extern void HideShowStatistics();
	[DispId(0xd4)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool IsStatisticsVisible();
	/// <summary>
	/// Both strings go in as separate in-only BSTRs, url first and then target; the call returns
	/// nothing to the caller.
	/// </summary>
	[DispId(0xd5)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void DoGotoURL([In][MarshalAs(UnmanagedType.BStr)] string url, [MarshalAs(UnmanagedType.BStr), In] string target);
	/// <summary>
	/// 0x101 through 0x10f run from 257 to 271; GetPlayState at 260 and GetNumLoop at 270 fall
	/// inside that run but are written in decimal.
	/// </summary>
	[DispId(0x101)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void DoPlay();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x102)]
	public virtual extern void DoPause();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x103)]
	public virtual extern int GetPosition();
	[DispId(260)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetPlayState();
	[DispId(0x105)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetLength();
	[return: MarshalAs(UnmanagedType.BStr)]
	[DispId(0x106)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern string GetTitle();
	[DispId(0x107)]
	[return: MarshalAs(UnmanagedType.BStr)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern string GetAuthor();
	[return: MarshalAs(UnmanagedType.BStr)]
	[DispId(0x108)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern string GetCopyright();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x109)]
	public virtual extern int GetClipWidth();
	[DispId(0x10a)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetClipHeight();
	[DispId(0x10b)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool CanPlay();
	[DispId(0x10c)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool CanPause();
	/// <summary>
	/// Position goes in as a 32-bit int, the same type that GetPosition and GetLength return.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x10d)]
	public virtual extern void SetPosition([In] int lPosition);
	[DispId(270)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetNumLoop();
	[DispId(0x10f)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetNumLoop([In] int lVal);
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x110)]
	public virtual extern bool GetCenter();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x111)]
	public virtual extern void SetCenter([In] bool bVal);
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x112)]
	public virtual extern bool GetNoLogo();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x113)]
	public virtual extern void SetNoLogo([In] bool bVal);
	[DispId(0x114)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetMaintainAspect();
	[DispId(0x115)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetMaintainAspect([In] bool bVal);
	/// <summary>
	/// The color crosses as a BSTR in both directions rather than as a number; what text
	/// SetBackgroundColor accepts is decided by the component.
	/// </summary>
	[DispId(0x116)]
	[return: MarshalAs(UnmanagedType.BStr)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern string GetBackgroundColor();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x117)]
	public virtual extern void SetBackgroundColor([In][MarshalAs(UnmanagedType.BStr)] string pVal);
	[DispId(280)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetStereoState();
	[DispId(0x119)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetLiveState();
	[DispId(0x11a)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetShowStatistics();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x11b)]
	public virtual extern void SetShowStatistics([In] bool bVal);
	[DispId(0x11c)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetShowPreferences();
	[DispId(0x11d)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetShowPreferences([In] bool bVal);
	[DispId(0x11e)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetShowAbout();
	[DispId(0x11f)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetShowAbout([In] bool bVal);
	/// <summary>
	/// Unlike the other setters, SetOriginalSize, SetDoubleSize and SetFullScreen take no argument
	/// and are called as commands, while each matching getter reads back a bool.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x120)]
	public virtual extern bool GetOriginalSize();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x121)]
	public virtual extern void SetOriginalSize();
	[DispId(290)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetDoubleSize();
	[DispId(0x123)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetDoubleSize();
	[DispId(0x124)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetFullScreen();
	[DispId(0x125)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetFullScreen();
	[DispId(0x126)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetEnableContextMenu();
	[DispId(0x127)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetEnableContextMenu([In] bool bVal);
	[DispId(0x128)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetEnableOriginalSize();
	[DispId(0x129)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetEnableOriginalSize([In] bool bVal);
	[DispId(0x12a)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetEnableDoubleSize();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x12b)]
	public virtual extern void SetEnableDoubleSize([In] bool bVal);
	/// <summary>
	/// 0xf4 and 0xf5 are 244 and 245, well below the 0x126 to 0x12b range (294 to 299) of the other
	/// Enable pairs; EnableMessageBox next uses 0x151 and 0x152, which are 337 and 338.
	/// </summary>
	[DispId(0xf4)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetEnableFullScreen();
	[DispId(0xf5)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetEnableFullScreen([In] bool bVal);
	[DispId(0x151)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetEnableMessageBox();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x152)]
	public virtual extern void SetEnableMessageBox([In] bool bVal);
	[DispId(0xf6)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetTitle([In][MarshalAs(UnmanagedType.BStr)] string pVal);
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0xf7)]
	public virtual extern void SetAuthor([MarshalAs(UnmanagedType.BStr), In] string pVal);
	[DispId(0xf8)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetCopyright([MarshalAs(UnmanagedType.BStr), In] string pVal);
	/// <summary>
	/// Here the setter has the lower id: SetWantKeyboardEvents is 0x131 (305) and
	/// GetWantKeyboardEvents 0x132 (306); the mouse pair repeats the pattern with 0x133 (307) for
	/// the setter and 0x134 (308) for the getter.
	/// </summary>
	[DispId(0x132)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetWantKeyboardEvents();
	[DispId(0x131)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetWantKeyboardEvents([In] bool bWantsEvents);
	[DispId(0x134)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetWantMouseEvents();
	[DispId(0x133)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetWantMouseEvents([In] bool bWantsEvents);
	/// <summary>
	/// GetNumEntries and GetCurrentEntry return short, matching the short index that the four
	/// GetEntry readers below take, so a count from here can be passed back as an index without
	/// widening.
	/// </summary>
	[DispId(0x135)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern short GetNumEntries();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(310)]
	public virtual extern short GetCurrentEntry();
	[DispId(0x137)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.BStr)]
	public virtual extern string GetEntryTitle([In] short uEntryIndex);
	[DispId(0x138)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.BStr)]
	public virtual extern string GetEntryAuthor([In] short uEntryIndex);
	[return: MarshalAs(UnmanagedType.BStr)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x139)]
	public virtual extern string GetEntryCopyright([In] short uEntryIndex);
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.BStr)]
	[DispId(0x13a)]
	public virtual extern string GetEntryAbstract([In] short uEntryIndex);
	/// <summary>
	/// SetCanSeek takes the lower id, 0x13b (315), with GetCanSeek at 0x13c (316), the same
	/// setter-first order as the want-events pairs.
	/// </summary>
	[DispId(0x13b)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetCanSeek([In] bool bCanSeek);
	[DispId(0x13c)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetCanSeek();
	/// <summary>
	/// Buffering times and connection bandwidth sit at 0x13d to 0x13f (317 to 319) and are
	/// read-only 32-bit ints.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x13d)]
	public virtual extern int GetBufferingTimeElapsed();
	[DispId(0x13e)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetBufferingTimeRemaining();
	[DispId(0x13f)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetConnectionBandwidth();
	/// <summary>
	/// The language and country readers take 320 to 322; the language comes back both as a BSTR and
	/// as an int, through two separate calls.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(320)]
	[return: MarshalAs(UnmanagedType.BStr)]
	public virtual extern string GetPreferedLanguageString();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x141)]
	public virtual extern int GetPreferedLanguageID();
	[DispId(0x142)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetUserCountryID();
	/// <summary>
	/// The source count is a short, and GetSourceTransport takes a short index in the same range.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x143)]
	public virtual extern short GetNumSources();
	[return: MarshalAs(UnmanagedType.BStr)]
	[DispId(0x144)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern string GetSourceTransport([In] short nSourceNum);
	[DispId(0x145)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetWantErrors();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x146)]
	public virtual extern void SetWantErrors([In] bool bVal);
	[DispId(0x147)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetShuffle();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x148)]
	public virtual extern void SetShuffle([In] bool bVal);
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x149)]
	[return: MarshalAs(UnmanagedType.BStr)]
	public virtual extern string GetVersionInfo();
	/// <summary>
	/// The last-message and last-error readers use 331 to 336 but are not declared in numeric
	/// order: MoreInfoURL is 0x14c (332), RMACode 0x14d (333), Severity 0x14e (334), UserCode 0x14f
	/// (335) and UserString 0x150 (336).
	/// </summary>
	[return: MarshalAs(UnmanagedType.BStr)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x14b)]
	public virtual extern string GetLastMessage();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x14e)]
	public virtual extern int GetLastErrorSeverity();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x14d)]
	public virtual extern int GetLastErrorRMACode();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x14f)]
	public virtual extern int GetLastErrorUserCode();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.BStr)]
	[DispId(0x150)]
	public virtual extern string GetLastErrorUserString();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.BStr)]
	[DispId(0x14c)]
	public virtual extern string GetLastErrorMoreInfoURL();
	/// <summary>
	/// Setter first again: SetPreFetch is 0x157 (343) and GetPreFetch 0x158 (344); SetRegion and
	/// GetRegion follow with 0x159 (345) and 0x15a (346).
	/// </summary>
	[DispId(0x157)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetPreFetch([In] bool bVal);
	[DispId(0x158)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetPreFetch();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x159)]
	public virtual extern void SetRegion([In][MarshalAs(UnmanagedType.BStr)] string pVal);
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x15a)]
	[return: MarshalAs(UnmanagedType.BStr)]
	public virtual extern string GetRegion();
	/// <summary>
	/// 0x15b to 0x15d are 347 to 349; GetIsPlus is read-only, while ConsoleEvents has both a getter
	/// and a setter.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x15b)]
	public virtual extern bool GetIsPlus();
	[DispId(0x15c)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool GetConsoleEvents();
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x15d)]
	public virtual extern void SetConsoleEvents([In] bool bVal);
	/// <summary>
	/// One in-only BSTR goes in and another comes back, so any answer reaches the caller only
	/// through the return value.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(350)]
	[return: MarshalAs(UnmanagedType.BStr)]
	public virtual extern string GetDRMInfo([MarshalAs(UnmanagedType.BStr), In] string pVal);
	/// <summary>
	/// From 0x15f to 0x162 (351 to 354) the members are write-only: none of these four has a
	/// matching getter in this class.
	/// </summary>
	[DispId(0x15f)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetShowVideo([In] bool bVal);
	[DispId(0x160)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void AddLicense([MarshalAs(UnmanagedType.BStr), In] string pVal);
	[DispId(0x161)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetVideoOverlay([In] bool bVal);
	[DispId(0x162)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void EnsureTranscryptionLicense([MarshalAs(UnmanagedType.BStr), In] string pVal);
	/// <summary>
	/// The player's events; the runtime joins each handler to the component through
	/// DRealAudioEvents_EventProvider.
	/// </summary>
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnGotoURLEventHandler OnGotoURL;
	/// <summary>
	/// Each event's delegate type fixes the signature a handler must have; like the methods above,
	/// the add and remove accessors have no managed body.
	/// </summary>
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnClipOpenedEventHandler OnClipOpened;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnClipClosedEventHandler OnClipClosed;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnShowStatusEventHandler OnShowStatus;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnPositionChangeEventHandler OnPositionChange;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnVolumeChangeEventHandler OnVolumeChange;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnMuteChangeEventHandler OnMuteChange;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnTitleChangeEventHandler OnTitleChange;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnAuthorChangeEventHandler OnAuthorChange;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnCopyrightChangeEventHandler OnCopyrightChange;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnPlayStateChangeEventHandler OnPlayStateChange;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnErrorMessageEventHandler OnErrorMessage;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnStatsInfoChangeEventHandler OnStatsInfoChange;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnContactingEventHandler OnContacting;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnPreSeekEventHandler OnPreSeek;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnPostSeekEventHandler OnPostSeek;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnPresentationOpenedEventHandler OnPresentationOpened;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnPresentationClosedEventHandler OnPresentationClosed;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnPreFetchCompleteEventHandler OnPreFetchComplete;
	/// <summary>
	/// OnLButtonDown through OnKeyPress carry mouse and keyboard notifications; nothing in this
	/// class ties them to SetWantMouseEvents or SetWantKeyboardEvents.
	/// </summary>
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnLButtonDownEventHandler OnLButtonDown;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnLButtonUpEventHandler OnLButtonUp;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnRButtonDownEventHandler OnRButtonDown;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnRButtonUpEventHandler OnRButtonUp;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnMouseMoveEventHandler OnMouseMove;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnKeyDownEventHandler OnKeyDown;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnKeyUpEventHandler OnKeyUp;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnKeyPressEventHandler OnKeyPress;
	/// <summary>
	/// The buffering and state events end the list; each is wired the same way as the events above,
	/// so adding one here also needs a matching member on the source interface.
	/// </summary>
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnBufferingEventHandler OnBuffering;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnStateChangeEventHandler OnStateChange;
	[method: MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern event DRealAudioEvents_OnRecordableStateChangeEventHandler OnRecordableStateChange;
}
}
