/*
 * Receives event calls through the DRealAudioEvents interface and relays each one to a matching
 * delegate field. Code holding an instance assigns handlers to the public m_On...Delegate fields.
 * When an interface method such as OnPositionChange is called, it checks its own field and, if a
 * delegate is set, invokes it with the arguments unchanged. No event method shares state with
 * another, and no call order is required. The only state is the set of delegate fields plus the
 * integer m_dwCookie, which this class sets to zero and never reads.
 */
namespace RealAudioObjects {
    using System.Runtime.InteropServices;


    /// <summary>
    /// FHidden marks the type as hidden in the exported type library, so type library browsers do
    /// not list it, while code can still use it normally.
    /// </summary>
    [TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class DRealAudioEvents_SinkHelper : DRealAudioEvents {
        
        /// <summary>
        /// Each delegate field holds the handler for one event, and a field left null means that
        /// event is dropped. Because a delegate can combine several handlers, assigning with +=
        /// lets more than one listener receive the same event, each called in the order it was
        /// added.
        /// </summary>
        public DRealAudioEvents_OnGotoURLEventHandler m_OnGotoURLDelegate;
        
        public DRealAudioEvents_OnClipOpenedEventHandler m_OnClipOpenedDelegate;
        
        public DRealAudioEvents_OnClipClosedEventHandler m_OnClipClosedDelegate;
        
        public DRealAudioEvents_OnShowStatusEventHandler m_OnShowStatusDelegate;
        
        public DRealAudioEvents_OnPositionChangeEventHandler m_OnPositionChangeDelegate;
        
        public DRealAudioEvents_OnVolumeChangeEventHandler m_OnVolumeChangeDelegate;
        
        public DRealAudioEvents_OnMuteChangeEventHandler m_OnMuteChangeDelegate;
        
        public DRealAudioEvents_OnTitleChangeEventHandler m_OnTitleChangeDelegate;
        
        public DRealAudioEvents_OnAuthorChangeEventHandler m_OnAuthorChangeDelegate;
        
        public DRealAudioEvents_OnCopyrightChangeEventHandler m_OnCopyrightChangeDelegate;
        
        public DRealAudioEvents_OnPlayStateChangeEventHandler m_OnPlayStateChangeDelegate;
        
        public DRealAudioEvents_OnErrorMessageEventHandler m_OnErrorMessageDelegate;
        
        public DRealAudioEvents_OnStatsInfoChangeEventHandler m_OnStatsInfoChangeDelegate;
        
        public DRealAudioEvents_OnContactingEventHandler m_OnContactingDelegate;
        
        public DRealAudioEvents_OnPreSeekEventHandler m_OnPreSeekDelegate;
        
        public DRealAudioEvents_OnPostSeekEventHandler m_OnPostSeekDelegate;
        
        public DRealAudioEvents_OnPresentationOpenedEventHandler m_OnPresentationOpenedDelegate;
        
        public DRealAudioEvents_OnPresentationClosedEventHandler m_OnPresentationClosedDelegate;
        
        public DRealAudioEvents_OnPreFetchCompleteEventHandler m_OnPreFetchCompleteDelegate;
        
        public DRealAudioEvents_OnLButtonDownEventHandler m_OnLButtonDownDelegate;
        
        public DRealAudioEvents_OnLButtonUpEventHandler m_OnLButtonUpDelegate;
        
        public DRealAudioEvents_OnRButtonDownEventHandler m_OnRButtonDownDelegate;
        
        public DRealAudioEvents_OnRButtonUpEventHandler m_OnRButtonUpDelegate;
        
        public DRealAudioEvents_OnMouseMoveEventHandler m_OnMouseMoveDelegate;
        
        public DRealAudioEvents_OnKeyDownEventHandler m_OnKeyDownDelegate;
        
        public DRealAudioEvents_OnKeyUpEventHandler m_OnKeyUpDelegate;
        
        public DRealAudioEvents_OnKeyPressEventHandler m_OnKeyPressDelegate;
        
        public DRealAudioEvents_OnBufferingEventHandler m_OnBufferingDelegate;
        
        public DRealAudioEvents_OnStateChangeEventHandler m_OnStateChangeDelegate;
        
        public DRealAudioEvents_OnRecordableStateChangeEventHandler m_OnRecordableStateChangeDelegate;
        
        /// <summary>
        /// Kept alongside the handlers; within this class it is only set to zero by the constructor
        /// and never read, so its meaning comes from whatever code assigns it.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Internal, so only code inside this assembly can create a sink.
        /// </summary>
        internal DRealAudioEvents_SinkHelper() {
            this.m_dwCookie = 0;
            // These assignments repeat the null that reference-type fields already hold by
            // default, so every event starts with no handler and is ignored until a delegate is
            // assigned.
            this.m_OnGotoURLDelegate = null;
            this.m_OnClipOpenedDelegate = null;
            this.m_OnClipClosedDelegate = null;
            this.m_OnShowStatusDelegate = null;
            this.m_OnPositionChangeDelegate = null;
            this.m_OnVolumeChangeDelegate = null;
            this.m_OnMuteChangeDelegate = null;
            this.m_OnTitleChangeDelegate = null;
            this.m_OnAuthorChangeDelegate = null;
            this.m_OnCopyrightChangeDelegate = null;
            this.m_OnPlayStateChangeDelegate = null;
            this.m_OnErrorMessageDelegate = null;
            this.m_OnStatsInfoChangeDelegate = null;
            this.m_OnContactingDelegate = null;
            this.m_OnPreSeekDelegate = null;
            this.m_OnPostSeekDelegate = null;
            this.m_OnPresentationOpenedDelegate = null;
            this.m_OnPresentationClosedDelegate = null;
            this.m_OnPreFetchCompleteDelegate = null;
            this.m_OnLButtonDownDelegate = null;
            this.m_OnLButtonUpDelegate = null;
            this.m_OnRButtonDownDelegate = null;
            this.m_OnRButtonUpDelegate = null;
            this.m_OnMouseMoveDelegate = null;
            this.m_OnKeyDownDelegate = null;
            this.m_OnKeyUpDelegate = null;
            this.m_OnKeyPressDelegate = null;
            this.m_OnBufferingDelegate = null;
            this.m_OnStateChangeDelegate = null;
            this.m_OnRecordableStateChangeDelegate = null;
        }
        
        public void OnGotoURL(string url, string target) {
            // The null test is what lets an unhandled event pass silently, because invoking a null
            // delegate would throw NullReferenceException back to whoever raised the event; every
            // method below uses the same guard.
            if ((this.m_OnGotoURLDelegate != null)) {
                // Any exception thrown by the handler is not caught here, so it propagates to the
                // caller of OnGotoURL; the same holds for every forwarding method.
                this.m_OnGotoURLDelegate(url, target);
            }
        }
        
        public void OnClipOpened(string shortClipName, string url) {
            if ((this.m_OnClipOpenedDelegate != null)) {
                this.m_OnClipOpenedDelegate(shortClipName, url);
            }
        }
        
        public void OnClipClosed() {
            if ((this.m_OnClipClosedDelegate != null)) {
                this.m_OnClipClosedDelegate();
            }
        }
        
        public void OnShowStatus(string statusText) {
            if ((this.m_OnShowStatusDelegate != null)) {
                this.m_OnShowStatusDelegate(statusText);
            }
        }
        
        /// <summary>
        /// Both values pass through as received, with no check that lPos lies between 0 and lLen. A
        /// handler computing a fraction, such as 30000 / 120000 = 0.25, must guard against lLen
        /// being 0 itself.
        /// </summary>
        public void OnPositionChange(int lPos, int lLen) {
            if ((this.m_OnPositionChangeDelegate != null)) {
                this.m_OnPositionChangeDelegate(lPos, lLen);
            }
        }
        
        /// <summary>
        /// nVol is forwarded as a 16-bit short with no widening or range check.
        /// </summary>
        public void OnVolumeChange(short nVol) {
            if ((this.m_OnVolumeChangeDelegate != null)) {
                this.m_OnVolumeChangeDelegate(nVol);
            }
        }
        
        /// <summary>
        /// bMute arrives as an int, not a bool, and is forwarded as is, so the handler decides how
        /// to read its values; contrast OnRecordableStateChange, which passes a real bool.
        /// </summary>
        public void OnMuteChange(int bMute) {
            if ((this.m_OnMuteChangeDelegate != null)) {
                this.m_OnMuteChangeDelegate(bMute);
            }
        }
        
        public void OnTitleChange(string bstrTitle) {
            if ((this.m_OnTitleChangeDelegate != null)) {
                this.m_OnTitleChangeDelegate(bstrTitle);
            }
        }
        
        public void OnAuthorChange(string bstrAuthor) {
            if ((this.m_OnAuthorChangeDelegate != null)) {
                this.m_OnAuthorChangeDelegate(bstrAuthor);
            }
        }
        
        public void OnCopyrightChange(string bstrCopyright) {
            if ((this.m_OnCopyrightChangeDelegate != null)) {
                this.m_OnCopyrightChangeDelegate(bstrCopyright);
            }
        }
        
        public void OnPlayStateChange(int lNewState) {
            if ((this.m_OnPlayStateChangeDelegate != null)) {
                this.m_OnPlayStateChangeDelegate(lNewState);
            }
        }
        
        /// <summary>
        /// All six arguments are forwarded in the order they arrive, none validated or rewrapped,
        /// so null strings reach the handler unchanged.
        /// </summary>
        public void OnErrorMessage(short uSeverity, int uRMACode, int uUserCode, string pUserString, string pMoreInfoURL, string pErrorString) {
            if ((this.m_OnErrorMessageDelegate != null)) {
                this.m_OnErrorMessageDelegate(uSeverity, uRMACode, uUserCode, pUserString, pMoreInfoURL, pErrorString);
            }
        }
        
        public void OnStatsInfoChange(string bstrStats) {
            if ((this.m_OnStatsInfoChangeDelegate != null)) {
                this.m_OnStatsInfoChangeDelegate(bstrStats);
            }
        }
        
        public void OnContacting(string bstrContacting) {
            if ((this.m_OnContactingDelegate != null)) {
                this.m_OnContactingDelegate(bstrContacting);
            }
        }
        
        /// <summary>
        /// OnPreSeek and OnPostSeek carry the same pair of times but go to separate delegates, so a
        /// listener that needs both the before and after notice must set both fields.
        /// </summary>
        public void OnPreSeek(int lOldTime, int lNewTime) {
            if ((this.m_OnPreSeekDelegate != null)) {
                this.m_OnPreSeekDelegate(lOldTime, lNewTime);
            }
        }
        
        public void OnPostSeek(int lOldTime, int lNewTime) {
            if ((this.m_OnPostSeekDelegate != null)) {
                this.m_OnPostSeekDelegate(lOldTime, lNewTime);
            }
        }
        
        public void OnPresentationOpened() {
            if ((this.m_OnPresentationOpenedDelegate != null)) {
                this.m_OnPresentationOpenedDelegate();
            }
        }
        
        public void OnPresentationClosed() {
            if ((this.m_OnPresentationClosedDelegate != null)) {
                this.m_OnPresentationClosedDelegate();
            }
        }
        
        public void OnPreFetchComplete() {
            if ((this.m_OnPreFetchCompleteDelegate != null)) {
                this.m_OnPreFetchCompleteDelegate();
            }
        }
        
        /// <summary>
        /// This method and the four mouse methods that follow pass nFlags, nX and nY straight
        /// through; no coordinate translation or flag decoding happens here.
        /// </summary>
        public void OnLButtonDown(int nFlags, int nX, int nY) {
            if ((this.m_OnLButtonDownDelegate != null)) {
                this.m_OnLButtonDownDelegate(nFlags, nX, nY);
            }
        }
        
        public void OnLButtonUp(int nFlags, int nX, int nY) {
            if ((this.m_OnLButtonUpDelegate != null)) {
                this.m_OnLButtonUpDelegate(nFlags, nX, nY);
            }
        }
        
        public void OnRButtonDown(int nFlags, int nX, int nY) {
            if ((this.m_OnRButtonDownDelegate != null)) {
                this.m_OnRButtonDownDelegate(nFlags, nX, nY);
            }
        }
        
        public void OnRButtonUp(int nFlags, int nX, int nY) {
            if ((this.m_OnRButtonUpDelegate != null)) {
                this.m_OnRButtonUpDelegate(nFlags, nX, nY);
            }
        }
        
        public void OnMouseMove(int nFlags, int nX, int nY) {
            if ((this.m_OnMouseMoveDelegate != null)) {
                this.m_OnMouseMoveDelegate(nFlags, nX, nY);
            }
        }
        
        /// <summary>
        /// OnKeyDown, OnKeyUp and OnKeyPress each use their own field, so setting a handler for one
        /// does not receive the other two.
        /// </summary>
        public void OnKeyDown(int nFlags, int nKey) {
            if ((this.m_OnKeyDownDelegate != null)) {
                this.m_OnKeyDownDelegate(nFlags, nKey);
            }
        }
        
        public void OnKeyUp(int nFlags, int nKey) {
            if ((this.m_OnKeyUpDelegate != null)) {
                this.m_OnKeyUpDelegate(nFlags, nKey);
            }
        }
        
        public void OnKeyPress(int nFlags, int nKey) {
            if ((this.m_OnKeyPressDelegate != null)) {
                this.m_OnKeyPressDelegate(nFlags, nKey);
            }
        }
        
        /// <summary>
        /// lPercentage is forwarded as received, with no clamping to the range 0 to 100.
        /// </summary>
        public void OnBuffering(int lFlags, int lPercentage) {
            if ((this.m_OnBufferingDelegate != null)) {
                this.m_OnBufferingDelegate(lFlags, lPercentage);
            }
        }
        
        /// <summary>
        /// Unlike OnPlayStateChange, which passes only the new state, this method passes both the
        /// old and new values, so a handler can react to a specific transition without tracking the
        /// previous state itself.
        /// </summary>
        public void OnStateChange(int lOldState, int lNewState) {
            if ((this.m_OnStateChangeDelegate != null)) {
                this.m_OnStateChangeDelegate(lOldState, lNewState);
            }
        }
        
        /// <summary>
        /// The only event here whose argument arrives as a bool rather than an int, and it is
        /// forwarded unchanged.
        /// </summary>
        public void OnRecordableStateChange(bool bRecordable) {
            if ((this.m_OnRecordableStateChangeDelegate != null)) {
                this.m_OnRecordableStateChangeDelegate(bRecordable);
            }
        }
    }
}
