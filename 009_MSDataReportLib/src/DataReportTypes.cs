namespace MSDataReportLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interfaces: each is its default interface with the events, created as its class.
    /// </summary>
    [Guid("80793196-F254-4F97-91CD-91569367633F")]
    [CoClass(typeof(DataReportClass))]
    [ComImport()]
    public interface DataReport : _DataReport, DMSDataReportEvents_Event
    {
    }

    [Guid("21D93912-CB0F-11D0-84AC-00A0C90DC8A9")]
    [CoClass(typeof(ExportFormatsClass))]
    [ComImport()]
    public interface ExportFormats : IExportFormats
    {
    }

    /// <summary>
    /// Objects that the report's members hand out. The code calls none of their members, so none
    /// is declared.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ExportFormat
    {
    }

    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface Section
    {
    }

    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface DataRun
    {
    }

    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface Fields
    {
    }

    public partial class DataReportClass
    {
        /// <summary>
        /// The events of DMSDataReportEvents_Event, which the runtime joins to the event provider.
        /// </summary>
        public virtual extern event DMSDataReportEvents_ProcessingTimeoutEventHandler ProcessingTimeout;
        public virtual extern event DMSDataReportEvents_AsyncProgressEventHandler AsyncProgress;
        public virtual extern event DMSDataReportEvents_ErrorEventHandler Error;
    }

    /// <summary>
    /// MSDataReportClass is created by the component like DataReportClass; each member runs in it.
    /// </summary>
    [ComImport()]
    public sealed partial class MSDataReportClass
    {
        public extern DataRun DataRun { [DispId(1)] get; [DispId(1)] set; }
        public extern int Processing_Timeout_Value { [DispId(2)] get; [DispId(2)] set; }
        public extern Fields Fields { [DispId(5)] get; }
        public extern int State { [DispId(6)] get; }
        public extern stdole.Font Font { [DispId(0)] get; [DispId(0)] set; }
        public extern event DMSDataReportEvents_ProcessingTimeoutEventHandler ProcessingTimeout;
        public extern event DMSDataReportEvents_AsyncProgressEventHandler AsyncProgress;
        public extern event DMSDataReportEvents_ErrorEventHandler Error;
    }

    internal sealed partial class DMSDataReportEvents_EventProvider
    {
        /// <summary>
        /// Ends every sink's connection and releases the connection point, as the last remove
        /// does; Dispose calls it with true.
        /// </summary>
        void Dispose(bool disposing)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    return;
                }
                foreach (DMSDataReportEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                {
                    this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                }
                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
            }
        }
    }
}

namespace msdatasrc
{
    /// <summary>
    /// The data source interface of the data source type library, which _DataReportOld's
    /// DataSource property takes. No member of it is called here.
    /// </summary>
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    public interface DataSource
    {
    }
}
