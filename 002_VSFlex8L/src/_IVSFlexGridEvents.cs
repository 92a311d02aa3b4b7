/*
 * Declares the dispatch-only event interface of a COM grid control, so managed code can sink the
 * grid's events. A sink object implementing it is advised on the control's connection point. Each
 * event then arrives as an IDispatch::Invoke call that is matched to a member by its DispId.
 * Parameters passed by ref return the sink's assignments to the firing control, which is how
 * Cancel flags, edited key codes and drag effects travel back.
 */
namespace VSFlex8L {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    
    
    /// <summary>
    /// ComImport with InterfaceIsIDispatch means calls go through Invoke rather than a vtable. The
    /// Guid is the IID the sink is queried for when it is advised, so changing it stops the sink
    /// from connecting. FHidden only hides the type from type-library browsers.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [Guid("1E71951E-8C5E-4853-9F55-0A5C24DA7975")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _IVSFlexGridEvents {
        
        /// <summary>
        /// DispIds -600 to -607 are the standard OLE stock event ids for click, double-click, key
        /// and mouse events; renumbering them would stop the control's stock events from reaching
        /// these members.
        /// </summary>
        [DispId(-600)]
        void Click();

        [DispId(-601)]
        void DblClick();

        /// <summary>
        /// KeyCode is by ref so the handler can replace or clear the key it reports back, while
        /// Shift is a read-only modifier mask.
        /// </summary>
        [DispId(-602)]
        void KeyDown(ref short KeyCode, short Shift);

        [DispId(-603)]
        void KeyPress(ref short KeyAscii);

        [DispId(-604)]
        void KeyUp(ref short KeyCode, short Shift);

        [DispId(-605)]
        void MouseDown(short Button, short Shift, float X, float Y);

        [DispId(-606)]
        void MouseMove(short Button, short Shift, float X, float Y);

        [DispId(-607)]
        void MouseUp(short Button, short Shift, float X, float Y);

        [DispId(1)]
        void SelChange();

        [DispId(2)]
        void RowColChange();

        [DispId(3)]
        void EnterCell();

        [DispId(4)]
        void LeaveCell();

        /// <summary>
        /// Setting Cancel to true in the handler is returned to the control through the ref
        /// parameter; the same pattern repeats on every Before event and on StartEdit and
        /// ValidateEdit.
        /// </summary>
        [DispId(5)]
        void BeforeMouseDown(short Button, short Shift, float X, float Y, ref bool Cancel);

        /// <summary>
        /// Before events carry both the old and proposed row/column so a handler can decide on
        /// Cancel; the matching After event reports the same pair without Cancel.
        /// </summary>
        [DispId(6)]
        void BeforeRowColChange(int OldRow, int OldCol, int NewRow, int NewCol, ref bool Cancel);

        [DispId(7)]
        void AfterRowColChange(int OldRow, int OldCol, int NewRow, int NewCol);

        [DispId(8)]
        void BeforeSelChange(int OldRowSel, int OldColSel, int NewRowSel, int NewColSel, ref bool Cancel);

        [DispId(9)]
        void AfterSelChange(int OldRowSel, int OldColSel, int NewRowSel, int NewColSel);

        [DispId(10)]
        void BeforeScroll(int OldTopRow, int OldLeftCol, int NewTopRow, int NewLeftCol, ref bool Cancel);

        [DispId(11)]
        void AfterScroll(int OldTopRow, int OldLeftCol, int NewTopRow, int NewLeftCol);

        /// <summary>
        /// Row1 and Row2 are row indices; the handler reports their ordering by writing Cmp, which
        /// the control receives through the ref parameter.
        /// </summary>
        [DispId(12)]
        void Compare(int Row1, int Row2, ref short Cmp);
        
        [DispId(13)]
        void BeforeSort(int Col, ref short Order);
        
        [DispId(14)]
        void AfterSort(int Col, ref short Order);
        
        [DispId(15)]
        void BeforeMoveColumn(int Col, ref int Position);
        
        [DispId(16)]
        void AfterMoveColumn(int Col, ref int Position);
        
        [DispId(17)]
        void BeforeUserResize(int Row, int Col, ref bool Cancel);
        
        [DispId(18)]
        void AfterUserResize(int Row, int Col);
        
        [DispId(19)]
        void BeforeCollapse(int Row, short State, ref bool Cancel);
        
        [DispId(20)]
        void AfterCollapse(int Row, short State);
        
        [DispId(21)]
        void BeforeEdit(int Row, int Col, ref bool Cancel);
        
        [DispId(22)]
        void StartEdit(int Row, int Col, ref bool Cancel);
        
        [DispId(23)]
        void ValidateEdit(int Row, int Col, ref bool Cancel);
        
        [DispId(24)]
        void AfterEdit(int Row, int Col);
        
        [DispId(25)]
        void KeyPressEdit(int Row, int Col, ref short KeyAscii);
        
        [DispId(26)]
        void KeyDownEdit(int Row, int Col, ref short KeyCode, short Shift);
        
        [DispId(27)]
        void KeyUpEdit(int Row, int Col, ref short KeyCode, short Shift);
        
        [DispId(28)]
        void ChangeEdit();
        
        [DispId(29)]
        void BeforePageBreak(int Row, ref bool BreakOK);
        
        [DispId(30)]
        void GetHeaderRow(int Row, ref int HeaderRow);
        
        /// <summary>
        /// The device-context handle is declared as a 32-bit int, as are EditWindow below and the
        /// drawing rectangle bounds passed to DrawCell.
        /// </summary>
        [DispId(31)]
        void StartPage(int hDC, int Page, ref bool Cancel);
        
        [DispId(32)]
        void DrawCell(int hDC, int Row, int Col, int Left, int Top, int Right, int Bottom, ref bool Done);
        
        [DispId(33)]
        void Error(int ErrorCode, ref bool ShowMsgBox);
        
        [DispId(34)]
        void CellButtonClick(int Row, int Col);
        
        [DispId(35)]
        void BeforeScrollTip(int Row);
        
        [DispId(36)]
        void AfterUserFreeze();
        
        /// <summary>
        /// Data is marshalled as a COM interface pointer passed by reference, so the handler
        /// receives the control's data object and may hand back a different one.
        /// </summary>
        [DispId(37)]
        void OLEStartDrag([MarshalAs(UnmanagedType.Interface)] ref VSFlex8L.VSDataObject Data, ref int AllowedEffects);

        [DispId(38)]
        void OLEGiveFeedback(ref int Effect, ref bool DefaultCursors);

        [DispId(39)]
        void OLESetData([MarshalAs(UnmanagedType.Interface)] ref VSFlex8L.VSDataObject Data, ref short DataFormat);

        [DispId(40)]
        void OLECompleteDrag(ref int Effect);

        [DispId(41)]
        void OLEDragOver([MarshalAs(UnmanagedType.Interface)] ref VSFlex8L.VSDataObject Data, ref int Effect, short Button, short Shift, float X, float Y, ref short State);

        [DispId(42)]
        void OLEDragDrop([MarshalAs(UnmanagedType.Interface)] ref VSFlex8L.VSDataObject Data, ref int Effect, short Button, short Shift, float X, float Y);

        /// <summary>
        /// Declared between DispIds 42 and 43; for a dispatch interface only the DispId selects the
        /// member, so declaration order does not matter.
        /// </summary>
        [DispId(47)]
        void OLESetCustomDataObject([MarshalAs(UnmanagedType.Struct)] ref object CustomDataObject);

        [DispId(43)]
        void CellChanged(int Row, int Col);

        [DispId(44)]
        void BeforeMoveRow(int Row, ref int Position);

        [DispId(45)]
        void AfterMoveRow(int Row, ref int Position);

        [DispId(46)]
        void SetupEditWindow(int Row, int Col, int EditWindow, bool IsCombo);

        /// <summary>
        /// Style and StyleEx are by ref, so the handler can adjust the window styles that are
        /// passed back to the control for the editor it creates.
        /// </summary>
        [DispId(48)]
        void SetupEditStyle(int Row, int Col, bool IsCombo, ref int Style, ref int StyleEx);

        [DispId(49)]
        void ComboDropDown(int Row, int Col);
        
        /// <summary>
        /// FinishEdit is by ref, so the handler can set it and the value is returned to the control
        /// when the combo list closes.
        /// </summary>
        [DispId(50)]
        void ComboCloseUp(int Row, int Col, ref bool FinishEdit);
        
        [DispId(51)]
        void StartAutoSearch();

        [DispId(52)]
        void EndAutoSearch();
    }
}
