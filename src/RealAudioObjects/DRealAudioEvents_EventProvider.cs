/*
 * Turns COM connection-point events from the source object into .NET delegate calls. Each add_
 * method creates a DRealAudioEvents_SinkHelper, registers it with the source's connection point
 * through Advise, stores the returned cookie and the delegate on it, and appends it to a shared
 * list. The matching remove_ method finds the first helper whose delegate for that event equals
 * the argument, takes it out of the list and cancels it with Unadvise. The connection point is
 * found lazily by Init on the first subscription, using the container given to the constructor.
 * When the last helper is removed, the connection point is released and both it and the list are
 * set back to null, so a later add starts over. Every add and remove locks on the instance, so
 * their steps on the shared fields never interleave; warning 1591 is disabled from here to the
 * matching restore at the end.
 */
#pragma warning disable 1591

namespace RealAudioObjects {
    
    
    internal sealed partial class DRealAudioEvents_EventProvider : RealAudioObjects.DRealAudioEvents_Event, System.IDisposable {
        
        /// <summary>
        /// Set once by the constructor and read only by Init, which asks it for the connection
        /// point each time a first subscription is made.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Holds one DRealAudioEvents_SinkHelper per live Advise registration, across all events.
        /// It is null until the first add and again after the last remove, and the remove methods
        /// treat that null as "nothing to do".
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null means no connection point is held. Each add checks it to decide whether Init must
        /// run, and the removal of the last helper releases and clears it.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Looks up the connection point for the event interface and starts an empty helper list.
        /// It is called only from the add methods, under their lock, when m_ConnectionPoint is
        /// null.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
            // A Guid built from 16 raw bytes names the event interface whose connection point is
            // requested; this Guid constructor needs an array exactly 16 bytes long.
            System.Guid eventInterfaceId = new System.Guid(new byte[] {
                    2,
                    170,
                    205,
                    207,
                    228,
                    139,
                    207,
                    17,
                    184,
                    75,
                    0,
                    32,
                    175,
                    187,
                    204,
                    250});
            // FindConnectionPoint hands back the connection point through an out parameter. If it
            // throws, the assignments below are skipped and m_ConnectionPoint stays null, so the
            // next add runs Init again.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventInterfaceId, out pCP);
            this.m_ConnectionPoint = pCP;
            // The new list replaces the old reference. No live helper is lost here: Init runs only
            // while m_ConnectionPoint is null, which is before first use or after the last removal
            // has also nulled the list.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Subscribes a handler to the OnGotoURL event. Each call registers its own sink with the
        /// connection point, so every added handler is reached through its own helper and cookie
        /// rather than through a combined delegate.
        /// </summary>
        public void add_OnGotoURL(RealAudioObjects.DRealAudioEvents_OnGotoURLEventHandler _delegate) {
            lock (this) {
                // m_ConnectionPoint is null before the first subscription and again after the last
                // one is removed. In either case Init finds the connection point and starts a new,
                // empty helper list.
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                // Advise registers the helper as a sink and returns the cookie for this
                // registration. If Advise throws, the helper is never appended to the list.
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                // The cookie is kept on the helper because Unadvise in the remove methods needs it
                // to cancel exactly this registration.
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnGotoURLDelegate = _delegate;
                // The list holds one entry per live registration, in subscription order; the
                // remove methods scan it from index 0.
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Unsubscribes one OnGotoURL handler. It removes the first helper whose OnGotoURL delegate
        /// equals the argument, cancels that registration, and tears down the connection point if
        /// that helper was the only entry. A delegate that was never added, or null, changes
        /// nothing.
        /// </summary>
        public void remove_OnGotoURL(RealAudioObjects.DRealAudioEvents_OnGotoURLEventHandler _delegate) {
            lock (this) {
                // A null list means either nothing has been subscribed yet or the last
                // subscription was already removed, so there is nothing to unregister.
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                // len is the count before removal. The branch below uses it to tell whether the
                // matched helper was the only entry.
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    // The null test skips helpers whose OnGotoURL field is unset, such as those
                    // registered for other events. Delegate Equals compares target and method, so
                    // an equal but separately created delegate also matches.
                    if (((eventSinkHelper.m_OnGotoURLDelegate != null) 
                                && eventSinkHelper.m_OnGotoURLDelegate.Equals(_delegate))) {
                        // The entry is taken out of the list before Unadvise is called with its
                        // cookie.
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        // With len 3, two helpers remain after RemoveAt, so the connection point
                        // is kept and the loop stops. The break also matters because i and len no
                        // longer describe the shortened list.
                        if ((len > 1)) {
                            break;
                        }
                        // This is reached only when len was 1. The removed helper was the last
                        // entry, so the reference to the connection point is released.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        // With both fields null, the next add sees a null connection point and
                        // calls Init again, and every remove returns early until then.
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnClipOpened handler. Adding the same delegate twice creates two helpers
        /// with two cookies, and removing it once leaves one registration in place.
        /// </summary>
        public void add_OnClipOpened(RealAudioObjects.DRealAudioEvents_OnClipOpenedEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnClipOpenedDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Removes one OnClipOpened subscription. With the list [A, A] from two adds of handler A,
        /// the first call removes index 0 and unadvises that cookie, leaving one A registered. A
        /// second call then sees len 1 and also releases the connection point.
        /// </summary>
        public void remove_OnClipOpened(RealAudioObjects.DRealAudioEvents_OnClipOpenedEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnClipOpenedDelegate != null) 
                                && eventSinkHelper.m_OnClipOpenedDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnClipClosed handler under the same instance lock as every other add and
        /// remove. Because of that lock, Init, Advise and the list append cannot interleave with a
        /// removal that nulls the fields between the null check and their use.
        /// </summary>
        public void add_OnClipClosed(RealAudioObjects.DRealAudioEvents_OnClipClosedEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnClipClosedDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Removes the first OnClipClosed subscription whose delegate equals the argument. If
        /// nothing matches, the loop runs to the end of the list and no field changes.
        /// </summary>
        public void remove_OnClipClosed(RealAudioObjects.DRealAudioEvents_OnClipClosedEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnClipClosedDelegate != null) 
                                && eventSinkHelper.m_OnClipClosedDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnShowStatus handler. A null delegate is still advised and stored, but
        /// because of the null check in remove_OnShowStatus, no removal call can later match that
        /// helper.
        /// </summary>
        public void add_OnShowStatus(RealAudioObjects.DRealAudioEvents_OnShowStatusEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnShowStatusDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnShowStatus subscription. For a list of two helpers where the match is at
        /// index 1, the loop passes index 0, removes and unadvises index 1, and since len 2 is
        /// greater than 1 it stops with one helper and the connection point kept.
        /// </summary>
        public void remove_OnShowStatus(RealAudioObjects.DRealAudioEvents_OnShowStatusEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnShowStatusDelegate != null) 
                                && eventSinkHelper.m_OnShowStatusDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnPositionChange handler. If Init throws, m_ConnectionPoint stays null and
        /// the next add of any event runs Init again.
        /// </summary>
        public void add_OnPositionChange(RealAudioObjects.DRealAudioEvents_OnPositionChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnPositionChangeDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnPositionChange subscription. Helpers for all events share one list, so the
        /// scan passes over entries whose OnPositionChange field is null; in this code only
        /// add_OnPositionChange assigns that field.
        /// </summary>
        public void remove_OnPositionChange(RealAudioObjects.DRealAudioEvents_OnPositionChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnPositionChangeDelegate != null) 
                                && eventSinkHelper.m_OnPositionChangeDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnVolumeChange handler. The cookie and delegate are stored after the
        /// Advise call because the cookie only exists once Advise returns.
        /// </summary>
        public void add_OnVolumeChange(RealAudioObjects.DRealAudioEvents_OnVolumeChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnVolumeChangeDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnVolumeChange subscription. After Init has run and Advise has then thrown,
        /// the list is non-null but empty. In that state len is 0, the loop body never runs, and
        /// the connection point is not released here.
        /// </summary>
        public void remove_OnVolumeChange(RealAudioObjects.DRealAudioEvents_OnVolumeChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnVolumeChangeDelegate != null) 
                                && eventSinkHelper.m_OnVolumeChangeDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnMuteChange handler. After the last subscription of any event has been
        /// removed, this call reruns Init, which finds a connection point again and replaces the
        /// list with a new one.
        /// </summary>
        public void add_OnMuteChange(RealAudioObjects.DRealAudioEvents_OnMuteChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnMuteChangeDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnMuteChange subscription. Teardown depends on the whole list, not on this
        /// event alone. If the last OnMuteChange helper is removed while helpers for other events
        /// remain, the connection point is kept, because len counts those helpers too.
        /// </summary>
        public void remove_OnMuteChange(RealAudioObjects.DRealAudioEvents_OnMuteChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnMuteChangeDelegate != null) 
                                && eventSinkHelper.m_OnMuteChangeDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnTitleChange handler. The cookie stored on the helper is the only link
        /// between this list entry and its registration at the source.
        /// </summary>
        public void add_OnTitleChange(RealAudioObjects.DRealAudioEvents_OnTitleChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnTitleChangeDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnTitleChange subscription. The match uses Equals, not reference identity,
        /// so passing a fresh delegate for the same method and target removes the subscription made
        /// with an earlier instance.
        /// </summary>
        public void remove_OnTitleChange(RealAudioObjects.DRealAudioEvents_OnTitleChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnTitleChangeDelegate != null) 
                                && eventSinkHelper.m_OnTitleChangeDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnAuthorChange handler. Nothing here checks for an existing equal
        /// delegate, so duplicates are allowed and each one needs its own remove call.
        /// </summary>
        public void add_OnAuthorChange(RealAudioObjects.DRealAudioEvents_OnAuthorChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnAuthorChangeDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnAuthorChange subscription. RemoveAt runs first, then Unadvise with the
        /// cookie saved at add time, and, only for a one-entry list, the release of the connection
        /// point. The source is therefore told to drop the sink before the reference is released.
        /// </summary>
        public void remove_OnAuthorChange(RealAudioObjects.DRealAudioEvents_OnAuthorChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnAuthorChangeDelegate != null) 
                                && eventSinkHelper.m_OnAuthorChangeDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnCopyrightChange handler. The lock is taken on the provider object
        /// itself, so all events of one provider share it.
        /// </summary>
        public void add_OnCopyrightChange(RealAudioObjects.DRealAudioEvents_OnCopyrightChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnCopyrightChangeDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnCopyrightChange subscription. If it is called before any add, the list is
        /// still null and the method returns at once without touching m_ConnectionPoint, which is
        /// also null then.
        /// </summary>
        public void remove_OnCopyrightChange(RealAudioObjects.DRealAudioEvents_OnCopyrightChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnCopyrightChangeDelegate != null) 
                                && eventSinkHelper.m_OnCopyrightChangeDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnPlayStateChange handler. The connection point field decides whether Init
        /// runs, while the remove methods test the list field. Both become non-null in Init and
        /// both become null on the last removal.
        /// </summary>
        public void add_OnPlayStateChange(RealAudioObjects.DRealAudioEvents_OnPlayStateChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnPlayStateChangeDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnPlayStateChange subscription. Only one helper is removed per call even
        /// when several equal delegates are present, because the break ends the scan at the first
        /// match.
        /// </summary>
        public void remove_OnPlayStateChange(RealAudioObjects.DRealAudioEvents_OnPlayStateChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnPlayStateChangeDelegate != null) 
                                && eventSinkHelper.m_OnPlayStateChangeDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnErrorMessage handler. Its helper is appended at the end of the list, so
        /// if equal delegates were added earlier, removals take those older entries first.
        /// </summary>
        public void add_OnErrorMessage(RealAudioObjects.DRealAudioEvents_OnErrorMessageEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnErrorMessageDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnErrorMessage subscription. With list [X, E1, Y] and E1 matching, X at i=0
        /// is passed over, E1 at i=1 is removed and unadvised, and since len 3 is greater than 1
        /// the loop stops with X and Y still registered.
        /// </summary>
        public void remove_OnErrorMessage(RealAudioObjects.DRealAudioEvents_OnErrorMessageEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnErrorMessageDelegate != null) 
                                && eventSinkHelper.m_OnErrorMessageDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnStatsInfoChange handler. The cookie is an int written straight onto the
        /// helper; 0 is only the local's starting value before Advise sets it.
        /// </summary>
        public void add_OnStatsInfoChange(RealAudioObjects.DRealAudioEvents_OnStatsInfoChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnStatsInfoChangeDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnStatsInfoChange subscription. Each entry is cast back to
        /// DRealAudioEvents_SinkHelper because ArrayList stores object, and every add method stores
        /// that type.
        /// </summary>
        public void remove_OnStatsInfoChange(RealAudioObjects.DRealAudioEvents_OnStatsInfoChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnStatsInfoChangeDelegate != null) 
                                && eventSinkHelper.m_OnStatsInfoChangeDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnContacting handler. Once this returns, the helper is both registered at
        /// the source and held in the list, which keeps it reachable from this provider until a
        /// remove takes it out.
        /// </summary>
        public void add_OnContacting(RealAudioObjects.DRealAudioEvents_OnContactingEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnContactingDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnContacting subscription. If the matched helper was the only entry, both
        /// fields become null, so an OnContacting handler added afterwards gets a newly found
        /// connection point rather than the released one.
        /// </summary>
        public void remove_OnContacting(RealAudioObjects.DRealAudioEvents_OnContactingEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnContactingDelegate != null) 
                                && eventSinkHelper.m_OnContactingDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnPreSeek handler. The steps are the same as for every other event and
        /// differ only in which delegate field of the helper is set.
        /// </summary>
        public void add_OnPreSeek(RealAudioObjects.DRealAudioEvents_OnPreSeekEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnPreSeekDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnPreSeek subscription. Passing null as the delegate never matches: Equals
        /// is reached only for a helper whose OnPreSeek field is non-null, and a non-null delegate
        /// does not equal null.
        /// </summary>
        public void remove_OnPreSeek(RealAudioObjects.DRealAudioEvents_OnPreSeekEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnPreSeekDelegate != null) 
                                && eventSinkHelper.m_OnPreSeekDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnPostSeek handler. OnPreSeek and OnPostSeek subscriptions are separate
        /// helpers with separate cookies, so removing one leaves the other registered.
        /// </summary>
        public void add_OnPostSeek(RealAudioObjects.DRealAudioEvents_OnPostSeekEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnPostSeekDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnPostSeek subscription. The count used to decide on teardown is read once
        /// before the loop. Because the loop breaks right after RemoveAt, it never reads an index
        /// past the shortened list.
        /// </summary>
        public void remove_OnPostSeek(RealAudioObjects.DRealAudioEvents_OnPostSeekEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnPostSeekDelegate != null) 
                                && eventSinkHelper.m_OnPostSeekDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnPresentationOpened handler. If the constructor was given null,
        /// m_ConnectionPointContainer is null, and the first add fails inside Init when
        /// FindConnectionPoint is called on it.
        /// </summary>
        public void add_OnPresentationOpened(RealAudioObjects.DRealAudioEvents_OnPresentationOpenedEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnPresentationOpenedDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnPresentationOpened subscription. With a single entry, len is 1, so the
        /// helper is removed and unadvised, the len &gt; 1 test fails, ReleaseComObject runs on the
        /// connection point, and both fields are cleared.
        /// </summary>
        public void remove_OnPresentationOpened(RealAudioObjects.DRealAudioEvents_OnPresentationOpenedEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnPresentationOpenedDelegate != null) 
                                && eventSinkHelper.m_OnPresentationOpenedDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnPresentationClosed handler. A later remove_OnPresentationClosed call
        /// must pass a delegate equal to this one for the subscription to be found.
        /// </summary>
        public void add_OnPresentationClosed(RealAudioObjects.DRealAudioEvents_OnPresentationClosedEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnPresentationClosedDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnPresentationClosed subscription. An unequal delegate, or a handler that
        /// was only added for a different event, is ignored without any exception signalling the
        /// miss.
        /// </summary>
        public void remove_OnPresentationClosed(RealAudioObjects.DRealAudioEvents_OnPresentationClosedEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnPresentationClosedDelegate != null) 
                                && eventSinkHelper.m_OnPresentationClosedDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnPreFetchComplete handler. The list grows by one, so a later removal sees
        /// len &gt; 1 and keeps the connection point while other subscriptions are live.
        /// </summary>
        public void add_OnPreFetchComplete(RealAudioObjects.DRealAudioEvents_OnPreFetchCompleteEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnPreFetchCompleteDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnPreFetchComplete subscription. The connection point is released only
        /// inside the match branch, so a call that matches nothing never releases it, even when the
        /// list holds one entry.
        /// </summary>
        public void remove_OnPreFetchComplete(RealAudioObjects.DRealAudioEvents_OnPreFetchCompleteEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnPreFetchCompleteDelegate != null) 
                                && eventSinkHelper.m_OnPreFetchCompleteDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnLButtonDown handler. Mouse and key events use the same connection point
        /// and list as the playback events; only the delegate field differs.
        /// </summary>
        public void add_OnLButtonDown(RealAudioObjects.DRealAudioEvents_OnLButtonDownEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnLButtonDownDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnLButtonDown subscription. With list [D] for a handler D, removing D clears
        /// everything, so a following add_OnLButtonUp would run Init before advising.
        /// </summary>
        public void remove_OnLButtonDown(RealAudioObjects.DRealAudioEvents_OnLButtonDownEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnLButtonDownDelegate != null) 
                                && eventSinkHelper.m_OnLButtonDownDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnLButtonUp handler. A subscription added while others exist reuses the
        /// current connection point without calling Init, because the field is non-null.
        /// </summary>
        public void add_OnLButtonUp(RealAudioObjects.DRealAudioEvents_OnLButtonUpEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnLButtonUpDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnLButtonUp subscription. Unadvise is always called on the same connection
        /// point that handed out the cookie, because that field is replaced only after the list has
        /// been emptied and nulled.
        /// </summary>
        public void remove_OnLButtonUp(RealAudioObjects.DRealAudioEvents_OnLButtonUpEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnLButtonUpDelegate != null) 
                                && eventSinkHelper.m_OnLButtonUpDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnRButtonDown handler. A new helper is created on every call and never
        /// shared between subscriptions, so each cookie maps to one helper and one delegate.
        /// </summary>
        public void add_OnRButtonDown(RealAudioObjects.DRealAudioEvents_OnRButtonDownEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnRButtonDownDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnRButtonDown subscription. Entries after the removed one keep their
        /// relative order, so later removals still find older equal subscriptions first.
        /// </summary>
        public void remove_OnRButtonDown(RealAudioObjects.DRealAudioEvents_OnRButtonDownEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnRButtonDownDelegate != null) 
                                && eventSinkHelper.m_OnRButtonDownDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnRButtonUp handler. If Init and Advise return without throwing, every add
        /// ends with both the list and the connection point non-null.
        /// </summary>
        public void add_OnRButtonUp(RealAudioObjects.DRealAudioEvents_OnRButtonUpEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnRButtonUpDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnRButtonUp subscription. If one add is followed by two removes, the first
        /// remove clears the fields and the second returns at the null check without calling
        /// Unadvise.
        /// </summary>
        public void remove_OnRButtonUp(RealAudioObjects.DRealAudioEvents_OnRButtonUpEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnRButtonUpDelegate != null) 
                                && eventSinkHelper.m_OnRButtonUpDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnMouseMove handler. Each add costs one Advise call and one list append;
        /// subscriptions are not batched across events.
        /// </summary>
        public void add_OnMouseMove(RealAudioObjects.DRealAudioEvents_OnMouseMoveEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnMouseMoveDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnMouseMove subscription. The search is linear: with n helpers of any event
        /// in the list, up to n entries are checked before a match or the end.
        /// </summary>
        public void remove_OnMouseMove(RealAudioObjects.DRealAudioEvents_OnMouseMoveEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnMouseMoveDelegate != null) 
                                && eventSinkHelper.m_OnMouseMoveDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnKeyDown handler. Because Init replaces the list, helpers from before a
        /// full teardown never mix with helpers added after it.
        /// </summary>
        public void add_OnKeyDown(RealAudioObjects.DRealAudioEvents_OnKeyDownEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnKeyDownDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnKeyDown subscription. Between a matching RemoveAt and the end of the
        /// method, no other add or remove can run on this provider, because all of them hold the
        /// instance lock.
        /// </summary>
        public void remove_OnKeyDown(RealAudioObjects.DRealAudioEvents_OnKeyDownEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnKeyDownDelegate != null) 
                                && eventSinkHelper.m_OnKeyDownDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnKeyUp handler. The cookie is an int, matching the out parameter of
        /// Advise on the ComTypes IConnectionPoint interface.
        /// </summary>
        public void add_OnKeyUp(RealAudioObjects.DRealAudioEvents_OnKeyUpEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnKeyUpDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnKeyUp subscription. A remove_OnKeyDown call with the same delegate object
        /// checks only the OnKeyDown field, which add_OnKeyUp does not set.
        /// </summary>
        public void remove_OnKeyUp(RealAudioObjects.DRealAudioEvents_OnKeyUpEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnKeyUpDelegate != null) 
                                && eventSinkHelper.m_OnKeyUpDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnKeyPress handler. Like every add, it runs Init only when needed and
        /// releases nothing; in this file all release work is done by the remove methods.
        /// </summary>
        public void add_OnKeyPress(RealAudioObjects.DRealAudioEvents_OnKeyPressEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnKeyPressDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnKeyPress subscription. After three adds of handler K and nothing else,
        /// three calls empty the list: the first two see len 3 and 2 and keep the connection point,
        /// and the third sees len 1 and releases it.
        /// </summary>
        public void remove_OnKeyPress(RealAudioObjects.DRealAudioEvents_OnKeyPressEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnKeyPressDelegate != null) 
                                && eventSinkHelper.m_OnKeyPressDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnBuffering handler. If Advise throws on a first subscription, Init has
        /// already set the connection point and an empty list, so the next add skips Init and
        /// retries Advise on them.
        /// </summary>
        public void add_OnBuffering(RealAudioObjects.DRealAudioEvents_OnBufferingEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnBufferingDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnBuffering subscription. The released connection point is set to null at
        /// once, so no later call here uses the released reference.
        /// </summary>
        public void remove_OnBuffering(RealAudioObjects.DRealAudioEvents_OnBufferingEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnBufferingDelegate != null) 
                                && eventSinkHelper.m_OnBufferingDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnStateChange handler. The handler is not called here; it is only stored
        /// on the helper that was passed to Advise as the sink.
        /// </summary>
        public void add_OnStateChange(RealAudioObjects.DRealAudioEvents_OnStateChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnStateChangeDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnStateChange subscription. A handler added through add_OnPlayStateChange
        /// sits in a different field of its helper, so it is not matched here even if the delegate
        /// is the same.
        /// </summary>
        public void remove_OnStateChange(RealAudioObjects.DRealAudioEvents_OnStateChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnStateChangeDelegate != null) 
                                && eventSinkHelper.m_OnStateChangeDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes an OnRecordableStateChange handler. Like every add method, it runs Init if
        /// needed, then calls Advise, stores the cookie, stores the delegate, and appends the
        /// helper, in that order.
        /// </summary>
        public void add_OnRecordableStateChange(RealAudioObjects.DRealAudioEvents_OnRecordableStateChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = new RealAudioObjects.DRealAudioEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnRecordableStateChangeDelegate = _delegate;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        
        /// <summary>
        /// Cancels one OnRecordableStateChange subscription. On a match with len 1, the method
        /// leaves the provider in the same state as right after construction: container set,
        /// connection point and list null.
        /// </summary>
        public void remove_OnRecordableStateChange(RealAudioObjects.DRealAudioEvents_OnRecordableStateChangeEventHandler _delegate) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int len = this.m_aEventSinkHelpers.Count;
                for (int i = 0; (i < len); i = (i + 1)) {
                    RealAudioObjects.DRealAudioEvents_SinkHelper eventSinkHelper = ((RealAudioObjects.DRealAudioEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((eventSinkHelper.m_OnRecordableStateChangeDelegate != null) 
                                && eventSinkHelper.m_OnRecordableStateChangeDelegate.Equals(_delegate))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if ((len > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Casts the event source to IConnectionPointContainer at once, so an object that does not
        /// support that interface fails here with an InvalidCastException. A null argument passes
        /// the cast. No connection point is looked up until the first add.
        /// </summary>
        public DRealAudioEvents_EventProvider(object pContainer) {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(pContainer);
        }
        
        /// <summary>
        /// Calls Cleanup and then asks the runtime not to run a finalizer for this object.
        /// </summary>
        public void Dispose() {
            this.Cleanup();
            System.GC.SuppressFinalize(this);
        }
    }
}
#pragma warning restore 1591
