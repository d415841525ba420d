/*
 * Declares a managed view of an existing COM dual interface for a media player control, so .NET
 * code can drive it: set its source and display options, start, pause and seek playback, read clip
 * metadata and playlist entries, and poll network statistics and error details. No member has a
 * managed body. The runtime forwards each call to the COM object behind a runtime callable wrapper
 * once a caller has cast that object to this interface. Most state is exposed as Get/Set method
 * pairs rather than properties. Can and Has queries such as CanPlay or HasNextItem sit beside Do
 * commands with the same root name.
 */
namespace RealAudioObjects
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid is the interface ID the runtime passes to QueryInterface when a wrapped COM object
    /// is cast to this type, so it must match the native interface exactly, or the cast throws
    /// InvalidCastException. With no InterfaceType attribute, a ComImport interface is treated as
    /// dual, and early-bound calls go through the vtable by declaration position. Inserting,
    /// removing or reordering any member shifts every later slot and calls the wrong native method.
    /// FHidden only hides the interface from type library browsers.
    /// </summary>
    [ComImport, Guid("CFCDAA01-8BE4-11CF-B84B-0020AFBBCCFA"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IRealAudio
    {
        /// <summary>
        /// DispId values matter only to late-bound IDispatch callers, such as dynamic or scripting
        /// code; early-bound managed calls ignore them and use the slot position. Because
        /// PreserveSig is absent, the native HRESULT is hidden: a failure code is thrown as an
        /// exception, and on success the [out, retval] BSTR is copied into a managed string and
        /// freed by the marshaler.
        /// </summary>
        [DispId(214), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.BStr)]
        string GetSource();
        /// <summary>
        /// The string is marshaled in as a BSTR that lives only for the call, and a null string
        /// arrives as a null BSTR. Whatever the control does with an empty or unknown source is
        /// decided natively, not here.
        /// </summary>
        [DispId(0xd7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetSource([In, MarshalAs(UnmanagedType.BStr)] string lpszNewValue);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd8)][return: MarshalAs(UnmanagedType.BStr)]
        string GetConsole();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd9)]
        void SetConsole([In, MarshalAs(UnmanagedType.BStr)] string lpszNewValue);
        [DispId(0xda), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.BStr)]
        string GetControls();
        [DispId(0xdb), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetControls([In, MarshalAs(UnmanagedType.BStr)] string lpszNewValue);
        /// <summary>
        /// In COM interop a bool defaults to VARIANT_BOOL, 16 bits where -1 is true and 0 is false.
        /// The marshaler converts both ways, so callers just use true and false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(220)]
        bool GetNoLabels();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdd)]
        void SetNoLabels([In] bool bNewValue);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xde)]
        bool GetAutoStart();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdf)]
        void SetAutoStart([In] bool bNewValue);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xe0)]
        bool GetAutoGotoURL();
        [DispId(0xe1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetAutoGotoURL([In] bool bNewValue);
        /// <summary>
        /// Volume crosses as a 16-bit short, so the C# type itself limits values to -32768..32767.
        /// No narrower range is checked on the managed side, and any rejection comes back from the
        /// control as an exception.
        /// </summary>
        [DispId(0xe2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short GetVolume();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xe3)]
        void SetVolume([In] short nVol);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xe4)]
        bool GetMute();
        [DispId(0xe5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetMute([In] bool bMute);
        /// <summary>
        /// Loop is a plain on/off flag, separate from the integer loop count read and written by
        /// GetNumLoop and SetNumLoop further down.
        /// </summary>
        [DispId(230), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetLoop();
        [DispId(0xe7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetLoop([In] bool bVal);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xea)]
        bool GetImageStatus();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xeb)]
        void SetImageStatus([In] bool bEnable);
        /// <summary>
        /// The packet and bandwidth counters are read-only, with no setters. Each read is its own
        /// call into the control, so a group of counters read one after another is not a single
        /// consistent snapshot.
        /// </summary>
        [DispId(0xec), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetPacketsTotal();
        [DispId(0xed), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetPacketsReceived();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xee)]
        int GetPacketsOutOfOrder();
        [DispId(0xef), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetPacketsMissing();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(240)]
        int GetPacketsEarly();
        [DispId(0xf1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetPacketsLate();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf2)]
        int GetBandwidthAverage();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf3)]
        int GetBandwidthCurrent();
        /// <summary>
        /// Commands return void. A failure HRESULT from the control surfaces only as a thrown
        /// exception, so a caller that needs to continue after a rejected command must catch it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xc9)]
        void DoPlayPause();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xca)]
        void DoStop();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcb)]
        void DoNextItem();
        [DispId(0xcc), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DoPrevItem();
        /// <summary>
        /// The Can and Has queries only report the control's current state and change nothing. They
        /// can be asked before the matching Do command, and their answer may differ from one call
        /// to the next.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcd)]
        bool CanPlayPause();
        [DispId(0xce), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CanStop();
        [DispId(0xcf), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasNextItem();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd0)]
        bool HasPrevItem();
        /// <summary>
        /// These entry navigation members carry DispIds 0x153 to 0x156, well above those declared
        /// after them. This shows that vtable order follows declaration and not DispId order, so
        /// the methods must stay where they are.
        /// </summary>
        [DispId(0x153), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasNextEntry();
        [DispId(340), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasPrevEntry();
        [DispId(0x155), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DoNextEntry();
        [DispId(0x156), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DoPrevEntry();
        /// <summary>
        /// -552 is the standard reserved DISPID_ABOUTBOX value, which lets late-bound hosts invoke
        /// the About dialog without knowing this interface.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AboutBox();
        [DispId(210), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EditPreferences();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd3)]
        void HideShowStatistics();
        [DispId(0xd4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsStatisticsVisible();
        /// <summary>
        /// Both arguments are BSTRs passed in the declared order, url first and then target.
        /// Swapping them would not be caught by the compiler, since both are strings.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd5)]
        void DoGotoURL([In, MarshalAs(UnmanagedType.BStr)] string url, [In, MarshalAs(UnmanagedType.BStr)] string target);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x101)]
        void DoPlay();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x102)]
        void DoPause();
        /// <summary>
        /// Position and length cross as 32-bit ints. The setter, SetPosition, is declared much
        /// further down, and both keep their separate slots.
        /// </summary>
        [DispId(0x103), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetPosition();
        /// <summary>
        /// The play state is returned as a raw int code. Nothing here maps it to an enum, so
        /// callers compare it against values the control defines.
        /// </summary>
        [DispId(0x104), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetPlayState();
        [DispId(0x105), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetLength();
        [DispId(0x106), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.BStr)]
        string GetTitle();
        [DispId(0x107), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.BStr)]
        string GetAuthor();
        [DispId(0x108), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.BStr)]
        string GetCopyright();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x109)]
        int GetClipWidth();
        [DispId(0x10a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetClipHeight();
        [DispId(0x10b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CanPlay();
        [DispId(0x10c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CanPause();
        [DispId(0x10d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetPosition([In] int lPosition);
        /// <summary>
        /// The loop count is a 32-bit int, independent of the boolean GetLoop and SetLoop pair.
        /// </summary>
        [DispId(270), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetNumLoop();
        [DispId(0x10f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetNumLoop([In] int lVal);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x110)]
        bool GetCenter();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x111)]
        void SetCenter([In] bool bVal);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x112)]
        bool GetNoLogo();
        [DispId(0x113), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetNoLogo([In] bool bVal);
        [DispId(0x114), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetMaintainAspect();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x115)]
        void SetMaintainAspect([In] bool bVal);
        /// <summary>
        /// The background color travels as a BSTR, not as a color structure, so its text format is
        /// whatever the control accepts.
        /// </summary>
        [DispId(0x116), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.BStr)]
        string GetBackgroundColor();
        [DispId(0x117), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetBackgroundColor([In, MarshalAs(UnmanagedType.BStr)] string pVal);
        [DispId(280), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetStereoState();
        [DispId(0x119), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetLiveState();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x11a)]
        bool GetShowStatistics();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x11b)]
        void SetShowStatistics([In] bool bVal);
        [DispId(0x11c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetShowPreferences();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x11d)]
        void SetShowPreferences([In] bool bVal);
        [DispId(0x11e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetShowAbout();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x11f)]
        void SetShowAbout([In] bool bVal);
        /// <summary>
        /// SetOriginalSize, SetDoubleSize and SetFullScreen take no argument, unlike the other
        /// setters. Calling one acts as a command, and the matching getter reports whether that
        /// mode is currently on.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x120)]
        bool GetOriginalSize();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x121)]
        void SetOriginalSize();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(290)]
        bool GetDoubleSize();
        [DispId(0x123), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetDoubleSize();
        [DispId(0x124), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetFullScreen();
        [DispId(0x125), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetFullScreen();
        /// <summary>
        /// The Enable flags are plain booleans, one per menu or mode: context menu, original size,
        /// double size, full screen and message box.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x126)]
        bool GetEnableContextMenu();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x127)]
        void SetEnableContextMenu([In] bool bVal);
        [DispId(0x128), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetEnableOriginalSize();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x129)]
        void SetEnableOriginalSize([In] bool bVal);
        [DispId(0x12a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetEnableDoubleSize();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x12b)]
        void SetEnableDoubleSize([In] bool bVal);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf4)]
        bool GetEnableFullScreen();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf5)]
        void SetEnableFullScreen([In] bool bVal);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x151)]
        bool GetEnableMessageBox();
        [DispId(0x152), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetEnableMessageBox([In] bool bVal);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf6)]
        void SetTitle([In, MarshalAs(UnmanagedType.BStr)] string pVal);
        [DispId(0xf7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetAuthor([In, MarshalAs(UnmanagedType.BStr)] string pVal);
        [DispId(0xf8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetCopyright([In, MarshalAs(UnmanagedType.BStr)] string pVal);
        /// <summary>
        /// Each getter in this pair has a higher DispId than its setter: 0x132 before 0x131 here,
        /// and 0x134 before 0x133 for mouse events. Declaration order, not numeric order, fixes the
        /// slots.
        /// </summary>
        [DispId(0x132), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetWantKeyboardEvents();
        [DispId(0x131), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetWantKeyboardEvents([In] bool bWantsEvents);
        [DispId(0x134), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetWantMouseEvents();
        [DispId(0x133), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetWantMouseEvents([In] bool bWantsEvents);
        /// <summary>
        /// Entries are counted and indexed with 16-bit shorts. The index passed to the GetEntry
        /// methods is not range-checked on the managed side, so an index the control rejects
        /// surfaces as an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x135)]
        short GetNumEntries();
        [DispId(310), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short GetCurrentEntry();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x137)][return: MarshalAs(UnmanagedType.BStr)]
        string GetEntryTitle([In] short uEntryIndex);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x138)][return: MarshalAs(UnmanagedType.BStr)]
        string GetEntryAuthor([In] short uEntryIndex);
        [DispId(0x139), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.BStr)]
        string GetEntryCopyright([In] short uEntryIndex);
        [DispId(0x13a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.BStr)]
        string GetEntryAbstract([In] short uEntryIndex);
        /// <summary>
        /// Here the setter precedes its getter, the reverse of most pairs. That order is part of
        /// the vtable layout.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x13b)]
        void SetCanSeek([In] bool bCanSeek);
        [DispId(0x13c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetCanSeek();
        /// <summary>
        /// Buffering times and connection bandwidth are read-only ints with no setters, fetched
        /// fresh on every call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x13d)]
        int GetBufferingTimeElapsed();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x13e)]
        int GetBufferingTimeRemaining();
        [DispId(0x13f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetConnectionBandwidth();
        [DispId(320), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.BStr)]
        string GetPreferedLanguageString();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x141)]
        int GetPreferedLanguageID();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x142)]
        int GetUserCountryID();
        /// <summary>
        /// Sources are counted with a short, and GetSourceTransport takes a short index in the same
        /// style as the entry getters.
        /// </summary>
        [DispId(0x143), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short GetNumSources();
        [DispId(0x144), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.BStr)]
        string GetSourceTransport([In] short nSourceNum);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x145)]
        bool GetWantErrors();
        [DispId(0x146), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetWantErrors([In] bool bVal);
        [DispId(0x147), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetShuffle();
        [DispId(0x148), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetShuffle([In] bool bVal);
        [return: MarshalAs(UnmanagedType.BStr)][DispId(0x149), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetVersionInfo();
        /// <summary>
        /// The last-message and last-error getters are declared out of numeric DispId order: 0x14b,
        /// 0x14e, 0x14d, 0x14f, 0x150, then 0x14c. Their positions, not their numbers, bind
        /// early-bound calls.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)][MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x14b)]
        string GetLastMessage();
        [DispId(0x14e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetLastErrorSeverity();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x14d)]
        int GetLastErrorRMACode();
        [DispId(0x14f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetLastErrorUserCode();
        [DispId(0x150), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.BStr)]
        string GetLastErrorUserString();
        [return: MarshalAs(UnmanagedType.BStr)][MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x14c)]
        string GetLastErrorMoreInfoURL();
        /// <summary>
        /// PreFetch is another pair with the setter declared before the getter.
        /// </summary>
        [DispId(0x157), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetPreFetch([In] bool bVal);
        [DispId(0x158), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetPreFetch();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x159)]
        void SetRegion([In, MarshalAs(UnmanagedType.BStr)] string pVal);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x15a)][return: MarshalAs(UnmanagedType.BStr)]
        string GetRegion();
        /// <summary>
        /// GetIsPlus is read-only, with no setter.
        /// </summary>
        [DispId(0x15b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetIsPlus();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x15c)]
        bool GetConsoleEvents();
        [DispId(0x15d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetConsoleEvents([In] bool bVal);
        /// <summary>
        /// GetDRMInfo takes one BSTR in and returns a BSTR result. Both strings are converted and
        /// freed by the marshaler for each call.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)][DispId(350), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string GetDRMInfo([In, MarshalAs(UnmanagedType.BStr)] string pVal);
        /// <summary>
        /// SetShowVideo and SetVideoOverlay are write-only: no getter for either flag is declared,
        /// so callers must track the value they set.
        /// </summary>
        [DispId(0x15f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetShowVideo([In] bool bVal);
        /// <summary>
        /// The license string is passed in as a BSTR, and any failure reported by the control
        /// arrives as an exception, since the method returns void.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x160)]
        void AddLicense([In, MarshalAs(UnmanagedType.BStr)] string pVal);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x161)]
        void SetVideoOverlay([In] bool bVal);
        /// <summary>
        /// A method appended after this one calls a real native method only if the COM interface
        /// defines one at the next slot.
        /// </summary>
        [DispId(0x162), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EnsureTranscryptionLicense([In, MarshalAs(UnmanagedType.BStr)] string pVal);
    }
}
