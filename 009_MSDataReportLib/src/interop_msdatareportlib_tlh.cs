/*
 * Gives C# code typed access to a COM report library: one creatable class for the export-format
 * collection, interfaces for the report object, its sections and its error object, and the enums
 * and string constants used as arguments. None of the members has a managed body. Each extern
 * member is routed by the runtime to the underlying COM object, found through the Guid on the
 * type, and late-bound callers reach it through the DispId on the member. The collections expose a
 * DispId -4 enumerator, so foreach works over them. A failing call surfaces as a COMException
 * unless the member is marked PreserveSig.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
namespace MSDataReportLib
{
    /// <summary>
    /// Because of ComImport, new ExportFormatsClass() creates the COM object through the CLSID in
    /// the Guid attribute. ClassInterfaceType.None adds no class interface of its own, so every
    /// call goes through the implemented interfaces. TypeLibType(2) is the can-create flag.
    /// </summary>
    [TypeLibType(2)]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("21D93913-CB0F-11D0-84AC-00A0C90DC8A9")]
    [ComImport()]
    public class ExportFormatsClass : IExportFormats, ExportFormats, IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard COM enumerator id. The custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator, so foreach works over the collection. TypeLibFunc(64)
        /// hides the member from type browsers.
        /// </summary>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [TypeLibFunc(64)]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// The strings cross as BSTRs and Template crosses as a VARIANT. If Template is left out,
        /// C# passes Type.Missing, which reaches COM as an absent optional argument. The result is
        /// the interface of the new entry.
        /// </summary>
        [DispId(31)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ExportFormat Add([In, MarshalAs(UnmanagedType.BStr)] string Key, [In] ExportFormatTypeConstants FormatType, [In, MarshalAs(UnmanagedType.BStr)] string FileFormatString, [In, MarshalAs(UnmanagedType.BStr)] string FileFilter, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Template);
        /// <summary>
        /// Key is a VARIANT, so the caller can pass either an int or a string. The COM side decides
        /// how it is matched.
        /// </summary>
        [DispId(35)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object Key);
        [DispId(38)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Clear();
        /// <summary>
        /// Takes a ready-made ExportFormat interface pointer, while Add builds a new entry from
        /// separate parts.
        /// </summary>
        [DispId(44)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Insert([In, MarshalAs(UnmanagedType.Interface)] ExportFormat Format);
    }
    /// <summary>
    /// The class is abstract, so it only holds constants and is never created. Const values are
    /// copied into each calling assembly at compile time, so changing one here means rebuilding
    /// every caller.
    /// </summary>
    [Guid("4956CD41-CB02-11D0-84AC-00A0C90DC8A9")]
    public abstract class ExportKeyConstants
    {
        [MarshalAs(UnmanagedType.LPStr)]
        public const string rptKeyHTML = "key_def_HTML";
        [MarshalAs(UnmanagedType.LPStr)]
        public const string rptKeyUnicodeHTML_UTF8 = "key_def_UnicodeHTML_UTF8";
        [MarshalAs(UnmanagedType.LPStr)]
        public const string rptKeyText = "key_def_Text";
        [MarshalAs(UnmanagedType.LPStr)]
        public const string rptKeyUnicodeText = "key_def_UnicodeText";
    }
    /// <summary>
    /// Both markers are HTML comments, so a marker left unreplaced in the output does not show in a
    /// rendered page.
    /// </summary>
    [Guid("4956CD40-CB02-11D0-84AC-00A0C90DC8A9")]
    public abstract class ExportTagConstants
    {
        [MarshalAs(UnmanagedType.LPStr)]
        public const string rptTagTitle = "<!--MSDBRPT_Template_Title-->";
        [MarshalAs(UnmanagedType.LPStr)]
        public const string rptTagBody = "<!--MSDBRPT_Template_Body-->";
    }
    /// <summary>
    /// Only the first member is given a value. The rest count up from it, so rptFuncSum is 0 and
    /// rptFuncSERR is 7. It is the integer that crosses to COM, so inserting or reordering a member
    /// changes the meaning of every later value.
    /// </summary>
    [Guid("9B1AA5F0-2B8A-11D1-8DA9-00A0C90FFFC2")]
    public enum FunctionTypeConstants
    {
        rptFuncSum = 0,
        rptFuncAve,
        rptFuncMin,
        rptFuncMax,
        rptFuncRCnt,
        rptFuncVCnt,
        rptFuncSDEV,
        rptFuncSERR
    }
    /// <summary>
    /// TypeLibType(4288) combines the dual, nonextensible and dispatchable flags. Declaration order
    /// fixes the vtable slots, so members must not be reordered. The new modifier on GetEnumerator
    /// hides IEnumerable's version with this COM-marshaled one.
    /// </summary>
    [Guid("21D93912-CB0F-11D0-84AC-00A0C90DC8A9")]
    [TypeLibType(4288)]
    [ComImport()]
    public interface IExportFormats : IEnumerable
    {
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [TypeLibFunc(64)]
        new IEnumerator GetEnumerator();
        [DispId(31)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ExportFormat Add([In, MarshalAs(UnmanagedType.BStr)] string Key, [In] ExportFormatTypeConstants FormatType, [In, MarshalAs(UnmanagedType.BStr)] string FileFormatString, [In, MarshalAs(UnmanagedType.BStr)] string FileFilter, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Template);
        [DispId(35)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)] object Key);
        [DispId(38)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clear();
        [DispId(44)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Insert([In, MarshalAs(UnmanagedType.Interface)] ExportFormat Format);
    }
    /// <summary>
    /// Two values: rptSlantNWSE is 0 and rptSlantNESW is 1.
    /// </summary>
    [Guid("1003A2C4-9B35-11D0-848D-00A0C90DC8A9")]
    public enum LineSlantConstants
    {
        rptSlantNWSE,
        rptSlantNESW
    }
    /// <summary>
    /// rptOrientDefault is 0, portrait is 1 and landscape is 2.
    /// </summary>
    [Guid("20A02E4E-8E90-4711-99CD-FA7F26329350")]
    public enum OrientationConstants
    {
        rptOrientDefault,
        rptOrientPortrait,
        rptOrientLandscape
    }
    /// <summary>
    /// Values run from 0 to 3. The value 3 equals Before (1) OR After (2), but the enum has no
    /// Flags attribute, so it is treated as its own value.
    /// </summary>
    [Guid("1003A2C8-9B35-11D0-848D-00A0C90DC8A9")]
    public enum PageBreakConstants
    {
        rptPageBreakNone,
        rptPageBreakBefore,
        rptPageBreakAfter,
        rptPageBreakBeforeAndAfter
    }
    /// <summary>
    /// rptRangeAllPages is 0. It is the default Range in PrintReport and ExportReport.
    /// </summary>
    [Guid("1003A2C9-9B35-11D0-848D-00A0C90DC8A9")]
    public enum PageRangeConstants
    {
        rptRangeAllPages,
        rptRangeFromTo
    }
    /// <summary>
    /// The eight edge positions run clockwise, from rptPATopLeft at 0 to rptPALeft at 7, and
    /// rptPACenter is 8.
    /// </summary>
    [Guid("1003A2C6-9B35-11D0-848D-00A0C90DC8A9")]
    public enum PictureAlignmentConstants
    {
        rptPATopLeft,
        rptPATop,
        rptPATopRight,
        rptPARight,
        rptPABottomRight,
        rptPABottom,
        rptPABottomLeft,
        rptPALeft,
        rptPACenter
    }
    /// <summary>
    /// DefaultMember points to Description, whose DispId 0 is the COM value id. Late-bound code
    /// that reads the object without naming a member therefore gets Description. All five
    /// properties are read-only.
    /// </summary>
    [TypeLibType(4288)]
    [Guid("EB2AB020-D922-11D0-8D95-00A0C90FFFC2")]
    [ComImport()]
    [DefaultMember("Description")]
    public interface RptError
    {
        [DispId(0)]
        string Description
        {
            [DispId(0)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        [DispId(1)]
        int ErrorNumber
        {
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        [DispId(2)]
        string HelpFile
        {
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        [DispId(3)]
        int HelpContext
        {
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        [DispId(4)]
        string Source
        {
            [DispId(4)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
    }
    /// <summary>
    /// Sections is read through a default indexer (DispId 0) and a Count. Index is a VARIANT, so an
    /// integer position or a string can be passed, and the COM side resolves which section it
    /// means.
    /// </summary>
    [TypeLibType(4288)]
    [Guid("4A030280-02AF-11D1-8D9D-00A0C90FFFC2")]
    [ComImport()]
    public interface Sections : IEnumerable
    {
        [DispId(0)]
        Section this[[In, MarshalAs(UnmanagedType.Struct)] object Index]
        {
            [DispId(0)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(1)]
        int Count
        {
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [TypeLibFunc(64)]
        new IEnumerator GetEnumerator();
    }
    /// <summary>
    /// Values run from rptShpRectangle at 0 to rptShpRoundedSquare at 5.
    /// </summary>
    [Guid("1003A2C2-9B35-11D0-848D-00A0C90DC8A9")]
    public enum ShapeConstants
    {
        rptShpRectangle,
        rptShpSquare,
        rptShpOval,
        rptShpCircle,
        rptShpRoundedRectangle,
        rptShpRoundedSquare
    }
    /// <summary>
    /// Clip is 0, stretch is 1 and zoom is 2.
    /// </summary>
    [Guid("1003A2C5-9B35-11D0-848D-00A0C90DC8A9")]
    public enum SizeModeConstants
    {
        rptSizeClip,
        rptSizeStretch,
        rptSizeZoom
    }
    /// <summary>
    /// TypeLibType(4304) is 4288 plus the hidden flag (16). The members marked new hide the ones
    /// inherited from _DataReportOld, so calls through a _DataReport reference bind to these
    /// declarations. They keep the same DispIds, so late-bound calls reach the same methods.
    /// </summary>
    [TypeLibType(4304)]
    [Guid("80793196-F254-4F97-91CD-91569367633F")]
    [ComImport()]
    public interface _DataReport : _DataReportOld
    {
        /// <summary>
        /// DispId -552 is the standard about-box id. PreserveSig on a void method means a failure
        /// HRESULT is dropped instead of thrown.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [TypeLibFunc(64)]
        new void AboutBox();
        /// <summary>
        /// ShowDialog defaults to false and Range to all pages. PageFrom and PageTo are VARIANTs
        /// that go as Type.Missing when left out. The int result comes straight from the COM call.
        /// </summary>
        [DispId(26)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new int PrintReport([Optional, In, DefaultParameterValue(false)] bool ShowDialog, [Optional, In, DefaultParameterValue(PageRangeConstants.rptRangeAllPages)] PageRangeConstants Range, [Optional, In, MarshalAs(UnmanagedType.Struct)] object PageFrom, [Optional, In, MarshalAs(UnmanagedType.Struct)] object PageTo);
        /// <summary>
        /// FormatIndexOrKey is a VARIANT, so either an int or a string can be passed. Overwrite
        /// defaults to true and ShowDialog to false, so a call that gives only a format and a file
        /// name uses those settings.
        /// </summary>
        [DispId(28)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new int ExportReport([Optional, In, MarshalAs(UnmanagedType.Struct)] object FormatIndexOrKey, [Optional, In, MarshalAs(UnmanagedType.Struct)] object FileName, [Optional, In, DefaultParameterValue(true)] bool Overwrite, [Optional, In, DefaultParameterValue(false)] bool ShowDialog, [Optional, In, DefaultParameterValue(PageRangeConstants.rptRangeAllPages)] PageRangeConstants Range, [Optional, In, MarshalAs(UnmanagedType.Struct)] object PageFrom, [Optional, In, MarshalAs(UnmanagedType.Struct)] object PageTo);
        [DispId(40)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void Refresh();
    }
    /// <summary>
    /// Declaration order fixes the vtable slots of this dual interface, so inserting or reordering
    /// members would send calls to the wrong methods.
    /// </summary>
    [TypeLibType(4304)]
    [Guid("78E93844-85FD-11D0-8487-00A0C90DC8A9")]
    [ComImport()]
    public interface _DataReportOld
    {
        /// <summary>
        /// DispId -512 is the standard font property id. The font crosses as an stdole IFontDisp
        /// interface pointer.
        /// </summary>
        [DispId(-512)]
        [ComAliasName("stdole.IFontDisp")]
        stdole.IFontDisp Font
        {
            [DispId(-512)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [return: ComAliasName("stdole.IFontDisp")]
            get;
            [DispId(-512)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            [param: ComAliasName("stdole.IFontDisp")]
            set;
        }
        /// <summary>
        /// Both get and set pass a data-source interface pointer of the msdatasrc type.
        /// </summary>
        [DispId(7)]
        msdatasrc.DataSource DataSource
        {
            [DispId(7)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [DispId(7)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }
        /// <summary>
        /// ComAliasName only records the type-library alias; the value still crosses as a BSTR.
        /// TypeLibFunc(4) marks the property bindable.
        /// </summary>
        [DispId(24)]
        [ComAliasName("msdatasrc.DataMember")]
        string DataMember
        {
            [TypeLibFunc(4)]
            [DispId(24)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [return: ComAliasName("msdatasrc.DataMember")]
            get;
            [TypeLibFunc(4)]
            [DispId(24)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            [param: ComAliasName("msdatasrc.DataMember")]
            set;
        }
        [DispId(8)]
        int GridX
        {
            [DispId(8)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(8)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }
        [DispId(9)]
        int GridY
        {
            [DispId(9)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(9)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }
        /// <summary>
        /// The margin and size properties pass raw 32-bit ints with no managed range check. Valid
        /// values are whatever the COM side accepts.
        /// </summary>
        [DispId(10)]
        int LeftMargin
        {
            [DispId(10)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }
        [DispId(11)]
        int TopMargin
        {
            [DispId(11)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(11)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }
        [DispId(12)]
        int RightMargin
        {
            [DispId(12)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(12)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }
        [DispId(13)]
        int BottomMargin
        {
            [DispId(13)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(13)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }
        [DispId(21)]
        int ReportWidth
        {
            [DispId(21)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(21)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }
        [DispId(29)]
        string Title
        {
            [DispId(29)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(29)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// Returns the collection interface that ExportFormatsClass implements. The setter takes an
        /// interface pointer of the same type.
        /// </summary>
        [DispId(32)]
        ExportFormats ExportFormats
        {
            [DispId(32)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [DispId(32)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [TypeLibFunc(64)]
        void AboutBox();
        [DispId(26)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int PrintReport([Optional, In, DefaultParameterValue(false)] bool ShowDialog, [Optional, In, DefaultParameterValue(PageRangeConstants.rptRangeAllPages)] PageRangeConstants Range, [Optional, In, MarshalAs(UnmanagedType.Struct)] object PageFrom, [Optional, In, MarshalAs(UnmanagedType.Struct)] object PageTo);
        [DispId(28)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int ExportReport([Optional, In, MarshalAs(UnmanagedType.Struct)] object FormatIndexOrKey, [Optional, In, MarshalAs(UnmanagedType.Struct)] object FileName, [Optional, In, DefaultParameterValue(true)] bool Overwrite, [Optional, In, DefaultParameterValue(false)] bool ShowDialog, [Optional, In, DefaultParameterValue(PageRangeConstants.rptRangeAllPages)] PageRangeConstants Range, [Optional, In, MarshalAs(UnmanagedType.Struct)] object PageFrom, [Optional, In, MarshalAs(UnmanagedType.Struct)] object PageTo);
        /// <summary>
        /// Takes no arguments. A failure HRESULT is thrown as a COMException.
        /// </summary>
        [DispId(40)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Refresh();
        /// <summary>
        /// Read-only. It returns the section collection declared above.
        /// </summary>
        [DispId(41)]
        Sections Sections
        {
            [DispId(41)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// Read-only. TypeLibFunc(1024) marks it nonbrowsable.
        /// </summary>
        [DispId(46)]
        int AsyncCount
        {
            [DispId(46)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc(1024)]
            get;
        }
    }
}
