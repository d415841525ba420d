/*
 * Wraps an ActiveX player control so a Windows Forms program can set its source, start playback
 * and subscribe to its events as ordinary .NET events. AxHost drives the setup: AttachInterfaces
 * casts the created control to IRealAudio and stores it in ocx. CreateSink needs ocx to be set
 * already, because it uses that interface to connect an event sink to the control's
 * DRealAudioEvents connection point, and DetachSink later disconnects that sink. Each incoming
 * control event is surfaced through an internal RaiseOnOn method that invokes the matching public
 * event. Source and DoPlay reach the control only through ocx and throw
 * InvalidActiveXStateException while it is null.
 */
using System;
using System.Windows.Forms;

namespace AxRealAudioObjects
{
    /// <summary>
    /// Windows Forms host of the player's ActiveX control (the class id of RealAudioClass). The
    /// control's IRealAudio is taken when the control is created, and its events reach the .NET
    /// events below through an AxRealAudioEventMulticaster, with this control as sender.
    /// </summary>
    [AxHost.Clsid("{cfcdaa03-8be4-11cf-b84b-0020afbbccfa}")]
    public class AxRealAudio : AxHost
    {
        /// <summary>
        /// Null until AttachInterfaces succeeds. If the cast there fails, the exception is absorbed
        /// and this stays null, so Source and DoPlay throw InvalidActiveXStateException rather than
        /// a NullReferenceException.
        /// </summary>
        private RealAudioObjects.IRealAudio ocx;

        /// <summary>
        /// Kept as a field so this control keeps a reference to the sink object it advised on the
        /// control's connection point.
        /// </summary>
        private AxRealAudioEventMulticaster eventMulticaster;

        /// <summary>
        /// Represents the advise made in CreateSink, and DetachSink calls Disconnect on it to stop
        /// events. It stays null if CreateSink failed before assigning it.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// The string handed to AxHost is the class id used to create the control, and it is the
        /// same GUID as the Clsid attribute on the class, so the two have to change together.
        /// </summary>
        public AxRealAudio() : base("cfcdaa03-8be4-11cf-b84b-0020afbbccfa")
        {
        }

        /// <summary>
        /// The address of the clip or stream the player opens.
        /// </summary>
        public virtual string Source
        {
            get
            {
                // Both accessors forward to the control's GetSource and SetSource, so the value
                // lives in the control and not in this wrapper. Before the interface is attached,
                // either accessor throws with the property name and whether it was a get or a set.
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Source", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GetSource();
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Source", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SetSource(value);
            }
        }

        /// <summary>
        /// Forwards to the control's DoPlay with no arguments. Like Source, it throws
        /// InvalidActiveXStateException until AttachInterfaces has stored the interface.
        /// </summary>
        public virtual void DoPlay()
        {
            if (this.ocx == null)
            {
                throw new InvalidActiveXStateException("DoPlay", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoPlay();
        }

        /// <summary>
        /// The multicaster is built with this control so that incoming events come back here. The
        /// ConnectionPointCookie looks up the DRealAudioEvents connection point on ocx and advises
        /// the multicaster on it. Any exception, including one caused by ocx still being null, is
        /// absorbed, which leaves the control usable for Source and DoPlay but with no events
        /// arriving.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxRealAudioEventMulticaster(this);
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(RealAudioObjects.DRealAudioEvents));
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Undoes CreateSink by disconnecting the cookie. Any exception from the disconnect is
        /// absorbed, so AxHost's teardown of the control carries on even when no connection was
        /// made.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                this.cookie.Disconnect();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// GetOcx returns the object of the created control, and the cast to IRealAudio yields the
        /// typed interface that Source, DoPlay and CreateSink use. A failed cast is absorbed and
        /// leaves ocx null.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = (RealAudioObjects.IRealAudio)this.GetOcx();
            }
            catch (Exception)
            {
            }
        }

        public event DRealAudioEvents_OnGotoURLEventHandler OnGotoURL;

        /// <summary>
        /// Every RaiseOnOn method follows this pattern: with no subscribers it does nothing, and
        /// otherwise it invokes each handler in subscription order, on whichever thread called it,
        /// passing the sender and arguments unchanged.
        /// </summary>
        internal void RaiseOnOnGotoURL(object sender, DRealAudioEvents_OnGotoURLEvent e)
        {
            if (this.OnGotoURL != null)
            {
                this.OnGotoURL(sender, e);
            }
        }

        public event DRealAudioEvents_OnClipOpenedEventHandler OnClipOpened;

        internal void RaiseOnOnClipOpened(object sender, DRealAudioEvents_OnClipOpenedEvent e)
        {
            if (this.OnClipOpened != null)
            {
                this.OnClipOpened(sender, e);
            }
        }

        /// <summary>
        /// Control events with no parameters are exposed as plain EventHandler events and carry
        /// EventArgs instead of a dedicated event class. The same holds for OnPresentationOpened,
        /// OnPresentationClosed and OnPreFetchComplete.
        /// </summary>
        public event EventHandler OnClipClosed;

        internal void RaiseOnOnClipClosed(object sender, EventArgs e)
        {
            if (this.OnClipClosed != null)
            {
                this.OnClipClosed(sender, e);
            }
        }

        public event DRealAudioEvents_OnShowStatusEventHandler OnShowStatus;

        internal void RaiseOnOnShowStatus(object sender, DRealAudioEvents_OnShowStatusEvent e)
        {
            if (this.OnShowStatus != null)
            {
                this.OnShowStatus(sender, e);
            }
        }

        public event DRealAudioEvents_OnPositionChangeEventHandler OnPositionChange;

        internal void RaiseOnOnPositionChange(object sender, DRealAudioEvents_OnPositionChangeEvent e)
        {
            if (this.OnPositionChange != null)
            {
                this.OnPositionChange(sender, e);
            }
        }

        public event DRealAudioEvents_OnVolumeChangeEventHandler OnVolumeChange;

        internal void RaiseOnOnVolumeChange(object sender, DRealAudioEvents_OnVolumeChangeEvent e)
        {
            if (this.OnVolumeChange != null)
            {
                this.OnVolumeChange(sender, e);
            }
        }

        public event DRealAudioEvents_OnMuteChangeEventHandler OnMuteChange;

        internal void RaiseOnOnMuteChange(object sender, DRealAudioEvents_OnMuteChangeEvent e)
        {
            if (this.OnMuteChange != null)
            {
                this.OnMuteChange(sender, e);
            }
        }

        public event DRealAudioEvents_OnTitleChangeEventHandler OnTitleChange;

        internal void RaiseOnOnTitleChange(object sender, DRealAudioEvents_OnTitleChangeEvent e)
        {
            if (this.OnTitleChange != null)
            {
                this.OnTitleChange(sender, e);
            }
        }

        public event DRealAudioEvents_OnAuthorChangeEventHandler OnAuthorChange;

        internal void RaiseOnOnAuthorChange(object sender, DRealAudioEvents_OnAuthorChangeEvent e)
        {
            if (this.OnAuthorChange != null)
            {
                this.OnAuthorChange(sender, e);
            }
        }

        public event DRealAudioEvents_OnCopyrightChangeEventHandler OnCopyrightChange;

        internal void RaiseOnOnCopyrightChange(object sender, DRealAudioEvents_OnCopyrightChangeEvent e)
        {
            if (this.OnCopyrightChange != null)
            {
                this.OnCopyrightChange(sender, e);
            }
        }

        public event DRealAudioEvents_OnPlayStateChangeEventHandler OnPlayStateChange;

        internal void RaiseOnOnPlayStateChange(object sender, DRealAudioEvents_OnPlayStateChangeEvent e)
        {
            if (this.OnPlayStateChange != null)
            {
                this.OnPlayStateChange(sender, e);
            }
        }

        public event DRealAudioEvents_OnErrorMessageEventHandler OnErrorMessage;

        internal void RaiseOnOnErrorMessage(object sender, DRealAudioEvents_OnErrorMessageEvent e)
        {
            if (this.OnErrorMessage != null)
            {
                this.OnErrorMessage(sender, e);
            }
        }

        public event DRealAudioEvents_OnStatsInfoChangeEventHandler OnStatsInfoChange;

        internal void RaiseOnOnStatsInfoChange(object sender, DRealAudioEvents_OnStatsInfoChangeEvent e)
        {
            if (this.OnStatsInfoChange != null)
            {
                this.OnStatsInfoChange(sender, e);
            }
        }

        public event DRealAudioEvents_OnContactingEventHandler OnContacting;

        internal void RaiseOnOnContacting(object sender, DRealAudioEvents_OnContactingEvent e)
        {
            if (this.OnContacting != null)
            {
                this.OnContacting(sender, e);
            }
        }

        public event DRealAudioEvents_OnPreSeekEventHandler OnPreSeek;

        internal void RaiseOnOnPreSeek(object sender, DRealAudioEvents_OnPreSeekEvent e)
        {
            if (this.OnPreSeek != null)
            {
                this.OnPreSeek(sender, e);
            }
        }

        public event DRealAudioEvents_OnPostSeekEventHandler OnPostSeek;

        internal void RaiseOnOnPostSeek(object sender, DRealAudioEvents_OnPostSeekEvent e)
        {
            if (this.OnPostSeek != null)
            {
                this.OnPostSeek(sender, e);
            }
        }

        public event EventHandler OnPresentationOpened;

        internal void RaiseOnOnPresentationOpened(object sender, EventArgs e)
        {
            if (this.OnPresentationOpened != null)
            {
                this.OnPresentationOpened(sender, e);
            }
        }

        public event EventHandler OnPresentationClosed;

        internal void RaiseOnOnPresentationClosed(object sender, EventArgs e)
        {
            if (this.OnPresentationClosed != null)
            {
                this.OnPresentationClosed(sender, e);
            }
        }

        public event EventHandler OnPreFetchComplete;

        internal void RaiseOnOnPreFetchComplete(object sender, EventArgs e)
        {
            if (this.OnPreFetchComplete != null)
            {
                this.OnPreFetchComplete(sender, e);
            }
        }

        public event DRealAudioEvents_OnLButtonDownEventHandler OnLButtonDown;

        internal void RaiseOnOnLButtonDown(object sender, DRealAudioEvents_OnLButtonDownEvent e)
        {
            if (this.OnLButtonDown != null)
            {
                this.OnLButtonDown(sender, e);
            }
        }

        public event DRealAudioEvents_OnLButtonUpEventHandler OnLButtonUp;

        internal void RaiseOnOnLButtonUp(object sender, DRealAudioEvents_OnLButtonUpEvent e)
        {
            if (this.OnLButtonUp != null)
            {
                this.OnLButtonUp(sender, e);
            }
        }

        public event DRealAudioEvents_OnRButtonDownEventHandler OnRButtonDown;

        internal void RaiseOnOnRButtonDown(object sender, DRealAudioEvents_OnRButtonDownEvent e)
        {
            if (this.OnRButtonDown != null)
            {
                this.OnRButtonDown(sender, e);
            }
        }

        public event DRealAudioEvents_OnRButtonUpEventHandler OnRButtonUp;

        internal void RaiseOnOnRButtonUp(object sender, DRealAudioEvents_OnRButtonUpEvent e)
        {
            if (this.OnRButtonUp != null)
            {
                this.OnRButtonUp(sender, e);
            }
        }

        /// <summary>
        /// The new modifier hides the inherited Control method named OnMouseMove, and the same
        /// applies below to OnKeyDown, OnKeyUp and OnKeyPress. Inside this class the name now means
        /// the event, while virtual calls to the base methods made by Windows Forms still reach the
        /// base implementations.
        /// </summary>
        public new event DRealAudioEvents_OnMouseMoveEventHandler OnMouseMove;

        internal void RaiseOnOnMouseMove(object sender, DRealAudioEvents_OnMouseMoveEvent e)
        {
            if (this.OnMouseMove != null)
            {
                this.OnMouseMove(sender, e);
            }
        }

        public new event DRealAudioEvents_OnKeyDownEventHandler OnKeyDown;

        internal void RaiseOnOnKeyDown(object sender, DRealAudioEvents_OnKeyDownEvent e)
        {
            if (this.OnKeyDown != null)
            {
                this.OnKeyDown(sender, e);
            }
        }

        public new event DRealAudioEvents_OnKeyUpEventHandler OnKeyUp;

        internal void RaiseOnOnKeyUp(object sender, DRealAudioEvents_OnKeyUpEvent e)
        {
            if (this.OnKeyUp != null)
            {
                this.OnKeyUp(sender, e);
            }
        }

        public new event DRealAudioEvents_OnKeyPressEventHandler OnKeyPress;

        internal void RaiseOnOnKeyPress(object sender, DRealAudioEvents_OnKeyPressEvent e)
        {
            if (this.OnKeyPress != null)
            {
                this.OnKeyPress(sender, e);
            }
        }

        public event DRealAudioEvents_OnBufferingEventHandler OnBuffering;

        internal void RaiseOnOnBuffering(object sender, DRealAudioEvents_OnBufferingEvent e)
        {
            if (this.OnBuffering != null)
            {
                this.OnBuffering(sender, e);
            }
        }

        /// <summary>
        /// OnStateChange and OnPlayStateChange are separate events with separate argument classes,
        /// so a handler subscribed to one never receives the other.
        /// </summary>
        public event DRealAudioEvents_OnStateChangeEventHandler OnStateChange;

        internal void RaiseOnOnStateChange(object sender, DRealAudioEvents_OnStateChangeEvent e)
        {
            if (this.OnStateChange != null)
            {
                this.OnStateChange(sender, e);
            }
        }

        public event DRealAudioEvents_OnRecordableStateChangeEventHandler OnRecordableStateChange;

        internal void RaiseOnOnRecordableStateChange(object sender, DRealAudioEvents_OnRecordableStateChangeEvent e)
        {
            if (this.OnRecordableStateChange != null)
            {
                this.OnRecordableStateChange(sender, e);
            }
        }
    }
}
