/*
 * Declares the grid's properties as members of IVSFlexGrid. When the wrapper creates the grid by
 * ProgId, its ByName proxy forwards each call by method name. A property read or write therefore
 * arrives as its accessor, such as get_BackColor or set_Rows, and is invoked as a public method of
 * that name on the created object.
 */
namespace VSFlex8L
{
    /// <summary>
    /// The grid's properties and members that the ActiveX wrapper reads and writes. Their dispatch ids are not
    /// in the code, so none is given; colours cross as OLE colours and pictures and fonts as their
    /// stdole interfaces.
    /// </summary>
    public partial interface IVSFlexGrid
    {
        bool AllowBigSelection { get; set; }
        VSFlex8L.AllowUserResizeSettings AllowUserResizing { get; set; }
        uint BackColor { get; set; }
        uint BackColorBkg { get; set; }
        uint BackColorFixed { get; set; }
        uint BackColorSel { get; set; }
        VSFlex8L.AlignmentSettings CellAlignment { get; set; }
        uint CellBackColor { get; set; }
        bool CellFontBold { get; set; }
        bool CellFontItalic { get; set; }
        string CellFontName { get; set; }
        float CellFontSize { get; set; }
        bool CellFontStrikethru { get; set; }
        bool CellFontUnderline { get; set; }
        float CellFontWidth { get; set; }
        uint CellForeColor { get; set; }
        /// <summary>
        /// CellHeight, CellLeft, CellTop and CellWidth are get-only, so the interface has only
        /// their get_ accessors.
        /// </summary>
        int CellHeight { get; }
        int CellLeft { get; }
        stdole.IPictureDisp CellPicture { get; set; }
        VSFlex8L.PictureAlignmentSettings CellPictureAlignment { get; set; }
        VSFlex8L.TextStyleSettings CellTextStyle { get; set; }
        int CellTop { get; }
        int CellWidth { get; }
        string Clip { get; set; }
        int Col { get; set; }
        int ColSel { get; set; }
        int Cols { get; set; }
        VSFlex8L.EditableSettings Editable { get; set; }
        VSFlex8L.FillStyleSettings FillStyle { get; set; }
        int FixedCols { get; set; }
        int FixedRows { get; set; }
        VSFlex8L.FocusRectSettings FocusRect { get; set; }
        bool FontBold { get; set; }
        bool FontItalic { get; set; }
        string FontName { get; set; }
        float FontSize { get; set; }
        bool FontStrikethru { get; set; }
        bool FontUnderline { get; set; }
        float FontWidth { get; set; }
        uint ForeColor { get; set; }
        uint ForeColorFixed { get; set; }
        uint ForeColorSel { get; set; }
        string FormatString { get; set; }
        uint GridColor { get; set; }
        uint GridColorFixed { get; set; }
        VSFlex8L.GridStyleSettings GridLines { get; set; }
        VSFlex8L.GridStyleSettings GridLinesFixed { get; set; }
        VSFlex8L.ShowSelSettings HighLight { get; set; }
        int LeftCol { get; set; }
        VSFlex8L.MergeSettings MergeCells { get; set; }
        int MouseCol { get; }
        stdole.IPictureDisp MouseIcon { get; set; }
        VSFlex8L.MousePointerSettings MousePointer { get; set; }
        int MouseRow { get; }
        /// <summary>
        /// Picture has no setter, unlike CellPicture and MouseIcon.
        /// </summary>
        stdole.IPictureDisp Picture { get; }
        VSFlex8L.PictureTypeSettings PictureType { get; set; }
        VSFlex8L.RedrawSettings Redraw { get; set; }
        int Row { get; set; }
        int RowHeightMin { get; set; }
        int RowSel { get; set; }
        int Rows { get; set; }
        VSFlex8L.ScrollBarsSettings ScrollBars { get; set; }
        bool ScrollTrack { get; set; }
        VSFlex8L.SelModeSettings SelectionMode { get; set; }
        /// <summary>
        /// Sort is set-only: code can assign it through this interface but cannot read it.
        /// </summary>
        VSFlex8L.SortSettings Sort { set; }
        string Text { get; set; }
        VSFlex8L.TextStyleSettings TextStyle { get; set; }
        VSFlex8L.TextStyleSettings TextStyleFixed { get; set; }
        int TopRow { get; set; }
        short Version { get; set; }
        bool VirtualData { get; set; }
        bool WordWrap { get; set; }
        /// <summary>
        /// ColAlignment takes a column, which C# cannot declare as a named indexed property, so it
        /// is a get_ and set_ method pair. Through ByName these arrive under the same names as any
        /// accessor, with the column first and, for the setter, the value second.
        /// </summary>
        AlignmentSettings get_ColAlignment(int Col);
        void set_ColAlignment(int Col, AlignmentSettings pVal);
    }
}
