/*
 * Declares the events a COM control raises through IDispatch, plus one .NET delegate per event so
 * managed code can hold handlers with the same signatures. The interface is what a COM event sink
 * implements: the control calls IDispatch::Invoke with a DispId, and the runtime maps that id to
 * the matching member and converts the arguments, turning BSTRs into strings. The delegates repeat
 * each member's parameter list in the same order and with the same types. A change to an event's
 * signature therefore has to be made in both places to keep them matching.
 */
namespace RealAudioObjects
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// Dispatch-only event interface: the control raises
    /// each event by DispId, so the DispId values, not method order or names, must match the type
    /// library. Changing a DispId silently stops that event from arriving.
    /// </summary>
    [Guid("CFCDAA02-8BE4-11CF-B84B-0020AFBBCCFA"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface DRealAudioEvents
    {
        /// <summary>
        /// DispIds fall in two ranges, 0x12d to 0x130 (301 to 304) and 0x3ed to 0x413 (1005 to
        /// 1043). The second range has gaps: 0x3ee, 0x3f4 and 0x3fc to 0x406 are skipped except
        /// 0x3fc, and 0x409 and 0x40c are skipped. If the control raises an event with one of the
        /// missing ids, this interface has no member to receive it.
        /// </summary>
        [DispId(0x12d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnGotoURL([MarshalAs(UnmanagedType.BStr)] string url, [MarshalAs(UnmanagedType.BStr)] string target);
        [DispId(0x12e), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnClipOpened([MarshalAs(UnmanagedType.BStr)] string shortClipName, [MarshalAs(UnmanagedType.BStr)] string url);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12f)]
        void OnClipClosed();
        [DispId(0x130), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnShowStatus([MarshalAs(UnmanagedType.BStr)] string statusText);
        /// <summary>
        /// Both values arrive as signed 32-bit integers, so anything at or above 0x80000000 reads
        /// as negative.
        /// </summary>
        [DispId(0x3ed), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnPositionChange(int lPos, int lLen);
        [DispId(0x3ef), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnVolumeChange(short nVol);
        [DispId(0x3f0), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnMuteChange(int bMute);
        [DispId(0x3f1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnTitleChange([MarshalAs(UnmanagedType.BStr)] string bstrTitle);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3f2)]
        void OnAuthorChange([MarshalAs(UnmanagedType.BStr)] string bstrAuthor);
        [DispId(0x3f3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnCopyrightChange([MarshalAs(UnmanagedType.BStr)] string bstrCopyright);
        [DispId(0x3f5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnPlayStateChange(int lNewState);
        [DispId(0x3f6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnErrorMessage(short uSeverity, int uRMACode, int uUserCode, [MarshalAs(UnmanagedType.BStr)] string pUserString, [MarshalAs(UnmanagedType.BStr)] string pMoreInfoURL, [MarshalAs(UnmanagedType.BStr)] string pErrorString);
        [DispId(0x3f7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnStatsInfoChange([MarshalAs(UnmanagedType.BStr)] string bstrStats);
        [DispId(0x3f8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnContacting([MarshalAs(UnmanagedType.BStr)] string bstrContacting);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3f9)]
        void OnPreSeek(int lOldTime, int lNewTime);
        [DispId(0x3fa), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnPostSeek(int lOldTime, int lNewTime);
        [DispId(0x3fb), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnPresentationOpened();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3fc)]
        void OnPresentationClosed();
        [DispId(0x3fd), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnPreFetchComplete();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x407)]
        void OnLButtonDown(int nFlags, int nX, int nY);
        [DispId(0x408), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnLButtonUp(int nFlags, int nX, int nY);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x40a)]
        void OnRButtonDown(int nFlags, int nX, int nY);
        [DispId(0x40b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnRButtonUp(int nFlags, int nX, int nY);
        [DispId(0x40d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnMouseMove(int nFlags, int nX, int nY);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x40e)]
        void OnKeyDown(int nFlags, int nKey);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x40f)]
        void OnKeyUp(int nFlags, int nKey);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x410)]
        void OnKeyPress(int nFlags, int nKey);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x411)]
        void OnBuffering(int lFlags, int lPercentage);
        [DispId(0x412), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnStateChange(int lOldState, int lNewState);
        [DispId(0x413), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnRecordableStateChange(bool bRecordable);
    }

    /// <summary>
    /// ComVisible(false) keeps each delegate out of what COM sees, so they exist only for managed
    /// code. Each name is the interface name, an underscore, the event name and EventHandler, and
    /// its parameters copy that event's order and marshaling.
    /// </summary>
    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnAuthorChangeEventHandler([MarshalAs(UnmanagedType.BStr)] string bstrAuthor);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnBufferingEventHandler(int lFlags, int lPercentage);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnClipClosedEventHandler();

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnClipOpenedEventHandler([MarshalAs(UnmanagedType.BStr)] string shortClipName, [MarshalAs(UnmanagedType.BStr)] string url);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnContactingEventHandler([MarshalAs(UnmanagedType.BStr)] string bstrContacting);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnCopyrightChangeEventHandler([MarshalAs(UnmanagedType.BStr)] string bstrCopyright);

    /// <summary>
    /// Keeps the same six-parameter order as OnErrorMessage, including the signed int codes and the
    /// three BStr strings.
    /// </summary>
    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnErrorMessageEventHandler(short uSeverity, int uRMACode, int uUserCode, [MarshalAs(UnmanagedType.BStr)] string pUserString, [MarshalAs(UnmanagedType.BStr)] string pMoreInfoURL, [MarshalAs(UnmanagedType.BStr)] string pErrorString);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnGotoURLEventHandler([MarshalAs(UnmanagedType.BStr)] string url, [MarshalAs(UnmanagedType.BStr)] string target);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnKeyDownEventHandler(int nFlags, int nKey);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnKeyPressEventHandler(int nFlags, int nKey);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnKeyUpEventHandler(int nFlags, int nKey);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnLButtonDownEventHandler(int nFlags, int nX, int nY);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnLButtonUpEventHandler(int nFlags, int nX, int nY);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnMouseMoveEventHandler(int nFlags, int nX, int nY);

    /// <summary>
    /// The int type is kept here too, so a handler sees the raw value the control sent.
    /// </summary>
    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnMuteChangeEventHandler(int bMute);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnPlayStateChangeEventHandler(int lNewState);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnPositionChangeEventHandler(int lPos, int lLen);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnPostSeekEventHandler(int lOldTime, int lNewTime);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnPreFetchCompleteEventHandler();

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnPreSeekEventHandler(int lOldTime, int lNewTime);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnPresentationClosedEventHandler();

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnPresentationOpenedEventHandler();

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnRButtonDownEventHandler(int nFlags, int nX, int nY);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnRButtonUpEventHandler(int nFlags, int nX, int nY);

    /// <summary>
    /// Matches the bool on OnRecordableStateChange. Changing it to int would break the one-to-one
    /// match with the interface.
    /// </summary>
    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnRecordableStateChangeEventHandler(bool bRecordable);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnShowStatusEventHandler([MarshalAs(UnmanagedType.BStr)] string statusText);

    /// <summary>
    /// Takes two ints, the old state then the new state, which mirrors OnStateChange rather than
    /// OnPlayStateChange.
    /// </summary>
    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnStateChangeEventHandler(int lOldState, int lNewState);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnStatsInfoChangeEventHandler([MarshalAs(UnmanagedType.BStr)] string bstrStats);

    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnTitleChangeEventHandler([MarshalAs(UnmanagedType.BStr)] string bstrTitle);

    /// <summary>
    /// Keeps short to match OnVolumeChange. A wider type here would no longer mirror the interface
    /// member.
    /// </summary>
    [ComVisible(false)]
    public delegate void DRealAudioEvents_OnVolumeChangeEventHandler(short nVol);
}
