/*
 * Declares the .NET side of a COM report component: enums for alignment, back and border styles,
 * asynchronous job kinds, error codes and export formats, plus a dispatch collection interface, an
 * event interface with matching delegates, a sink class and a COM-imported class. The runtime
 * routes the imported class's extern members to the component. Outgoing events arrive through
 * DMSDataReportEvents, matched by DispId. DMSDataReportEvents_SinkHelper implements that interface
 * by forwarding each call to one public delegate field, passing ref flags straight through so a
 * handler's answer reaches the component. DataReportClass names that interface as its event
 * source. Warning 1591, which flags public members with no XML comment, is switched off here and
 * restored at the end.
 */
#pragma warning disable 1591

namespace MSDataReportLib
{
    using System;
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed partial class DMSDataReportEvents_SinkHelper : DMSDataReportEvents
    {
        
        /// <summary>
        /// Target for ProcessingTimeout calls. While it is null the call returns at once, and
        /// Cancel keeps the value the component passed in.
        /// </summary>
        public DMSDataReportEvents_ProcessingTimeoutEventHandler m_ProcessingTimeoutDelegate;
        
        /// <summary>
        /// Target for AsyncProgress calls; while null, progress reports are dropped.
        /// </summary>
        public DMSDataReportEvents_AsyncProgressEventHandler m_AsyncProgressDelegate;
        
        /// <summary>
        /// Target for Error calls; while null, ShowError goes back unchanged.
        /// </summary>
        public DMSDataReportEvents_ErrorEventHandler m_ErrorDelegate;
        
        /// <summary>
        /// Public int that this class writes only in its constructor, where it is set to 0; any
        /// other value is stored by code outside the class.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Forwards the timeout notice. Cancel is passed by ref to the delegate, so a handler that
        /// sets it to true changes the value the caller sees on return. If several handlers are
        /// combined into the delegate, they share that one variable, and each sees what the one
        /// before it wrote.
        /// </summary>
        public void ProcessingTimeout(int Seconds, ref bool Cancel, MSDataReportLib.AsyncTypeConstants JobType, int Cookie)
        {
            if (m_ProcessingTimeoutDelegate != null)
            {
                m_ProcessingTimeoutDelegate(Seconds, ref Cancel, JobType, Cookie);
            }
        }
        
        /// <summary>
        /// Forwards progress as-is, with no range check. A call reporting page 3 of 10 reaches the
        /// handler as (JobType, Cookie, 3, 10), and so would a call reporting page 12 of 10.
        /// </summary>
        public void AsyncProgress(MSDataReportLib.AsyncTypeConstants JobType, int Cookie, int PageCompleted, int TotalPages)
        {
            if (m_AsyncProgressDelegate != null)
            {
                m_AsyncProgressDelegate(JobType, Cookie, PageCompleted, TotalPages);
            }
        }
        
        /// <summary>
        /// Forwards the error object and the ShowError flag. The flag is ref, so a handler that
        /// sets it to false returns false to the caller. ErrObj is handed on without a null check.
        /// </summary>
        public void Error(MSDataReportLib.AsyncTypeConstants JobType, int Cookie, MSDataReportLib.RptError ErrObj, ref bool ShowError)
        {
            if (m_ErrorDelegate != null)
            {
                m_ErrorDelegate(JobType, Cookie, ErrObj, ref ShowError);
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly can create a sink. Every delegate starts null,
        /// so each event method does nothing until a delegate is assigned.
        /// </summary>
        internal DMSDataReportEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ProcessingTimeoutDelegate = null;
            m_AsyncProgressDelegate = null;
            m_ErrorDelegate = null;
        }
    }
    
    /// <summary>
    /// Text alignment values 0 to 2. The Guid ties the enum to its type-library definition, and the
    /// numbers are what cross the COM boundary, so they must not be renumbered.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("1003A2C3-9B35-11D0-848D-00A0C90DC8A9")]
    public enum AlignmentConstants
    {
        
        rptJustifyLeft = 0,
        
        rptJustifyRight = 1,
        
        rptJustifyCenter = 2,
    }
    
    /// <summary>
    /// Tells event handlers which kind of job raised the event. Each DMSDataReportEvents method
    /// takes one as JobType, so a handler can treat a print failure apart from a preview failure.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("B0A1A5F0-DB70-11D0-8D95-00A0C90FFFC2")]
    public enum AsyncTypeConstants
    {
        
        rptAsyncPreview = 0,
        
        rptAsyncPrint = 1,
        
        rptAsyncExport = 2,
    }
    
    /// <summary>
    /// Two back styles only. Any other int cast to this type has no name, so a switch over it needs
    /// a default branch.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("1003A2C1-9B35-11D0-848D-00A0C90DC8A9")]
    public enum BackStyleConstants
    {
        
        rptBkTransparent = 0,
        
        rptBkOpaque = 1,
    }
    
    /// <summary>
    /// Border styles numbered 0 to 5 without gaps. Because 0 is rptBSTransparent, a
    /// zero-initialized field of this type reads as that style.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("1003A2C0-9B35-11D0-848D-00A0C90DC8A9")]
    public enum BorderStyleConstants
    {
        
        rptBSTransparent = 0,
        
        rptBSSolid = 1,
        
        rptBSDashes = 2,
        
        rptBSDots = 3,
        
        rptBSDashDot = 4,
        
        rptBSDashDotDot = 5,
    }
    
    /// <summary>
    /// Collection exposed over dispatch. It extends IEnumerable so foreach works on it, using the
    /// enumerator produced by the GetEnumerator member below.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("4A030281-02AF-11D1-8D9D-00A0C90FFFC2")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface Controls : System.Collections.IEnumerable
    {
        
        /// <summary>
        /// DispId 0 is the dispatch default member, so this indexer is the collection's default
        /// item accessor. Index is marshaled as a VARIANT, so either a number or a string can be
        /// passed; which kinds are accepted is up to the component. The item comes back as an
        /// IDispatch pointer wrapped as object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        object this[[System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index]
        {
            [System.Runtime.InteropServices.DispIdAttribute(0)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            get;
        }
        
        /// <summary>
        /// Item count, read from the component on every access; nothing here caches it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        int Count
        {
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// DispId -4 is the standard new-enum member. The custom marshaler is named by an
        /// assembly-qualified string and loaded at run time. It wraps the component's IEnumVARIANT
        /// as a .NET IEnumerator, which is what lets foreach walk the items.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// Handler shape for AsyncProgress, matching the interface method parameter for parameter so
    /// the sink can forward without conversion. ComVisible(false) keeps it out of COM type exports.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void DMSDataReportEvents_AsyncProgressEventHandler([System.Runtime.InteropServices.In()] MSDataReportLib.AsyncTypeConstants JobType, [System.Runtime.InteropServices.In()] int Cookie, [System.Runtime.InteropServices.In()] int PageCompleted, [System.Runtime.InteropServices.In()] int TotalPages);
    
    /// <summary>
    /// Event interface that the component calls. It is dispatch-only, so each call is matched by
    /// DispId rather than by position, and the member order here need not match the sink's.
    /// DefaultMember names Error because Error carries DispId 0. Every method returns void, so
    /// answers go back only through ref parameters.
    /// </summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Reflection.DefaultMemberAttribute("Error")]
    [System.Runtime.InteropServices.GuidAttribute("78E93845-85FD-11D0-8487-00A0C90DC8A9")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4112)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface DMSDataReportEvents
    {
        
        /// <summary>
        /// DispId 1: page progress for a running job.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void AsyncProgress([System.Runtime.InteropServices.In()] MSDataReportLib.AsyncTypeConstants JobType, [System.Runtime.InteropServices.In()] int Cookie, [System.Runtime.InteropServices.In()] int PageCompleted, [System.Runtime.InteropServices.In()] int TotalPages);

        /// <summary>
        /// DispId 0: an error during a job. ShowError is marked both In and Out, so its value
        /// travels in both directions across the COM boundary.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void Error([System.Runtime.InteropServices.In()] MSDataReportLib.AsyncTypeConstants JobType, [System.Runtime.InteropServices.In()] int Cookie, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] MSDataReportLib.RptError ErrObj, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool ShowError);

        /// <summary>
        /// DispId 2: timeout notice. Seconds comes first here, ahead of JobType and Cookie, unlike
        /// the other two events, so handlers cannot assume a common leading parameter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        void ProcessingTimeout([System.Runtime.InteropServices.In()] int Seconds, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Cancel, [System.Runtime.InteropServices.In()] MSDataReportLib.AsyncTypeConstants JobType, [System.Runtime.InteropServices.In()] int Cookie);
    }
    
    /// <summary>
    /// Handler shape for Error. ShowError keeps its In/Out marshaling so a change made by the
    /// handler returns to the component.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void DMSDataReportEvents_ErrorEventHandler([System.Runtime.InteropServices.In()] MSDataReportLib.AsyncTypeConstants JobType, [System.Runtime.InteropServices.In()] int Cookie, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] MSDataReportLib.RptError ErrObj, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool ShowError);
    
    /// <summary>
    /// Handler shape for ProcessingTimeout, with Cancel passed by ref so a handler's decision flows
    /// back the same way.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void DMSDataReportEvents_ProcessingTimeoutEventHandler([System.Runtime.InteropServices.In()] int Seconds, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Cancel, [System.Runtime.InteropServices.In()] MSDataReportLib.AsyncTypeConstants JobType, [System.Runtime.InteropServices.In()] int Cookie);
    
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("MSDataReportLib.DMSDataReportEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.GuidAttribute("642AC766-AAB4-11D0-8494-00A0C90DC8A9")]
    [ComImportAttribute()]
    public partial class DataReportClass : _DataReport, DataReport, MSDataReportLib.DMSDataReportEvents_Event, _DataReportOld
    {
        /// <summary>
        /// DispId -552 is the standard about-box member. Its body lives in the component, as with
        /// every extern member of this class.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        public virtual extern void AboutBox();
        
        /// <summary>
        /// Prints through the component. All four parameters are optional: an omitted ShowDialog
        /// sends false and an omitted Range sends all pages. PageFrom and PageTo travel as
        /// VARIANTs, so an omitted one arrives as a missing value rather than a number. A bare
        /// PrintReport() therefore equals PrintReport(false, rptRangeAllPages, missing, missing).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int PrintReport([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(false)] bool ShowDialog, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(MSDataReportLib.PageRangeConstants.rptRangeAllPages)] MSDataReportLib.PageRangeConstants Range, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object PageFrom, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object PageTo);
        
        /// <summary>
        /// Exports through the component, using the same page-range scheme as PrintReport.
        /// FormatIndexOrKey and FileName are VARIANTs, so either a number or a string can be
        /// passed. Overwrite defaults to true, so omitting it asks for an existing file to be
        /// replaced; ShowDialog defaults to false.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int ExportReport([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object FormatIndexOrKey, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object FileName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)] bool Overwrite, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(false)] bool ShowDialog, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(MSDataReportLib.PageRangeConstants.rptRangeAllPages)] MSDataReportLib.PageRangeConstants Range, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object PageFrom, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object PageTo);
        
        /// <summary>
        /// Asks the component to refresh the report; DispId 40 is the call's dispatch identity.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Refresh();
        
        /// <summary>
        /// Font as a stdole IFontDisp. Because it is an explicit interface member, it is reachable
        /// only through a _DataReportOld reference, and the same holds for every _DataReportOld
        /// member below.
        /// </summary>
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IFontDisp")]
        extern stdole.IFontDisp MSDataReportLib._DataReportOld.Font { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IFontDisp")]
        get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [param: System.Runtime.InteropServices.InAttribute()]
        [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IFontDisp")]
        set; }

        /// <summary>
        /// Data source object, passed as a COM interface pointer on both get and set.
        /// </summary>
        extern msdatasrc.DataSource MSDataReportLib._DataReportOld.DataSource { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [param: System.Runtime.InteropServices.InAttribute()]
        [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        set; }

        /// <summary>
        /// Data member name as a BSTR. The ComAlias keeps the type-library name
        /// msdatasrc.DataMember on both accessors.
        /// </summary>
        [System.Runtime.InteropServices.ComAliasNameAttribute("msdatasrc.DataMember")]
        extern string MSDataReportLib._DataReportOld.DataMember { [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(4)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [return: System.Runtime.InteropServices.ComAliasNameAttribute("msdatasrc.DataMember")]
        get; [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(4)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [param: System.Runtime.InteropServices.InAttribute()]
        [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [param: System.Runtime.InteropServices.ComAliasNameAttribute("msdatasrc.DataMember")]
        set; }

        /// <summary>
        /// Grid spacing is a plain int; the unit is the component's and is not converted here.
        /// GridY below works the same way.
        /// </summary>
        extern int MSDataReportLib._DataReportOld.GridX { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [param: System.Runtime.InteropServices.InAttribute()]
        set; }

        extern int MSDataReportLib._DataReportOld.GridY { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [param: System.Runtime.InteropServices.InAttribute()]
        set; }

        /// <summary>
        /// The four margins and ReportWidth below are ints with no range check on this side; any
        /// value goes to the component as given.
        /// </summary>
        extern int MSDataReportLib._DataReportOld.LeftMargin { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [param: System.Runtime.InteropServices.InAttribute()]
        set; }

        extern int MSDataReportLib._DataReportOld.TopMargin { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [param: System.Runtime.InteropServices.InAttribute()]
        set; }

        extern int MSDataReportLib._DataReportOld.RightMargin { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [param: System.Runtime.InteropServices.InAttribute()]
        set; }

        extern int MSDataReportLib._DataReportOld.BottomMargin { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [param: System.Runtime.InteropServices.InAttribute()]
        set; }

        extern int MSDataReportLib._DataReportOld.ReportWidth { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [param: System.Runtime.InteropServices.InAttribute()]
        set; }

        /// <summary>
        /// Report title, marshaled as a BSTR in both directions.
        /// </summary>
        extern string MSDataReportLib._DataReportOld.Title { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [param: System.Runtime.InteropServices.InAttribute()]
        [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        set; }

        /// <summary>
        /// Export format collection, passed as an interface pointer on both get and set.
        /// </summary>
        extern MSDataReportLib.ExportFormats MSDataReportLib._DataReportOld.ExportFormats { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [param: System.Runtime.InteropServices.InAttribute()]
        [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        set; }

        /// <summary>
        /// The same about-box call as the public AboutBox, reached through _DataReportOld; it
        /// carries no DispId here.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        extern void MSDataReportLib._DataReportOld.AboutBox();
        
        /// <summary>
        /// Same parameters and defaults as the public PrintReport, for callers holding a
        /// _DataReportOld reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern int MSDataReportLib._DataReportOld.PrintReport([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(false)] bool ShowDialog, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(MSDataReportLib.PageRangeConstants.rptRangeAllPages)] MSDataReportLib.PageRangeConstants Range, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object PageFrom, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object PageTo);
        
        /// <summary>
        /// Same as the public ExportReport, including Overwrite defaulting to true and ShowDialog
        /// to false.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern int MSDataReportLib._DataReportOld.ExportReport([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object FormatIndexOrKey, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object FileName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)] bool Overwrite, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(false)] bool ShowDialog, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(MSDataReportLib.PageRangeConstants.rptRangeAllPages)] MSDataReportLib.PageRangeConstants Range, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object PageFrom, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object PageTo);
        
        /// <summary>
        /// Refresh for callers holding a _DataReportOld reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern void MSDataReportLib._DataReportOld.Refresh();

        /// <summary>
        /// Sections collection. It has no setter, so managed code can read it but never replace it.
        /// </summary>
        extern MSDataReportLib.Sections MSDataReportLib._DataReportOld.Sections { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        get; }
        
        /// <summary>
        /// Int from the component with a getter only, so it cannot be assigned from managed code.
        /// </summary>
        extern int MSDataReportLib._DataReportOld.AsyncCount { [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        get; }
    }

    /// <summary>
    /// Error numbers the component can report. The values are not contiguous: four small codes come
    /// first, then a block from 8500 with gaps, such as no name for 8518, 8525, or 8527 to 8539.
    /// Casting a number with no name still gives a usable enum value, so (ErrorConstants)8518
    /// prints as 8518, and code that maps errors must handle unnamed values.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("1003A2CA-9B35-11D0-848D-00A0C90DC8A9")]
    public enum ErrorConstants
    {
        
        rptErrOutOfMemory = 7,
        
        rptErrSubscriptRange = 9,
        
        rptErrTypeMismatch = 13,
        
        rptErrInvalidPropertyValue = 380,
        
        /// <summary>
        /// From here each name maps to one fixed number in the 8500 range; these must stay
        /// unchanged to match what arrives from the component.
        /// </summary>
        rptErrDuplicateKey = 8500,
        
        rptErrKeyNotFound = 8501,
        
        rptErrUnknown = 8502,
        
        rptErrInvalidName = 8503,
        
        rptErrInvalidKey = 8504,
        
        rptErrUnexpected = 8505,
        
        rptErrExportFormatsEmpty = 8506,
        
        rptErrInvalidArg = 8507,
        
        rptErrGeneralFileIO = 8510,
        
        rptErrInvalidFileVersion = 8511,
        
        rptErrFileAlreadyExists = 8512,
        
        rptErrAccessDenied = 8513,
        
        rptErrPathNotFound = 8514,
        
        rptErrSharingViolation = 8515,
        
        rptErrInvalidTemplate = 8516,
        
        rptErrInvalidFileFilter = 8517,
        
        rptErrInvalidFilename = 8519,
        
        rptErrInvalidDateSource = 8520,
        
        rptErrChapterInit = 8521,
        
        rptErrInvalidRowset = 8522,
        
        rptErrInvalidColIndex = 8523,
        
        rptErrInvalidRowIndex = 8524,
        
        rptErrInvalidDataField = 8526,
        
        /// <summary>
        /// Three layout codes, 8540 to 8542, stand apart from the file and data codes before them.
        /// </summary>
        rptErrMarginsTooWide = 8540,
        
        rptErrMarginsTooTall = 8541,
        
        rptErrReportTooWide = 8542,
        
        /// <summary>
        /// Codes 8550 to 8558 run without gaps.
        /// </summary>
        rptErrTempFileName = 8550,
        
        rptErrBoundCtlNotAllowed = 8551,
        
        rptErrTempFileWrite = 8552,
        
        rptErrLineBreak = 8553,
        
        rptErrTempFileRead = 8554,
        
        rptErrPrinterInfo = 8555,
        
        rptErrCreatingFont = 8556,
        
        rptErrPrintInit = 8557,
        
        rptErrPrint = 8558,
        
        /// <summary>
        /// From 8570 onward, 8573 and 8575 have no name.
        /// </summary>
        rptErrSectDontMatchData = 8570,
        
        rptErrReportTooTall = 8571,
        
        rptErrCreatingWindow = 8572,
        
        rptErrObjectNotFoundInCollection = 8574,
        
        rptErrNotAllowedInReportGenerating = 8576,
        
        rptErrCannotGetRowsetsFromDataSource = 8577,
        
        rptErrDataTypeAndFunctionMismatch = 8578,
        
        rptErrReadOnlyAtRunTime = 8579,
    }
    
    /// <summary>
    /// Export format kinds 0 to 3: two plain-text and two HTML variants, with the Unicode ones at 2
    /// and 3.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("1003A2C7-9B35-11D0-848D-00A0C90DC8A9")]
    public enum ExportFormatTypeConstants
    {
        
        rptFmtHTML = 0,
        
        rptFmtText = 1,
        
        rptFmtUnicodeText = 2,
        
        rptFmtUnicodeHTML_UTF8 = 3,
    }
}
#pragma warning restore 1591
