/*
 * Bridges callbacks from the RealAudioObjects COM event interface DRealAudioEvents into .NET
 * events on an AxRealAudio wrapper. A COM caller invokes a method on AxRealAudioEventMulticaster.
 * That method packs the raw arguments into the matching argument class and hands it, with the
 * wrapper as sender, to the wrapper's RaiseOnOn method for that event. Callbacks without arguments
 * get a new EventArgs instead. The argument classes are plain field holders, and the delegate
 * types at the end give the handler signature for each one.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.Expando;
using System.Security.Permissions;
using System.Windows.Forms;

namespace AxRealAudioObjects
{
    /// <summary>
    /// A DRealAudioEvents.OnGotoURL event
    /// </summary>
    public class DRealAudioEvents_OnGotoURLEvent
    {
        /// <summary>
        /// Public writable field rather than a property. The sink never reads the object back after
        /// raising it, so a handler that edits a field sends nothing back to the COM caller.
        /// </summary>
        public string url;
        public string target;

        /// <summary>
        /// Copies both values as given with no checks, so null or empty strings reach handlers
        /// unchanged. The same holds for every constructor below: none validates, trims or converts
        /// its arguments.
        /// </summary>
        public DRealAudioEvents_OnGotoURLEvent(string url, string target)
        {
            this.url = url;
            this.target = target;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnClipOpened event
    /// </summary>
    public class DRealAudioEvents_OnClipOpenedEvent
    {
        /// <summary>
        /// shortClipName and url are stored independently; nothing here derives the short name from
        /// the url or checks that they agree.
        /// </summary>
        public string shortClipName;
        public string url;

        public DRealAudioEvents_OnClipOpenedEvent(string shortClipName, string url)
        {
            this.shortClipName = shortClipName;
            this.url = url;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnShowStatus event
    /// </summary>
    public class DRealAudioEvents_OnShowStatusEvent
    {
        /// <summary>
        /// Holds one string exactly as received, so a handler that shows it should expect null as
        /// well as empty text.
        /// </summary>
        public string statusText;

        public DRealAudioEvents_OnShowStatusEvent(string statusText)
        {
            this.statusText = statusText;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnPositionChange event
    /// </summary>
    public class DRealAudioEvents_OnPositionChangeEvent
    {
        /// <summary>
        /// lPos and lLen pass through untouched; the class does not keep lPos within 0..lLen.
        /// </summary>
        public int lPos;
        public int lLen;

        /// <summary>
        /// A handler dividing lPos by lLen must guard an lLen of zero, because int division by zero
        /// throws. In int arithmetic 1500 / 60000 gives 0, so convert to double first to get 0.025.
        /// </summary>
        public DRealAudioEvents_OnPositionChangeEvent(int lPos, int lLen)
        {
            this.lPos = lPos;
            this.lLen = lLen;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnVolumeChange event
    /// </summary>
    public class DRealAudioEvents_OnVolumeChangeEvent
    {
        /// <summary>
        /// nVol is a 16-bit short, so values span -32768 to 32767. It is neither clamped nor scaled
        /// before reaching handlers.
        /// </summary>
        public short nVol;

        public DRealAudioEvents_OnVolumeChangeEvent(short nVol)
        {
            this.nVol = nVol;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnMuteChange event
    /// </summary>
    public class DRealAudioEvents_OnMuteChangeEvent
    {
        /// <summary>
        /// bMute stays the int that arrived and is not turned into a bool. Handlers see the exact
        /// integer and must decide how to read it, unlike bRecordable further down, which is
        /// already a bool.
        /// </summary>
        public int bMute;

        public DRealAudioEvents_OnMuteChangeEvent(int bMute)
        {
            this.bMute = bMute;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnTitleChange event
    /// </summary>
    public class DRealAudioEvents_OnTitleChangeEvent
    {
        public string bstrTitle;

        public DRealAudioEvents_OnTitleChangeEvent(string bstrTitle)
        {
            this.bstrTitle = bstrTitle;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnAuthorChange event
    /// </summary>
    public class DRealAudioEvents_OnAuthorChangeEvent
    {
        public string bstrAuthor;

        public DRealAudioEvents_OnAuthorChangeEvent(string bstrAuthor)
        {
            this.bstrAuthor = bstrAuthor;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnCopyrightChange event
    /// </summary>
    public class DRealAudioEvents_OnCopyrightChangeEvent
    {
        public string bstrCopyright;

        public DRealAudioEvents_OnCopyrightChangeEvent(string bstrCopyright)
        {
            this.bstrCopyright = bstrCopyright;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnPlayStateChange event
    /// </summary>
    public class DRealAudioEvents_OnPlayStateChangeEvent
    {
        /// <summary>
        /// Carries only the new state. Unlike the OnStateChange class below, no previous state is
        /// kept, so a handler that needs the transition must remember the last value itself.
        /// </summary>
        public int lNewState;

        public DRealAudioEvents_OnPlayStateChangeEvent(int lNewState)
        {
            this.lNewState = lNewState;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnErrorMessage event
    /// </summary>
    public class DRealAudioEvents_OnErrorMessageEvent
    {
        /// <summary>
        /// uSeverity is a short while both codes are ints; none of the three is interpreted or
        /// range-checked here.
        /// </summary>
        public short uSeverity;
        public int uRMACode;
        public int uUserCode;
        public string pUserString;
        public string pMoreInfoURL;
        public string pErrorString;

        /// <summary>
        /// Fields are assigned in parameter order. uRMACode and uUserCode share the type int, and
        /// the last three parameters are all strings, so swapping arguments at a call site compiles
        /// without complaint and silently mislabels data.
        /// </summary>
        public DRealAudioEvents_OnErrorMessageEvent(short uSeverity, int uRMACode, int uUserCode, string pUserString, string pMoreInfoURL, string pErrorString)
        {
            this.uSeverity = uSeverity;
            this.uRMACode = uRMACode;
            this.uUserCode = uUserCode;
            this.pUserString = pUserString;
            this.pMoreInfoURL = pMoreInfoURL;
            this.pErrorString = pErrorString;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnStatsInfoChange event
    /// </summary>
    public class DRealAudioEvents_OnStatsInfoChangeEvent
    {
        /// <summary>
        /// Stores the stats text whole; no parsing into separate values happens at this layer.
        /// </summary>
        public string bstrStats;

        public DRealAudioEvents_OnStatsInfoChangeEvent(string bstrStats)
        {
            this.bstrStats = bstrStats;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnContacting event
    /// </summary>
    public class DRealAudioEvents_OnContactingEvent
    {
        /// <summary>
        /// Single string payload, stored as received, null included.
        /// </summary>
        public string bstrContacting;

        public DRealAudioEvents_OnContactingEvent(string bstrContacting)
        {
            this.bstrContacting = bstrContacting;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnPreSeek event
    /// </summary>
    public class DRealAudioEvents_OnPreSeekEvent
    {
        /// <summary>
        /// PreSeek and PostSeek have identical fields but are separate types. A handler written for
        /// one cannot be registered through the other's delegate.
        /// </summary>
        public int lOldTime;
        public int lNewTime;

        /// <summary>
        /// lOldTime and lNewTime are stored in that order; nothing checks that they differ or that
        /// either is non-negative.
        /// </summary>
        public DRealAudioEvents_OnPreSeekEvent(int lOldTime, int lNewTime)
        {
            this.lOldTime = lOldTime;
            this.lNewTime = lNewTime;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnPostSeek event
    /// </summary>
    public class DRealAudioEvents_OnPostSeekEvent
    {
        public int lOldTime;
        public int lNewTime;

        public DRealAudioEvents_OnPostSeekEvent(int lOldTime, int lNewTime)
        {
            this.lOldTime = lOldTime;
            this.lNewTime = lNewTime;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnLButtonDown event
    /// </summary>
    public class DRealAudioEvents_OnLButtonDownEvent
    {
        public int nFlags;
        public int nX;
        public int nY;

        /// <summary>
        /// All three parameters are int, so the order nFlags, nX, nY must match at every call site;
        /// a swap would still compile. The same applies to each mouse class below.
        /// </summary>
        public DRealAudioEvents_OnLButtonDownEvent(int nFlags, int nX, int nY)
        {
            this.nFlags = nFlags;
            this.nX = nX;
            this.nY = nY;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnLButtonUp event
    /// </summary>
    public class DRealAudioEvents_OnLButtonUpEvent
    {
        public int nFlags;
        public int nX;
        public int nY;

        /// <summary>
        /// Same shape as the left-button-down class. A separate type keeps press and release
        /// handlers from being mixed up.
        /// </summary>
        public DRealAudioEvents_OnLButtonUpEvent(int nFlags, int nX, int nY)
        {
            this.nFlags = nFlags;
            this.nX = nX;
            this.nY = nY;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnRButtonDown event
    /// </summary>
    public class DRealAudioEvents_OnRButtonDownEvent
    {
        public int nFlags;
        public int nX;
        public int nY;

        /// <summary>
        /// Right-button counterpart of the left-button classes above, with the same field order.
        /// </summary>
        public DRealAudioEvents_OnRButtonDownEvent(int nFlags, int nX, int nY)
        {
            this.nFlags = nFlags;
            this.nX = nX;
            this.nY = nY;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnRButtonUp event
    /// </summary>
    public class DRealAudioEvents_OnRButtonUpEvent
    {
        public int nFlags;
        public int nX;
        public int nY;

        public DRealAudioEvents_OnRButtonUpEvent(int nFlags, int nX, int nY)
        {
            this.nFlags = nFlags;
            this.nX = nX;
            this.nY = nY;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnMouseMove event
    /// </summary>
    public class DRealAudioEvents_OnMouseMoveEvent
    {
        public int nFlags;
        public int nX;
        public int nY;

        /// <summary>
        /// Built on every move callback, so a new instance is allocated per reported movement.
        /// </summary>
        public DRealAudioEvents_OnMouseMoveEvent(int nFlags, int nX, int nY)
        {
            this.nFlags = nFlags;
            this.nX = nX;
            this.nY = nY;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnKeyDown event
    /// </summary>
    public class DRealAudioEvents_OnKeyDownEvent
    {
        public int nFlags;
        public int nKey;

        /// <summary>
        /// nFlags comes before nKey, and both are int, so argument order is not checked by the
        /// compiler. The same holds for the key-up and key-press classes.
        /// </summary>
        public DRealAudioEvents_OnKeyDownEvent(int nFlags, int nKey)
        {
            this.nFlags = nFlags;
            this.nKey = nKey;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnKeyUp event
    /// </summary>
    public class DRealAudioEvents_OnKeyUpEvent
    {
        public int nFlags;
        public int nKey;

        public DRealAudioEvents_OnKeyUpEvent(int nFlags, int nKey)
        {
            this.nFlags = nFlags;
            this.nKey = nKey;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnKeyPress event
    /// </summary>
    public class DRealAudioEvents_OnKeyPressEvent
    {
        public int nFlags;
        public int nKey;

        public DRealAudioEvents_OnKeyPressEvent(int nFlags, int nKey)
        {
            this.nFlags = nFlags;
            this.nKey = nKey;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnBuffering event
    /// </summary>
    public class DRealAudioEvents_OnBufferingEvent
    {
        public int lFlags;
        public int lPercentage;

        /// <summary>
        /// lPercentage is a plain int with no clamping, so handlers should not assume it stays
        /// within 0 to 100. lFlags is stored as received.
        /// </summary>
        public DRealAudioEvents_OnBufferingEvent(int lFlags, int lPercentage)
        {
            this.lFlags = lFlags;
            this.lPercentage = lPercentage;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnStateChange event
    /// </summary>
    public class DRealAudioEvents_OnStateChangeEvent
    {
        public int lOldState;
        public int lNewState;

        /// <summary>
        /// Keeps both ends of the transition, so a handler can react to, say, old 1 and new 3
        /// without tracking earlier calls.
        /// </summary>
        public DRealAudioEvents_OnStateChangeEvent(int lOldState, int lNewState)
        {
            this.lOldState = lOldState;
            this.lNewState = lNewState;
        }
        
    }

    /// <summary>
    /// A DRealAudioEvents.OnRecordableStateChange event
    /// </summary>
    public class DRealAudioEvents_OnRecordableStateChangeEvent
    {
        /// <summary>
        /// Already a bool, so no integer interpretation is needed here, in contrast to bMute above.
        /// </summary>
        public bool bRecordable;

        public DRealAudioEvents_OnRecordableStateChangeEvent(bool bRecordable)
        {
            this.bRecordable = bRecordable;
        }
        
    }

    /// <summary>
    /// With ClassInterfaceType.None, COM interop generates no class interface. The multicaster is
    /// reachable from COM only through the interfaces it implements, here DRealAudioEvents.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxRealAudioEventMulticaster : RealAudioObjects.DRealAudioEvents
    {
        /// <summary>
        /// Set only in the constructor and dereferenced by every callback, so a null parent makes
        /// the first callback throw NullReferenceException.
        /// </summary>
        private AxRealAudio parent;

        /// <summary>
        /// The sink must be constructed with the wrapper it forwards to before any COM callback
        /// arrives; nothing else needs initialising.
        /// </summary>
        public AxRealAudioEventMulticaster(AxRealAudio parent)
        {
            this.parent = parent;
        }

        /// <summary>
        /// Each callback follows the same two steps: build the argument object from the COM
        /// parameters, then call the parent's raise method with parent as sender. The methods are
        /// virtual, so a subclass can override one to intercept or alter a callback before it is
        /// forwarded.
        /// </summary>
        public virtual void OnGotoURL(string url, string target)
        {
            DRealAudioEvents_OnGotoURLEvent e = new DRealAudioEvents_OnGotoURLEvent(url, target);
            parent.RaiseOnOnGotoURL(parent, e);
        }

        public virtual void OnClipOpened(string shortClipName, string url)
        {
            DRealAudioEvents_OnClipOpenedEvent e = new DRealAudioEvents_OnClipOpenedEvent(shortClipName, url);
            parent.RaiseOnOnClipOpened(parent, e);
        }

        /// <summary>
        /// No arguments arrive for this callback, so a fresh EventArgs is created on each call
        /// rather than a dedicated class.
        /// </summary>
        public virtual void OnClipClosed()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnOnClipClosed(parent, e);
        }

        public virtual void OnShowStatus(string statusText)
        {
            DRealAudioEvents_OnShowStatusEvent e = new DRealAudioEvents_OnShowStatusEvent(statusText);
            parent.RaiseOnOnShowStatus(parent, e);
        }

        /// <summary>
        /// lPos and lLen are forwarded in the order received, with no arithmetic done here.
        /// </summary>
        public virtual void OnPositionChange(int lPos, int lLen)
        {
            DRealAudioEvents_OnPositionChangeEvent e = new DRealAudioEvents_OnPositionChangeEvent(lPos, lLen);
            parent.RaiseOnOnPositionChange(parent, e);
        }

        public virtual void OnVolumeChange(short nVol)
        {
            DRealAudioEvents_OnVolumeChangeEvent e = new DRealAudioEvents_OnVolumeChangeEvent(nVol);
            parent.RaiseOnOnVolumeChange(parent, e);
        }

        /// <summary>
        /// bMute is forwarded as the raw int from the COM caller.
        /// </summary>
        public virtual void OnMuteChange(int bMute)
        {
            DRealAudioEvents_OnMuteChangeEvent e = new DRealAudioEvents_OnMuteChangeEvent(bMute);
            parent.RaiseOnOnMuteChange(parent, e);
        }

        public virtual void OnTitleChange(string bstrTitle)
        {
            DRealAudioEvents_OnTitleChangeEvent e = new DRealAudioEvents_OnTitleChangeEvent(bstrTitle);
            parent.RaiseOnOnTitleChange(parent, e);
        }

        public virtual void OnAuthorChange(string bstrAuthor)
        {
            DRealAudioEvents_OnAuthorChangeEvent e = new DRealAudioEvents_OnAuthorChangeEvent(bstrAuthor);
            parent.RaiseOnOnAuthorChange(parent, e);
        }

        public virtual void OnCopyrightChange(string bstrCopyright)
        {
            DRealAudioEvents_OnCopyrightChangeEvent e = new DRealAudioEvents_OnCopyrightChangeEvent(bstrCopyright);
            parent.RaiseOnOnCopyrightChange(parent, e);
        }

        /// <summary>
        /// Only the new state is forwarded; the sink keeps no record of earlier states.
        /// </summary>
        public virtual void OnPlayStateChange(int lNewState)
        {
            DRealAudioEvents_OnPlayStateChangeEvent e = new DRealAudioEvents_OnPlayStateChangeEvent(lNewState);
            parent.RaiseOnOnPlayStateChange(parent, e);
        }

        /// <summary>
        /// The six COM parameters are passed to the constructor in their received order. Keeping
        /// that order matching is what keeps the codes and strings in the right fields.
        /// </summary>
        public virtual void OnErrorMessage(short uSeverity, int uRMACode, int uUserCode, string pUserString, string pMoreInfoURL, string pErrorString)
        {
            DRealAudioEvents_OnErrorMessageEvent e = new DRealAudioEvents_OnErrorMessageEvent(uSeverity, uRMACode, uUserCode, pUserString, pMoreInfoURL, pErrorString);
            parent.RaiseOnOnErrorMessage(parent, e);
        }

        public virtual void OnStatsInfoChange(string bstrStats)
        {
            DRealAudioEvents_OnStatsInfoChangeEvent e = new DRealAudioEvents_OnStatsInfoChangeEvent(bstrStats);
            parent.RaiseOnOnStatsInfoChange(parent, e);
        }

        public virtual void OnContacting(string bstrContacting)
        {
            DRealAudioEvents_OnContactingEvent e = new DRealAudioEvents_OnContactingEvent(bstrContacting);
            parent.RaiseOnOnContacting(parent, e);
        }

        /// <summary>
        /// Raised before the seek and paired with OnPostSeek below. Each uses its own argument type
        /// and raise method, so handlers for the two are kept separate.
        /// </summary>
        public virtual void OnPreSeek(int lOldTime, int lNewTime)
        {
            DRealAudioEvents_OnPreSeekEvent e = new DRealAudioEvents_OnPreSeekEvent(lOldTime, lNewTime);
            parent.RaiseOnOnPreSeek(parent, e);
        }

        public virtual void OnPostSeek(int lOldTime, int lNewTime)
        {
            DRealAudioEvents_OnPostSeekEvent e = new DRealAudioEvents_OnPostSeekEvent(lOldTime, lNewTime);
            parent.RaiseOnOnPostSeek(parent, e);
        }

        /// <summary>
        /// Together with the next two callbacks, this one carries no data and forwards a new
        /// EventArgs. None of these three has a dedicated delegate among the ones declared below.
        /// </summary>
        public virtual void OnPresentationOpened()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnOnPresentationOpened(parent, e);
        }

        public virtual void OnPresentationClosed()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnOnPresentationClosed(parent, e);
        }

        public virtual void OnPreFetchComplete()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnOnPreFetchComplete(parent, e);
        }

        /// <summary>
        /// Mouse callbacks forward nFlags, nX and nY unchanged; coordinates are not translated into
        /// the wrapper's own coordinate space.
        /// </summary>
        public virtual void OnLButtonDown(int nFlags, int nX, int nY)
        {
            DRealAudioEvents_OnLButtonDownEvent e = new DRealAudioEvents_OnLButtonDownEvent(nFlags, nX, nY);
            parent.RaiseOnOnLButtonDown(parent, e);
        }

        public virtual void OnLButtonUp(int nFlags, int nX, int nY)
        {
            DRealAudioEvents_OnLButtonUpEvent e = new DRealAudioEvents_OnLButtonUpEvent(nFlags, nX, nY);
            parent.RaiseOnOnLButtonUp(parent, e);
        }

        public virtual void OnRButtonDown(int nFlags, int nX, int nY)
        {
            DRealAudioEvents_OnRButtonDownEvent e = new DRealAudioEvents_OnRButtonDownEvent(nFlags, nX, nY);
            parent.RaiseOnOnRButtonDown(parent, e);
        }

        public virtual void OnRButtonUp(int nFlags, int nX, int nY)
        {
            DRealAudioEvents_OnRButtonUpEvent e = new DRealAudioEvents_OnRButtonUpEvent(nFlags, nX, nY);
            parent.RaiseOnOnRButtonUp(parent, e);
        }

        public virtual void OnMouseMove(int nFlags, int nX, int nY)
        {
            DRealAudioEvents_OnMouseMoveEvent e = new DRealAudioEvents_OnMouseMoveEvent(nFlags, nX, nY);
            parent.RaiseOnOnMouseMove(parent, e);
        }

        /// <summary>
        /// Key callbacks forward nFlags and nKey as ints without mapping them to
        /// System.Windows.Forms key values.
        /// </summary>
        public virtual void OnKeyDown(int nFlags, int nKey)
        {
            DRealAudioEvents_OnKeyDownEvent e = new DRealAudioEvents_OnKeyDownEvent(nFlags, nKey);
            parent.RaiseOnOnKeyDown(parent, e);
        }

        public virtual void OnKeyUp(int nFlags, int nKey)
        {
            DRealAudioEvents_OnKeyUpEvent e = new DRealAudioEvents_OnKeyUpEvent(nFlags, nKey);
            parent.RaiseOnOnKeyUp(parent, e);
        }

        public virtual void OnKeyPress(int nFlags, int nKey)
        {
            DRealAudioEvents_OnKeyPressEvent e = new DRealAudioEvents_OnKeyPressEvent(nFlags, nKey);
            parent.RaiseOnOnKeyPress(parent, e);
        }

        /// <summary>
        /// Forwards the percentage without clamping, so out-of-range values from the caller reach
        /// handlers unchanged.
        /// </summary>
        public virtual void OnBuffering(int lFlags, int lPercentage)
        {
            DRealAudioEvents_OnBufferingEvent e = new DRealAudioEvents_OnBufferingEvent(lFlags, lPercentage);
            parent.RaiseOnOnBuffering(parent, e);
        }

        /// <summary>
        /// Both states are forwarded, unlike OnPlayStateChange above, which passes only the new
        /// one.
        /// </summary>
        public virtual void OnStateChange(int lOldState, int lNewState)
        {
            DRealAudioEvents_OnStateChangeEvent e = new DRealAudioEvents_OnStateChangeEvent(lOldState, lNewState);
            parent.RaiseOnOnStateChange(parent, e);
        }

        /// <summary>
        /// A bool arrives here directly, so no conversion is done before forwarding.
        /// </summary>
        public virtual void OnRecordableStateChange(bool bRecordable)
        {
            DRealAudioEvents_OnRecordableStateChangeEvent e = new DRealAudioEvents_OnRecordableStateChangeEvent(bRecordable);
            parent.RaiseOnOnRecordableStateChange(parent, e);
        }
    }

    /// <summary>
    /// Each delegate pairs an object sender with one argument class. Because the multicaster passes
    /// parent as sender, handlers receive the AxRealAudio wrapper in that parameter.
    /// </summary>
    public delegate void DRealAudioEvents_OnAuthorChangeEventHandler(object sender, DRealAudioEvents_OnAuthorChangeEvent e);

    public delegate void DRealAudioEvents_OnBufferingEventHandler(object sender, DRealAudioEvents_OnBufferingEvent e);

    public delegate void DRealAudioEvents_OnClipOpenedEventHandler(object sender, DRealAudioEvents_OnClipOpenedEvent e);

    public delegate void DRealAudioEvents_OnContactingEventHandler(object sender, DRealAudioEvents_OnContactingEvent e);

    public delegate void DRealAudioEvents_OnCopyrightChangeEventHandler(object sender, DRealAudioEvents_OnCopyrightChangeEvent e);

    /// <summary>
    /// Handlers of this delegate get all six error values through the single argument object.
    /// </summary>
    public delegate void DRealAudioEvents_OnErrorMessageEventHandler(object sender, DRealAudioEvents_OnErrorMessageEvent e);

    public delegate void DRealAudioEvents_OnGotoURLEventHandler(object sender, DRealAudioEvents_OnGotoURLEvent e);

    public delegate void DRealAudioEvents_OnKeyDownEventHandler(object sender, DRealAudioEvents_OnKeyDownEvent e);

    public delegate void DRealAudioEvents_OnKeyPressEventHandler(object sender, DRealAudioEvents_OnKeyPressEvent e);

    public delegate void DRealAudioEvents_OnKeyUpEventHandler(object sender, DRealAudioEvents_OnKeyUpEvent e);

    public delegate void DRealAudioEvents_OnLButtonDownEventHandler(object sender, DRealAudioEvents_OnLButtonDownEvent e);

    public delegate void DRealAudioEvents_OnLButtonUpEventHandler(object sender, DRealAudioEvents_OnLButtonUpEvent e);

    public delegate void DRealAudioEvents_OnMouseMoveEventHandler(object sender, DRealAudioEvents_OnMouseMoveEvent e);

    public delegate void DRealAudioEvents_OnMuteChangeEventHandler(object sender, DRealAudioEvents_OnMuteChangeEvent e);

    public delegate void DRealAudioEvents_OnPlayStateChangeEventHandler(object sender, DRealAudioEvents_OnPlayStateChangeEvent e);

    public delegate void DRealAudioEvents_OnPositionChangeEventHandler(object sender, DRealAudioEvents_OnPositionChangeEvent e);

    public delegate void DRealAudioEvents_OnPostSeekEventHandler(object sender, DRealAudioEvents_OnPostSeekEvent e);

    public delegate void DRealAudioEvents_OnPreSeekEventHandler(object sender, DRealAudioEvents_OnPreSeekEvent e);

    public delegate void DRealAudioEvents_OnRButtonDownEventHandler(object sender, DRealAudioEvents_OnRButtonDownEvent e);

    public delegate void DRealAudioEvents_OnRButtonUpEventHandler(object sender, DRealAudioEvents_OnRButtonUpEvent e);

    public delegate void DRealAudioEvents_OnRecordableStateChangeEventHandler(object sender, DRealAudioEvents_OnRecordableStateChangeEvent e);

    public delegate void DRealAudioEvents_OnShowStatusEventHandler(object sender, DRealAudioEvents_OnShowStatusEvent e);

    /// <summary>
    /// Gives handlers the old and new state in one call.
    /// </summary>
    public delegate void DRealAudioEvents_OnStateChangeEventHandler(object sender, DRealAudioEvents_OnStateChangeEvent e);

    public delegate void DRealAudioEvents_OnStatsInfoChangeEventHandler(object sender, DRealAudioEvents_OnStatsInfoChangeEvent e);

    public delegate void DRealAudioEvents_OnTitleChangeEventHandler(object sender, DRealAudioEvents_OnTitleChangeEvent e);

    /// <summary>
    /// The argument here carries nVol as a short, so handler code widening it to int loses nothing.
    /// </summary>
    public delegate void DRealAudioEvents_OnVolumeChangeEventHandler(object sender, DRealAudioEvents_OnVolumeChangeEvent e);
}
