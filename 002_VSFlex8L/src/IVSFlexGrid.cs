/*
 * Declares the managed view of a dual COM dispatch interface for a grid control, so that .NET code
 * can call the control's native members directly. No member has a body: the runtime forwards each
 * call to the COM object, and each DispId gives the dispatch identifier that late-bound callers
 * use. Property accessors appear as separate get_, set_ and let_ methods that share one DispId,
 * and indexed accessors take the index first and the new value last. VARIANT arguments surface as
 * object, strings as BSTR, and pictures and fonts as stdole interfaces.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using stdole;

namespace VSFlex8L
{
    [Guid("619E6B8D-81FA-42F8-A859-9B06EF8D81D1")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    [ComImport]
    public partial interface IVSFlexGrid
    {
        /// <summary>
        /// Negative DispIds fall in the range reserved for standard OLE members. FHidden only hides
        /// the method from object browsers; callers can still invoke it.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void About();
        /// <summary>
        /// The let_ prefix marks a by-value property put. The picture crosses as a COM interface
        /// pointer, so any object passed must implement IPictureDisp.
        /// </summary>
        [DispId(49)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        void let_CellPicture([MarshalAs(UnmanagedType.Interface)][In][ComAliasName("stdole.IPictureDisp")] IPictureDisp pVal);
        /// <summary>
        /// This is a by-value put of a picture interface, under another reserved standard DispId.
        /// </summary>
        [DispId(-522)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        void let_MouseIcon([MarshalAs(UnmanagedType.Interface)][In][ComAliasName("stdole.IPictureDisp")] IPictureDisp pVal);
        /// <summary>
        /// The font must implement IFontDisp. A System.Drawing.Font does not implement it and must
        /// be converted before it is passed.
        /// </summary>
        [DispId(-512)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        void let_Font([MarshalAs(UnmanagedType.Interface)][In][ComAliasName("stdole.IFontDisp")] IFontDisp pVal);
        /// <summary>
        /// This accessor and set_ColWidth share DispId 120, so a dispatch caller sees them as one
        /// indexed property. The column index comes first.
        /// </summary>
        [DispId(120)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        int get_ColWidth(int Col);
        /// <summary>
        /// The index comes first and the new value last, marked [In]. Swapping the two ints would
        /// pass the width as the column index.
        /// </summary>
        [DispId(120)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        void set_ColWidth(int Col, [In] int pVal);
        /// <summary>
        /// This is the getter for the indexed property shared with set_RowHeight under DispId 121.
        /// </summary>
        [DispId(121)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_RowHeight(int Row);
        /// <summary>
        /// The row index comes first and the value last, as with set_ColWidth.
        /// </summary>
        [DispId(121)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        void set_RowHeight(int Row, [In] int pVal);
        /// <summary>
        /// This is a bool-valued indexed getter sharing DispId 122 with set_MergeRow.
        /// </summary>
        [DispId(122)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool get_MergeRow(int Row);
        /// <summary>
        /// The bool value follows the row index.
        /// </summary>
        [DispId(122)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_MergeRow(int Row, [In] bool pVal);
        /// <summary>
        /// This is the column counterpart of get_MergeRow, under DispId 123.
        /// </summary>
        [DispId(123)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        bool get_MergeCol(int Col);
        /// <summary>
        /// The bool value follows the column index.
        /// </summary>
        [DispId(123)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_MergeCol(int Col, [In] bool pVal);
        /// <summary>
        /// The index parameter comes first and the value p1 second.
        /// </summary>
        [DispId(124)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        void set_RowPosition(int Row, [In] int p1);
        /// <summary>
        /// This has the same two-int shape as set_RowPosition, under DispId 125.
        /// </summary>
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [DispId(125)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ColPosition(int Col, [In] int p1);
        /// <summary>
        /// The return value is marshaled as a VARIANT (UnmanagedType.Struct on object), so it
        /// arrives as a boxed value of whatever variant type the control holds. An empty variant
        /// comes back as null.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [DispId(126)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_RowData(int Row);
        /// <summary>
        /// The object is converted to a VARIANT. null becomes an empty variant, and the type must
        /// be one that COM interop can place in a VARIANT.
        /// </summary>
        [DispId(126)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        void set_RowData(int Row, [In][MarshalAs(UnmanagedType.Struct)] object pVal);
        /// <summary>
        /// The column counterpart of get_RowData also returns a VARIANT-marshaled object.
        /// </summary>
        [DispId(127)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_ColData(int Col);
        /// <summary>
        /// The value is marshaled as a VARIANT after the column index.
        /// </summary>
        [DispId(127)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ColData(int Col, [In][MarshalAs(UnmanagedType.Struct)] object pVal);
        /// <summary>
        /// Row is an optional VARIANT. Omitting it sends a "parameter not found" variant, which the
        /// control can tell apart from passing null (an empty variant).
        /// </summary>
        [DispId(128)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AddItem([MarshalAs(UnmanagedType.BStr)] string Item, [Optional][MarshalAs(UnmanagedType.Struct)] object Row);
        /// <summary>
        /// The single argument is optional. Omitting it and passing null reach the control as
        /// different variants.
        /// </summary>
        [DispId(129)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveItem([Optional][MarshalAs(UnmanagedType.Struct)] object Row);
        /// <summary>
        /// Both indexes are plain ints that come before any value. The returned BSTR is copied into
        /// a managed string.
        /// </summary>
        [DispId(130)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TextMatrix(int Row, int Col);
        /// <summary>
        /// The BSTR value comes last, after row and column. A null string is marshaled as a null
        /// BSTR.
        /// </summary>
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [DispId(130)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TextMatrix(int Row, int Col, [In][MarshalAs(UnmanagedType.BStr)] string pVal);
        /// <summary>
        /// Both arguments are optional VARIANTs. C# callers may leave them out, and each one is
        /// then sent as a missing variant.
        /// </summary>
        [DispId(131)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clear([Optional][MarshalAs(UnmanagedType.Struct)] object Where, [Optional][MarshalAs(UnmanagedType.Struct)] object What);
        /// <summary>
        /// This takes no arguments and returns nothing. Any failure surfaces as a COMException from
        /// the returned HRESULT.
        /// </summary>
        [DispId(132)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void EditCell();
        /// <summary>
        /// This uses two int indexes and returns a double, under DispId 133.
        /// </summary>
        [DispId(133)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        double get_ValueMatrix(int Row, int Col);
        /// <summary>
        /// This getter shares DispId 134 with set_IsSubtotal.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(134)]
        [SpecialName]
        bool get_IsSubtotal(int Row);
        /// <summary>
        /// The bool value follows the row index.
        /// </summary>
        [DispId(134)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_IsSubtotal(int Row, [In] bool pVal);
        /// <summary>
        /// Function is a SubtotalSettings enum passed as its underlying integer. The nine VARIANTs
        /// after it are positional, and C# named arguments map to those positions. Any optional
        /// argument that is left out arrives as a missing variant.
        /// </summary>
        [DispId(135)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Subtotal(SubtotalSettings Function, [Optional][MarshalAs(UnmanagedType.Struct)] object GroupOn, [Optional][MarshalAs(UnmanagedType.Struct)] object TotalOn, [Optional][MarshalAs(UnmanagedType.Struct)] object Format, [Optional][MarshalAs(UnmanagedType.Struct)] object BackColor, [Optional][MarshalAs(UnmanagedType.Struct)] object ForeColor, [Optional][MarshalAs(UnmanagedType.Struct)] object FontBold, [Optional][MarshalAs(UnmanagedType.Struct)] object Caption, [Optional][MarshalAs(UnmanagedType.Struct)] object MatchFrom, [Optional][MarshalAs(UnmanagedType.Struct)] object TotalOnly);
        /// <summary>
        /// This is another standard reserved DispId. It takes no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-550)]
        void Refresh();
        /// <summary>
        /// Level is a 16-bit short, so an int variable needs an explicit cast. Values outside the
        /// short range cannot be passed.
        /// </summary>
        [DispId(137)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Outline(short Level);
        /// <summary>
        /// The AlignmentSettings enum is returned as its underlying integer and cast back by the
        /// runtime.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [DispId(138)]
        AlignmentSettings get_FixedAlignment(int Col);
        /// <summary>
        /// The enum value comes after the column index.
        /// </summary>
        [DispId(138)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        void set_FixedAlignment(int Col, [In] AlignmentSettings pVal);
        /// <summary>
        /// This indexed bool getter has its own DispId, 139.
        /// </summary>
        [DispId(139)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        bool get_RowIsVisible(int Row);
        /// <summary>
        /// This indexed bool getter uses DispId 140.
        /// </summary>
        [DispId(140)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        bool get_ColIsVisible(int Col);
        /// <summary>
        /// This returns an int for the given row index, under DispId 141.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(141)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        int get_RowPos(int Row);
        /// <summary>
        /// This returns an int for the given column index, under DispId 142.
        /// </summary>
        [DispId(142)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_ColPos(int Col);
        /// <summary>
        /// This getter shares DispId 143 with set_IsSelected.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [DispId(143)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        bool get_IsSelected(int Row);
        /// <summary>
        /// The bool value follows the row index.
        /// </summary>
        [DispId(143)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_IsSelected(int Row, [In] bool pVal);
        /// <summary>
        /// This uses a single int index and is hidden from browsers through FHidden. It still works
        /// for direct calls.
        /// </summary>
        [DispId(144)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TextArray(int Index);
        /// <summary>
        /// This is the put accessor for DispId 144. The BSTR value follows the index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [SpecialName]
        [DispId(144)]
        void set_TextArray(int Index, [In][MarshalAs(UnmanagedType.BStr)] string pVal);
        /// <summary>
        /// A CollapsedSettings value is returned for the row.
        /// </summary>
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(145)]
        CollapsedSettings get_IsCollapsed(int Row);
        /// <summary>
        /// The enum value comes after the row index.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(145)]
        void set_IsCollapsed(int Row, [In] CollapsedSettings pVal);
        /// <summary>
        /// Row and Col are required ints. RowSel and ColSel are optional VARIANTs that become
        /// missing variants when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(146)]
        void Select(int Row, int Col, [Optional][MarshalAs(UnmanagedType.Struct)] object RowSel, [Optional][MarshalAs(UnmanagedType.Struct)] object ColSel);
        /// <summary>
        /// Col1 is a required int. The other three are optional VARIANTs, so values passed for them
        /// are boxed.
        /// </summary>
        [DispId(147)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AutoSize(int Col1, [Optional][MarshalAs(UnmanagedType.Struct)] object Col2, [Optional][MarshalAs(UnmanagedType.Struct)] object Equal, [Optional][MarshalAs(UnmanagedType.Struct)] object ExtraSpace);
        /// <summary>
        /// Color is an OLE_COLOR carried as uint. A System.Drawing.Color converted with
        /// ColorTranslator.ToOle yields an int that needs a cast. The six edge arguments are 16-bit
        /// shorts.
        /// </summary>
        [DispId(149)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void CellBorder([ComAliasName("stdole.OLE_COLOR")] uint Color, short Left, short Top, short Right, short Bottom, short Vertical, short Horizontal);
        /// <summary>
        /// This takes no arguments and returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(150)]
        void OLEDrag();
        /// <summary>
        /// FileName is a BSTR, SaveWhat is an enum passed as an integer, and Options is an optional
        /// VARIANT.
        /// </summary>
        [DispId(151)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SaveGrid([MarshalAs(UnmanagedType.BStr)] string FileName, SaveLoadSettings SaveWhat, [Optional][MarshalAs(UnmanagedType.Struct)] object Options);
        /// <summary>
        /// This has the same shape as SaveGrid and shares its SaveLoadSettings enum for LoadWhat.
        /// </summary>
        [DispId(152)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LoadGrid([MarshalAs(UnmanagedType.BStr)] string FileName, SaveLoadSettings LoadWhat, [Optional][MarshalAs(UnmanagedType.Struct)] object Options);
        /// <summary>
        /// Both names are required BSTRs, followed by an ArchiveSettings action code.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(153)]
        void Archive([MarshalAs(UnmanagedType.BStr)] string ArcFileName, [MarshalAs(UnmanagedType.BStr)] string FileName, ArchiveSettings Action);
        /// <summary>
        /// The result is a VARIANT, so its boxed type depends on what the control returns for
        /// InfoType. Index is optional.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(154)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_ArchiveInfo([MarshalAs(UnmanagedType.BStr)] string ArcFileName, ArchiveInfoSettings InfoType, [Optional][MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// A SortSettings value is returned for the column index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [DispId(155)]
        SortSettings get_ColSort(int Col);
        /// <summary>
        /// The SortSettings value comes after the column index.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [DispId(155)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ColSort(int Col, [In] SortSettings pVal);
        /// <summary>
        /// This returns a BSTR copied into a managed string.
        /// </summary>
        [DispId(156)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ColFormat(int Col);
        /// <summary>
        /// The BSTR value comes after the column index.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [DispId(156)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ColFormat(int Col, [In][MarshalAs(UnmanagedType.BStr)] string pVal);
        /// <summary>
        /// A DataTypeSettings value is returned for the column.
        /// </summary>
        [DispId(157)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DataTypeSettings get_ColDataType(int Col);
        /// <summary>
        /// The enum value comes after the column index.
        /// </summary>
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(157)]
        void set_ColDataType(int Col, [In] DataTypeSettings pVal);
        /// <summary>
        /// Setting is required. Row1, Col1, Row2 and Col2 are optional VARIANTs, so any bound the
        /// caller leaves out reaches the control as a missing variant.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(158)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Cell(CellPropertySettings Setting, [Optional][MarshalAs(UnmanagedType.Struct)] object Row1, [Optional][MarshalAs(UnmanagedType.Struct)] object Col1, [Optional][MarshalAs(UnmanagedType.Struct)] object Row2, [Optional][MarshalAs(UnmanagedType.Struct)] object Col2);
        /// <summary>
        /// get_, let_ and set_ share DispId 158. This let_ form is the by-value put. The value pVal
        /// comes last, after the four optional bounds, so C# callers skipping bounds should name
        /// pVal or pass Type.Missing for each skipped bound.
        /// </summary>
        [DispId(158)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void let_Cell(CellPropertySettings Setting, [Optional][MarshalAs(UnmanagedType.Struct)] object Row1, [Optional][MarshalAs(UnmanagedType.Struct)] object Col1, [Optional][MarshalAs(UnmanagedType.Struct)] object Row2, [Optional][MarshalAs(UnmanagedType.Struct)] object Col2, [In][MarshalAs(UnmanagedType.Struct)] object pVal);
        /// <summary>
        /// This has the same parameter list as let_Cell, but it is the by-reference put accessor
        /// for DispId 158.
        /// </summary>
        [DispId(158)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_Cell(CellPropertySettings Setting, [Optional][MarshalAs(UnmanagedType.Struct)] object Row1, [Optional][MarshalAs(UnmanagedType.Struct)] object Col1, [Optional][MarshalAs(UnmanagedType.Struct)] object Row2, [Optional][MarshalAs(UnmanagedType.Struct)] object Col2, [In][MarshalAs(UnmanagedType.Struct)] object pVal);
        /// <summary>
        /// A RowStatusSettings value is returned for the row.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [DispId(159)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        RowStatusSettings get_RowStatus(int Row);
        /// <summary>
        /// The enum value comes after the row index.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [DispId(159)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_RowStatus(int Row, [In] RowStatusSettings pVal);
        /// <summary>
        /// Item is the only required argument and is sent as a VARIANT. The four optional arguments
        /// after it are positional VARIANTs, and the result is an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [DispId(160)]
        int get_FindRow([MarshalAs(UnmanagedType.Struct)] object Item, [Optional][MarshalAs(UnmanagedType.Struct)] object Row, [Optional][MarshalAs(UnmanagedType.Struct)] object Col, [Optional][MarshalAs(UnmanagedType.Struct)] object CaseSensitive, [Optional][MarshalAs(UnmanagedType.Struct)] object FullMatch);
        /// <summary>
        /// Index is optional, and the BSTR result is copied into a managed string.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(161)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ComboItem([Optional][MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// This has the same shape as get_ComboItem, under DispId 162.
        /// </summary>
        [SpecialName]
        [DispId(162)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ComboData([Optional][MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// Every argument is an optional VARIANT. A managed array passed as VariantArray is wrapped
        /// in a SAFEARRAY inside the variant, and a multi-dimensional array keeps its rank.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(163)]
        void BindToArray([Optional][MarshalAs(UnmanagedType.Struct)] object VariantArray, [Optional][MarshalAs(UnmanagedType.Struct)] object RowDim, [Optional][MarshalAs(UnmanagedType.Struct)] object ColDim, [Optional][MarshalAs(UnmanagedType.Struct)] object PageDim, [Optional][MarshalAs(UnmanagedType.Struct)] object CurrentPage);
        /// <summary>
        /// This returns a BSTR for the column index.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [DispId(164)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ColEditMask(int Col);
        /// <summary>
        /// The BSTR value comes after the column index.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(164)]
        void set_ColEditMask(int Col, [In][MarshalAs(UnmanagedType.BStr)] string pVal);
        /// <summary>
        /// This returns a BSTR for the column index, under DispId 165.
        /// </summary>
        [DispId(165)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ColComboList(int Col);
        /// <summary>
        /// The BSTR value comes after the column index.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [DispId(165)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ColComboList(int Col, [In][MarshalAs(UnmanagedType.BStr)] string pVal);
        /// <summary>
        /// This returns a 16-bit short for the row.
        /// </summary>
        [DispId(166)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        short get_RowOutlineLevel(int Row);
        /// <summary>
        /// The value is a short, so an int source needs a cast.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(166)]
        [SpecialName]
        void set_RowOutlineLevel(int Row, [In] short pVal);
        /// <summary>
        /// This takes an int Index and returns an int.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [DispId(168)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_SelectedRow(int Index);
        /// <summary>
        /// This getter shares DispId 171 with set_RowHidden.
        /// </summary>
        [DispId(171)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool get_RowHidden(int Row);
        /// <summary>
        /// The bool value follows the row index.
        /// </summary>
        [DispId(171)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_RowHidden(int Row, [In] bool pVal);
        /// <summary>
        /// This getter shares DispId 172 with set_ColHidden.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(172)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        bool get_ColHidden(int Col);
        /// <summary>
        /// The bool value follows the column index.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [DispId(172)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ColHidden(int Col, [In] bool pVal);
        /// <summary>
        /// R1, C1, R2 and C2 are ref ints marshaled in and out, so the control writes its results
        /// back into the caller's variables. C# requires them to be assigned before the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(175)]
        void GetMergedRange(int Row, int Col, ref int R1, ref int C1, ref int R2, ref int C2);
        /// <summary>
        /// This is a by-value put of a picture interface.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(177)]
        void let_CellButtonPicture([MarshalAs(UnmanagedType.Interface)][In][ComAliasName("stdole.IPictureDisp")] IPictureDisp pVal);
        /// <summary>
        /// This has the same five optional VARIANT parameters as BindToArray, under DispId 179.
        /// </summary>
        [DispId(179)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LoadArray([Optional][MarshalAs(UnmanagedType.Struct)] object VariantArray, [Optional][MarshalAs(UnmanagedType.Struct)] object RowDim, [Optional][MarshalAs(UnmanagedType.Struct)] object ColDim, [Optional][MarshalAs(UnmanagedType.Struct)] object PageDim, [Optional][MarshalAs(UnmanagedType.Struct)] object CurrentPage);
        /// <summary>
        /// All four ref ints are marshaled in and out and are overwritten by the callee. Callers
        /// initialize them and read them after the call.
        /// </summary>
        [DispId(181)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetSelection(ref int Row1, ref int Col1, ref int Row2, ref int Col2);
        /// <summary>
        /// Every argument is an optional VARIANT marked [In], so values go to the control only and
        /// are not copied back.
        /// </summary>
        [DispId(183)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PrintGrid([In][Optional][MarshalAs(UnmanagedType.Struct)] object DocName, [In][Optional][MarshalAs(UnmanagedType.Struct)] object ShowDialog, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Orientation, [In][Optional][MarshalAs(UnmanagedType.Struct)] object MarginLR, [In][Optional][MarshalAs(UnmanagedType.Struct)] object MarginTB);
        /// <summary>
        /// The value is carried as an int for the column index.
        /// </summary>
        [DispId(184)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        int get_ColImageList(int Col);
        /// <summary>
        /// The int value comes after the column index.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [DispId(184)]
        void set_ColImageList(int Col, [In] int pVal);
        /// <summary>
        /// This returns a BSTR for the column index, under DispId 185.
        /// </summary>
        [DispId(185)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ColKey(int Col);
        /// <summary>
        /// The BSTR value comes after the column index.
        /// </summary>
        [DispId(185)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        void set_ColKey(int Col, [In][MarshalAs(UnmanagedType.BStr)] string pVal);
        /// <summary>
        /// This takes a BSTR Key and returns an int.
        /// </summary>
        [DispId(186)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_ColIndex([MarshalAs(UnmanagedType.BStr)] string Key);
        /// <summary>
        /// Both arguments are [In] only. Which is a NodeTypeSettings enum passed as its integer.
        /// </summary>
        [DispId(194)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetNodeRow([In] int Row, [In] NodeTypeSettings Which);
        /// <summary>
        /// rs is marshaled as an IDispatch pointer, so the object passed must expose IDispatch.
        /// FieldList is required, and the two VARIANTs after it are optional.
        /// </summary>
        [DispId(195)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string BuildComboList([MarshalAs(UnmanagedType.IDispatch)] object rs, [MarshalAs(UnmanagedType.BStr)] string FieldList, [Optional][MarshalAs(UnmanagedType.Struct)] object KeyField, [Optional][MarshalAs(UnmanagedType.Struct)] object BackColor);
        /// <summary>
        /// This is a by-value put of a picture interface, under DispId 196.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(196)]
        void let_NodeOpenPicture([MarshalAs(UnmanagedType.Interface)][In][ComAliasName("stdole.IPictureDisp")] IPictureDisp pVal);
        /// <summary>
        /// This is a by-value put of a picture interface, under DispId 197.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(197)]
        void let_NodeClosedPicture([MarshalAs(UnmanagedType.Interface)][In][ComAliasName("stdole.IPictureDisp")] IPictureDisp pVal);
        /// <summary>
        /// Both indexes are required ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(198)]
        void ShowCell(int Row, int Col);
        /// <summary>
        /// This is a by-value put of a picture interface, under DispId 201.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        void let_WallPaper([MarshalAs(UnmanagedType.Interface)][In][ComAliasName("stdole.IPictureDisp")] IPictureDisp pVal);
        /// <summary>
        /// All five arguments are required: a SubtotalSettings enum followed by four ints. The
        /// result is a double.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        double get_Aggregate(SubtotalSettings Aggregate, int Row1, int Col1, int Row2, int Col2);
        /// <summary>
        /// This takes an int and returns an int.
        /// </summary>
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int DragRow(int Row);
        /// <summary>
        /// This returns an int for the column index.
        /// </summary>
        [SpecialName]
        [DispId(207)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_ColIndent(int Col);
        /// <summary>
        /// The int value comes after the column index.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
        [DispId(207)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_ColIndent(int Col, [In] int pVal);
        /// <summary>
        /// This has the same shape as LoadGrid, with a BSTR first, then the SaveLoadSettings enum,
        /// then an optional VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(210)]
        void LoadGridURL([MarshalAs(UnmanagedType.BStr)] string URL, SaveLoadSettings LoadWhat, [Optional][MarshalAs(UnmanagedType.Struct)] object Options);
        /// <summary>
        /// Cancel is a required [In] bool.
        /// </summary>
        [DispId(211)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void FinishEditing([In] bool Cancel);
    }
}
