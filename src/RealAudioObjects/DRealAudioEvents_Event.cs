/*
 * Exposes the control's dispatch event interface as ordinary .NET events whose subscriptions are
 * managed by an event provider. The ComEventInterface attribute ties DRealAudioEvents_Event to
 * both the source interface and the provider type. Each of the provider's explicit event accessors
 * forwards the handler to an add_ or remove_ method. The connection point and the list of sink
 * helpers are provider state that Cleanup unadvises and releases under a lock on the provider, and
 * the finalizer calls Cleanup.
 */
namespace RealAudioObjects
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The .NET face of the DRealAudioEvents source interface: one event per method. The runtime
    /// creates a DRealAudioEvents_EventProvider for a component that offers the interface, and
    /// every add or remove of a handler runs through that provider's add_ and remove_ methods.
    /// </summary>
    [ComEventInterface(typeof(DRealAudioEvents), typeof(DRealAudioEvents_EventProvider)), ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface DRealAudioEvents_Event
    {
        /// <summary>
        /// Each delegate type mirrors one DRealAudioEvents method, so a handler receives exactly
        /// the values the control passes. Parameterless methods such as OnClipClosed get their own
        /// parameterless delegates here rather than EventHandler.
        /// </summary>
        event DRealAudioEvents_OnGotoURLEventHandler OnGotoURL;
        event DRealAudioEvents_OnClipOpenedEventHandler OnClipOpened;
        event DRealAudioEvents_OnClipClosedEventHandler OnClipClosed;
        event DRealAudioEvents_OnShowStatusEventHandler OnShowStatus;
        event DRealAudioEvents_OnPositionChangeEventHandler OnPositionChange;
        event DRealAudioEvents_OnVolumeChangeEventHandler OnVolumeChange;
        event DRealAudioEvents_OnMuteChangeEventHandler OnMuteChange;
        event DRealAudioEvents_OnTitleChangeEventHandler OnTitleChange;
        event DRealAudioEvents_OnAuthorChangeEventHandler OnAuthorChange;
        event DRealAudioEvents_OnCopyrightChangeEventHandler OnCopyrightChange;
        event DRealAudioEvents_OnPlayStateChangeEventHandler OnPlayStateChange;
        event DRealAudioEvents_OnErrorMessageEventHandler OnErrorMessage;
        event DRealAudioEvents_OnStatsInfoChangeEventHandler OnStatsInfoChange;
        event DRealAudioEvents_OnContactingEventHandler OnContacting;
        event DRealAudioEvents_OnPreSeekEventHandler OnPreSeek;
        event DRealAudioEvents_OnPostSeekEventHandler OnPostSeek;
        event DRealAudioEvents_OnPresentationOpenedEventHandler OnPresentationOpened;
        event DRealAudioEvents_OnPresentationClosedEventHandler OnPresentationClosed;
        event DRealAudioEvents_OnPreFetchCompleteEventHandler OnPreFetchComplete;
        event DRealAudioEvents_OnLButtonDownEventHandler OnLButtonDown;
        event DRealAudioEvents_OnLButtonUpEventHandler OnLButtonUp;
        event DRealAudioEvents_OnRButtonDownEventHandler OnRButtonDown;
        event DRealAudioEvents_OnRButtonUpEventHandler OnRButtonUp;
        event DRealAudioEvents_OnMouseMoveEventHandler OnMouseMove;
        event DRealAudioEvents_OnKeyDownEventHandler OnKeyDown;
        event DRealAudioEvents_OnKeyUpEventHandler OnKeyUp;
        event DRealAudioEvents_OnKeyPressEventHandler OnKeyPress;
        event DRealAudioEvents_OnBufferingEventHandler OnBuffering;
        event DRealAudioEvents_OnStateChangeEventHandler OnStateChange;
        event DRealAudioEvents_OnRecordableStateChangeEventHandler OnRecordableStateChange;    }

    /// <summary>
    /// The provider's add_ and remove_ methods are the accessors of the interface's events.
    /// </summary>
    internal sealed partial class DRealAudioEvents_EventProvider
    {
        /// <summary>
        /// These are explicit interface implementations, so the events are reachable only through a
        /// DRealAudioEvents_Event reference. Each add or remove body just hands the handler to the
        /// matching add_ or remove_ method, so subscribing the same handler twice calls add_ twice.
        /// </summary>
        event DRealAudioEvents_OnGotoURLEventHandler DRealAudioEvents_Event.OnGotoURL { add { add_OnGotoURL(value); } remove { remove_OnGotoURL(value); } }
        event DRealAudioEvents_OnClipOpenedEventHandler DRealAudioEvents_Event.OnClipOpened { add { add_OnClipOpened(value); } remove { remove_OnClipOpened(value); } }
        event DRealAudioEvents_OnClipClosedEventHandler DRealAudioEvents_Event.OnClipClosed { add { add_OnClipClosed(value); } remove { remove_OnClipClosed(value); } }
        event DRealAudioEvents_OnShowStatusEventHandler DRealAudioEvents_Event.OnShowStatus { add { add_OnShowStatus(value); } remove { remove_OnShowStatus(value); } }
        event DRealAudioEvents_OnPositionChangeEventHandler DRealAudioEvents_Event.OnPositionChange { add { add_OnPositionChange(value); } remove { remove_OnPositionChange(value); } }
        event DRealAudioEvents_OnVolumeChangeEventHandler DRealAudioEvents_Event.OnVolumeChange { add { add_OnVolumeChange(value); } remove { remove_OnVolumeChange(value); } }
        event DRealAudioEvents_OnMuteChangeEventHandler DRealAudioEvents_Event.OnMuteChange { add { add_OnMuteChange(value); } remove { remove_OnMuteChange(value); } }
        event DRealAudioEvents_OnTitleChangeEventHandler DRealAudioEvents_Event.OnTitleChange { add { add_OnTitleChange(value); } remove { remove_OnTitleChange(value); } }
        event DRealAudioEvents_OnAuthorChangeEventHandler DRealAudioEvents_Event.OnAuthorChange { add { add_OnAuthorChange(value); } remove { remove_OnAuthorChange(value); } }
        event DRealAudioEvents_OnCopyrightChangeEventHandler DRealAudioEvents_Event.OnCopyrightChange { add { add_OnCopyrightChange(value); } remove { remove_OnCopyrightChange(value); } }
        event DRealAudioEvents_OnPlayStateChangeEventHandler DRealAudioEvents_Event.OnPlayStateChange { add { add_OnPlayStateChange(value); } remove { remove_OnPlayStateChange(value); } }
        event DRealAudioEvents_OnErrorMessageEventHandler DRealAudioEvents_Event.OnErrorMessage { add { add_OnErrorMessage(value); } remove { remove_OnErrorMessage(value); } }
        event DRealAudioEvents_OnStatsInfoChangeEventHandler DRealAudioEvents_Event.OnStatsInfoChange { add { add_OnStatsInfoChange(value); } remove { remove_OnStatsInfoChange(value); } }
        event DRealAudioEvents_OnContactingEventHandler DRealAudioEvents_Event.OnContacting { add { add_OnContacting(value); } remove { remove_OnContacting(value); } }
        event DRealAudioEvents_OnPreSeekEventHandler DRealAudioEvents_Event.OnPreSeek { add { add_OnPreSeek(value); } remove { remove_OnPreSeek(value); } }
        event DRealAudioEvents_OnPostSeekEventHandler DRealAudioEvents_Event.OnPostSeek { add { add_OnPostSeek(value); } remove { remove_OnPostSeek(value); } }
        event DRealAudioEvents_OnPresentationOpenedEventHandler DRealAudioEvents_Event.OnPresentationOpened { add { add_OnPresentationOpened(value); } remove { remove_OnPresentationOpened(value); } }
        event DRealAudioEvents_OnPresentationClosedEventHandler DRealAudioEvents_Event.OnPresentationClosed { add { add_OnPresentationClosed(value); } remove { remove_OnPresentationClosed(value); } }
        event DRealAudioEvents_OnPreFetchCompleteEventHandler DRealAudioEvents_Event.OnPreFetchComplete { add { add_OnPreFetchComplete(value); } remove { remove_OnPreFetchComplete(value); } }
        /// <summary>
        /// The mouse and key accessors forward in the same way, and nothing here filters or
        /// coalesces frequent events such as OnMouseMove.
        /// </summary>
        event DRealAudioEvents_OnLButtonDownEventHandler DRealAudioEvents_Event.OnLButtonDown { add { add_OnLButtonDown(value); } remove { remove_OnLButtonDown(value); } }
        event DRealAudioEvents_OnLButtonUpEventHandler DRealAudioEvents_Event.OnLButtonUp { add { add_OnLButtonUp(value); } remove { remove_OnLButtonUp(value); } }
        event DRealAudioEvents_OnRButtonDownEventHandler DRealAudioEvents_Event.OnRButtonDown { add { add_OnRButtonDown(value); } remove { remove_OnRButtonDown(value); } }
        event DRealAudioEvents_OnRButtonUpEventHandler DRealAudioEvents_Event.OnRButtonUp { add { add_OnRButtonUp(value); } remove { remove_OnRButtonUp(value); } }
        event DRealAudioEvents_OnMouseMoveEventHandler DRealAudioEvents_Event.OnMouseMove { add { add_OnMouseMove(value); } remove { remove_OnMouseMove(value); } }
        event DRealAudioEvents_OnKeyDownEventHandler DRealAudioEvents_Event.OnKeyDown { add { add_OnKeyDown(value); } remove { remove_OnKeyDown(value); } }
        event DRealAudioEvents_OnKeyUpEventHandler DRealAudioEvents_Event.OnKeyUp { add { add_OnKeyUp(value); } remove { remove_OnKeyUp(value); } }
        event DRealAudioEvents_OnKeyPressEventHandler DRealAudioEvents_Event.OnKeyPress { add { add_OnKeyPress(value); } remove { remove_OnKeyPress(value); } }
        event DRealAudioEvents_OnBufferingEventHandler DRealAudioEvents_Event.OnBuffering { add { add_OnBuffering(value); } remove { remove_OnBuffering(value); } }
        event DRealAudioEvents_OnStateChangeEventHandler DRealAudioEvents_Event.OnStateChange { add { add_OnStateChange(value); } remove { remove_OnStateChange(value); } }
        /// <summary>
        /// This is the last accessor, and the thirty accessors above correspond one to one with the
        /// thirty events of the interface.
        /// </summary>
        event DRealAudioEvents_OnRecordableStateChangeEventHandler DRealAudioEvents_Event.OnRecordableStateChange { add { add_OnRecordableStateChange(value); } remove { remove_OnRecordableStateChange(value); } }

        /// <summary>
        /// Runs the cleanup when the provider is collected without Dispose.
        /// </summary>
        ~DRealAudioEvents_EventProvider() {
            // Because this runs on the finalizer thread at an unpredictable time, it is Cleanup's
            // lock and null check that keep it from clashing with or repeating an earlier cleanup.
            this.Cleanup();
        }

        /// <summary>
        /// Withdraws every sink still advised and releases the connection point; Dispose and the
        /// finalizer run it.
        /// </summary>
        private void Cleanup() {
            // Locking the provider makes Cleanup exclusive with any other code that locks it, so
            // the helper list and the connection point are not changed while they are being walked
            // and released.
            lock (this) {
                // A null connection point means cleanup has already run or the field was never
                // set. In that case a second call, for example Dispose followed by finalization,
                // returns at once without unadvising anything.
                if (this.m_ConnectionPoint == null) {
                    return;
                }
                // Each helper holds the cookie from its advise, and Unadvise with that cookie
                // detaches that sink from the control. With two helpers in the list, two Unadvise
                // calls are made before the release.
                foreach (DRealAudioEvents_SinkHelper eventSinkHelper in this.m_aEventSinkHelpers) {
                    this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                }
                // ReleaseComObject drops the runtime wrapper's reference to the connection point.
                // Setting both fields to null afterwards marks the provider as cleaned up, which
                // is what the null check above tests.
                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
            }
        }
    }
}
