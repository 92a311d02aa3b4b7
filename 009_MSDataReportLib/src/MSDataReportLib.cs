/*
 * Exposes a COM report object to .NET: the MSDataReport interface joins the dual property
 * interface _MSDataReport with the event interface DMSDataReportEvents_Event, and
 * MSDataReportClass is the class created behind it. The .NET events ProcessingTimeout,
 * AsyncProgress and Error are served by DMSDataReportEvents_EventProvider, which is built around
 * the COM object's connection point container. The first subscription looks up the connection
 * point. Each later subscription registers a new sink helper with it and keeps the returned
 * cookie. Unsubscribing unregisters that helper by its cookie, and removing the last helper
 * releases the connection point so the next subscription looks it up again.
 */
namespace MSDataReportLib {

    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    [global::System.Reflection.Obfuscation(Exclude=true)]
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public sealed partial class DMSDataReportEvents_SinkHelper : DMSDataReportEvents {
    }

    /// <summary>
    /// The CoClass attribute lets C# code write new MSDataReport() and get an MSDataReportClass
    /// instance, while callers keep working through this combined interface.
    /// </summary>
    [global::System.Runtime.InteropServices.CoClassAttribute(typeof(MSDataReportClass))]
    [global::System.Runtime.InteropServices.GuidAttribute("487DB833-980F-11D0-8487-00A0C90DC8A9")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute((global::System.Int16)(2))]
    [global::System.Runtime.InteropServices.ComVisibleAttribute(true)]
    public interface MSDataReport : _MSDataReport, DMSDataReportEvents_Event {
    }

    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    [global::System.Reflection.Obfuscation(Exclude=true)]
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    internal sealed partial class DMSDataReportEvents_EventProvider : DMSDataReportEvents_Event, System.IDisposable {

        /// <summary>
        /// Set once in the constructor and never cleared here, so Init can look up the connection
        /// point again after it has been released.
        /// </summary>
        System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Holds one sink helper per subscription, in the order they were added. It is null before
        /// the first add and again after the last remove.
        /// </summary>
        System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null until the first subscription and after the last one is removed; each add checks for
        /// null to decide whether Init must run.
        /// </summary>
        System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the source interface's connection point on the container and starts an empty
        /// helper list. Because it replaces the list, it must run only while no helpers are
        /// registered, which the null check in each add ensures.
        /// </summary>
        void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
            // Interface ID of the event source interface, passed by ref to FindConnectionPoint.
            System.Guid tempGUID = new System.Guid(new System.Byte[] { 0x45, 0x38, 0xE9, 0x78, 0xFD, 0x85, 0xD0, 0x11, 0x84, 0x87, 0x00, 0xA0, 0xC9, 0x0D, 0xC8, 0xA9 });
            // Whatever the container returns is stored as is; this method does not check it for
            // null.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref tempGUID, out tempConnectionPoint);
            this.m_ConnectionPoint = tempConnectionPoint;
            // A fresh list is made even on a second Init, so helpers from an earlier, released
            // connection point never carry over.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Add and remove for this event, AsyncProgress and Error differ only in which delegate
        /// field of the helper they set or compare.
        /// </summary>
        public event MSDataReportLib.DMSDataReportEvents_ProcessingTimeoutEventHandler ProcessingTimeout {
            add {
                // Locking on the provider itself serializes all adds and removes for the three
                // events, which share the same helper list and connection point.
                System.Threading.Monitor.Enter(this);
                try {
                    // Lazy lookup: the first subscription, or the first one after the last
                    // removal, triggers Init.
                    if (this.m_ConnectionPoint == null) {
                        this.Init();
                    }
                    // Every subscription gets its own helper and its own Advise call, even when
                    // the same delegate is added twice, so a duplicate add means two callbacks
                    // from COM.
                    MSDataReportLib.DMSDataReportEvents_SinkHelper tempDMSDataReportEvents_SinkHelper = new MSDataReportLib.DMSDataReportEvents_SinkHelper();
                    int tempCookie = 0;
                    // Advise must succeed before the cookie and delegate are stored and the helper
                    // is listed; if it throws, the list stays as it was.
                    this.m_ConnectionPoint.Advise(tempDMSDataReportEvents_SinkHelper, out tempCookie);
                    tempDMSDataReportEvents_SinkHelper.m_dwCookie = tempCookie;
                    // The helper is linked to the delegate after Advise, so an event raised in
                    // between finds no delegate for this event.
                    tempDMSDataReportEvents_SinkHelper.m_ProcessingTimeoutDelegate = value;
                    this.m_aEventSinkHelpers.Add(tempDMSDataReportEvents_SinkHelper);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            // Takes away the first subscription whose delegate for this event equals value. A
            // delegate that was never added, or any remove before the first add, changes nothing.
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    // A null list means no subscriptions at all, so there is nothing to remove.
                    if (this.m_aEventSinkHelpers == null) return;
                    int tempmax = this.m_aEventSinkHelpers.Count;
                    // tempmax is fixed before the loop; the loop exits right after a removal, so
                    // the shrinking list is never indexed past its end.
                    for (int tempi = 0; (tempi < tempmax); tempi++) {
                        MSDataReportLib.DMSDataReportEvents_SinkHelper helper = (MSDataReportLib.DMSDataReportEvents_SinkHelper)this.m_aEventSinkHelpers[tempi];
                        // Helpers created for the other two events have a null field for this one
                        // and are skipped, so the shared list can hold all three kinds.
                        if ((helper.m_ProcessingTimeoutDelegate != null) && helper.m_ProcessingTimeoutDelegate.Equals(value)) {
                            this.m_aEventSinkHelpers.RemoveAt(tempi);
                            // The cookie saved in add tells the connection point which of its
                            // sinks to drop.
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // tempmax is the count before removal, so it is 1 only when this was
                            // the last helper. Example: with a ProcessingTimeout helper and an
                            // Error helper listed, removing the first sees 2 and keeps the
                            // connection point; removing the second then sees 1 and releases it.
                            if ((tempmax == 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Only one matching subscription is removed per call; a delegate added
                            // twice needs two removes.
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same add and remove pattern as ProcessingTimeout, using the helper's AsyncProgress
        /// delegate field.
        /// </summary>
        public event MSDataReportLib.DMSDataReportEvents_AsyncProgressEventHandler AsyncProgress {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if (this.m_ConnectionPoint == null) {
                        this.Init();
                    }
                    MSDataReportLib.DMSDataReportEvents_SinkHelper tempDMSDataReportEvents_SinkHelper = new MSDataReportLib.DMSDataReportEvents_SinkHelper();
                    int tempCookie = 0;
                    this.m_ConnectionPoint.Advise(tempDMSDataReportEvents_SinkHelper, out tempCookie);
                    tempDMSDataReportEvents_SinkHelper.m_dwCookie = tempCookie;
                    tempDMSDataReportEvents_SinkHelper.m_AsyncProgressDelegate = value;
                    this.m_aEventSinkHelpers.Add(tempDMSDataReportEvents_SinkHelper);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            // Matches on the AsyncProgress delegate only; behaves like the ProcessingTimeout
            // remove, including the release when the last helper goes.
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    if (this.m_aEventSinkHelpers == null) return;
                    int tempmax = this.m_aEventSinkHelpers.Count;
                    for (int tempi = 0; (tempi < tempmax); tempi++) {
                        MSDataReportLib.DMSDataReportEvents_SinkHelper helper = (MSDataReportLib.DMSDataReportEvents_SinkHelper)this.m_aEventSinkHelpers[tempi];
                        if ((helper.m_AsyncProgressDelegate != null) && helper.m_AsyncProgressDelegate.Equals(value)) {
                            this.m_aEventSinkHelpers.RemoveAt(tempi);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((tempmax == 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same add and remove pattern as ProcessingTimeout, using the helper's Error delegate
        /// field.
        /// </summary>
        public event MSDataReportLib.DMSDataReportEvents_ErrorEventHandler Error {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if (this.m_ConnectionPoint == null) {
                        this.Init();
                    }
                    MSDataReportLib.DMSDataReportEvents_SinkHelper tempDMSDataReportEvents_SinkHelper = new MSDataReportLib.DMSDataReportEvents_SinkHelper();
                    int tempCookie = 0;
                    this.m_ConnectionPoint.Advise(tempDMSDataReportEvents_SinkHelper, out tempCookie);
                    tempDMSDataReportEvents_SinkHelper.m_dwCookie = tempCookie;
                    tempDMSDataReportEvents_SinkHelper.m_ErrorDelegate = value;
                    this.m_aEventSinkHelpers.Add(tempDMSDataReportEvents_SinkHelper);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            // Matches on the Error delegate only; the tempmax check below releases the connection
            // point when the last helper of any kind is removed.
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    if (this.m_aEventSinkHelpers == null) return;
                    int tempmax = this.m_aEventSinkHelpers.Count;
                    for (int tempi = 0; (tempi < tempmax); tempi++) {
                        MSDataReportLib.DMSDataReportEvents_SinkHelper helper = (MSDataReportLib.DMSDataReportEvents_SinkHelper)this.m_aEventSinkHelpers[tempi];
                        if ((helper.m_ErrorDelegate != null) && helper.m_ErrorDelegate.Equals(value)) {
                            this.m_aEventSinkHelpers.RemoveAt(tempi);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((tempmax == 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// The cast throws InvalidCastException at construction if the object is not a connection
        /// point container, so Init can rely on the field being set.
        /// </summary>
        public DMSDataReportEvents_EventProvider(System.Object container) {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }

        /// <summary>
        /// Leaves cleanup to the Dispose(bool) overload and suppresses finalization so cleanup does
        /// not run a second time.
        /// </summary>
        public void Dispose() {
            this.Dispose(true);
            System.GC.SuppressFinalize(this);
        }
    }

    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute((global::System.Int16)(2))]
    [global::System.Runtime.InteropServices.GuidAttribute("487DB834-980F-11D0-8487-00A0C90DC8A9")]
    [global::System.Runtime.InteropServices.ComSourceInterfacesAttribute(typeof(DMSDataReportEvents))]
    public sealed partial class MSDataReportClass : MSDataReport {
    }

    /// <summary>
    /// Dual interface: members can be called both through the vtable and through IDispatch using
    /// the DispId values on each accessor.
    /// </summary>
    [global::System.Runtime.InteropServices.CoClassAttribute(typeof(MSDataReportClass))]
    [global::System.Runtime.InteropServices.ComVisibleAttribute(true)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute((global::System.Int16)(2))]
    [global::System.Runtime.InteropServices.InterfaceTypeAttribute(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
    [global::System.Runtime.InteropServices.GuidAttribute("E838E96C-FD85-11D0-8487-00A0C90DC8A9")]
    public interface _MSDataReport {

        /// <summary>
        /// The getter and setter share dispatch ID 1, as dispatch IDs identify the property rather
        /// than each accessor.
        /// </summary>
        MSDataReportLib.DataRun DataRun {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
            [global::System.Reflection.Obfuscation(Exclude=true)]
            [global::System.Runtime.InteropServices.DispIdAttribute(1)]
            get;
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
            [global::System.Reflection.Obfuscation(Exclude=true)]
            [global::System.Runtime.InteropServices.DispIdAttribute(1)]
            set;
        }

        /// <summary>
        /// The timeout is an int.
        /// </summary>
        int Processing_Timeout_Value {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
            [global::System.Reflection.Obfuscation(Exclude=true)]
            [global::System.Runtime.InteropServices.DispIdAttribute(2)]
            get;
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
            [global::System.Reflection.Obfuscation(Exclude=true)]
            [global::System.Runtime.InteropServices.DispIdAttribute(2)]
            set;
        }

        /// <summary>
        /// Read-only: only a getter is declared, so callers can use the returned collection but
        /// cannot replace it.
        /// </summary>
        MSDataReportLib.Fields Fields {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
            [global::System.Reflection.Obfuscation(Exclude=true)]
            [global::System.Runtime.InteropServices.DispIdAttribute(5)]
            [global::System.Runtime.InteropServices.TypeLibFuncAttribute((global::System.Int16)(64))]
            get;
        }

        /// <summary>
        /// Read-only integer state of the report object.
        /// </summary>
        int State {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
            [global::System.Reflection.Obfuscation(Exclude=true)]
            [global::System.Runtime.InteropServices.DispIdAttribute(6)]
            get;
        }

        /// <summary>
        /// Dispatch ID 0 is the COM default member, so late-bound callers that use the object as a
        /// value reach this Font property.
        /// </summary>
        stdole.Font Font {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
            [global::System.Reflection.Obfuscation(Exclude=true)]
            [global::System.Runtime.InteropServices.DispIdAttribute(0)]
            get;
            // Unlike the getter, only this setter carries the TypeLibFunc flag.
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
            [global::System.Reflection.Obfuscation(Exclude=true)]
            [global::System.Runtime.InteropServices.DispIdAttribute(0)]
            [global::System.Runtime.InteropServices.TypeLibFuncAttribute((global::System.Int16)(64))]
            set;
        }
    }

    /// <summary>
    /// The ComEventInterface attribute names DMSDataReportEvents_EventProvider as the type that
    /// implements these events for a COM object.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("487DB835-980F-11D0-8487-00A0C90DC8A9")]
    [global::System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(DMSDataReportEvents), typeof(DMSDataReportEvents_EventProvider))]
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public interface DMSDataReportEvents_Event {

        /// <summary>
        /// Each of the three events is backed by its own delegate field in the sink helper, and all
        /// three share one connection point.
        /// </summary>
        event MSDataReportLib.DMSDataReportEvents_ProcessingTimeoutEventHandler ProcessingTimeout;

        event MSDataReportLib.DMSDataReportEvents_AsyncProgressEventHandler AsyncProgress;

        event MSDataReportLib.DMSDataReportEvents_ErrorEventHandler Error;
    }
}
