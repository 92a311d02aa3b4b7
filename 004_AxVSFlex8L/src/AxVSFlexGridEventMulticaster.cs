/*
 * Relays the callbacks of the VSFlex8L _IVSFlexGridEvents interface to the AxVSFlexGrid passed in
 * at construction. Each method packs its arguments into a fresh event object, or a plain EventArgs
 * when it has none. It hands that object, with the grid as sender, to the matching RaiseOn method
 * on that grid. Where the interface passes arguments by ref, the method copies the event object's
 * fields back into them after the raise returns, so anything a handler wrote there goes back to
 * the caller. The class keeps no state besides the grid reference, and its methods can be called
 * in any order.
 */
namespace AxVSFlex8L
{
    using System;

    public class AxVSFlexGridEventMulticaster : VSFlex8L._IVSFlexGridEvents
    {
        /// <summary>
        /// Grid that every event is raised on, also passed as sender. The constructor sets it once
        /// and nothing replaces it. No method checks it, so if it is null, each call throws
        /// NullReferenceException when it is dereferenced.
        /// </summary>
        private AxVSFlexGrid parent;
        
        /// <summary>
        /// The grid given here both raises the events and appears as their sender. The constructor
        /// only stores it and does no other work.
        /// </summary>
        public AxVSFlexGridEventMulticaster(AxVSFlexGrid parent)
        {
            this.parent = parent;
        }


        /// <summary>
        /// Callbacks without arguments, such as this one, allocate a new EventArgs on each call and
        /// return nothing to the caller.
        /// </summary>
        public virtual void EndAutoSearch()
        {
            EventArgs e = new EventArgs();
            this.parent.RaiseOnEndAutoSearch(this.parent, e);
        }


        public virtual void StartAutoSearch()
        {
            EventArgs e = new EventArgs();
            this.parent.RaiseOnStartAutoSearch(this.parent, e);
        }


        /// <summary>
        /// finishEdit goes out in the event object and comes back from it. If it arrives true and a
        /// handler sets e.finishEdit to false, the caller sees false.
        /// </summary>
        public virtual void ComboCloseUp(int row, int col, ref bool finishEdit)
        {
            _IVSFlexGridEvents_ComboCloseUpEvent e = new _IVSFlexGridEvents_ComboCloseUpEvent(row, col, finishEdit);
            this.parent.RaiseOnComboCloseUp(this.parent, e);
            // This copy must come after the raise. If it came before, handler changes would be
            // lost and the caller would keep its own value.
            finishEdit = e.finishEdit;
        }


        public virtual void ComboDropDown(int row, int col)
        {
            _IVSFlexGridEvents_ComboDropDownEvent e = new _IVSFlexGridEvents_ComboDropDownEvent(row, col);
            this.parent.RaiseOnComboDropDown(this.parent, e);
        }


        /// <summary>
        /// Both style and styleEx make the round trip. isCombo, row and col are inputs only, so
        /// handler changes to them are not returned.
        /// </summary>
        public virtual void SetupEditStyle(int row, int col, bool isCombo, ref int style, ref int styleEx)
        {
            _IVSFlexGridEvents_SetupEditStyleEvent e = new _IVSFlexGridEvents_SetupEditStyleEvent(row, col, isCombo, style, styleEx);
            this.parent.RaiseOnSetupEditStyle(this.parent, e);
            style = e.style;
            styleEx = e.styleEx;
        }


        /// <summary>
        /// No argument is by ref here, so nothing is copied back and handler edits to the event
        /// object are discarded.
        /// </summary>
        public virtual void SetupEditWindow(int row, int col, int editWindow, bool isCombo)
        {
            _IVSFlexGridEvents_SetupEditWindowEvent e = new _IVSFlexGridEvents_SetupEditWindowEvent(row, col, editWindow, isCombo);
            this.parent.RaiseOnSetupEditWindow(this.parent, e);
        }


        /// <summary>
        /// position comes back from the event. If position 3 comes in and a handler sets e.position
        /// to 5, the caller receives 5. If no handler changes it, it stays 3.
        /// </summary>
        public virtual void AfterMoveRow(int row, ref int position)
        {
            _IVSFlexGridEvents_AfterMoveRowEvent e = new _IVSFlexGridEvents_AfterMoveRowEvent(row, position);
            this.parent.RaiseOnAfterMoveRow(this.parent, e);
            position = e.position;
        }


        /// <summary>
        /// Same round trip of position as AfterMoveRow, but raised through RaiseOnBeforeMoveRow.
        /// </summary>
        public virtual void BeforeMoveRow(int row, ref int position)
        {
            _IVSFlexGridEvents_BeforeMoveRowEvent e = new _IVSFlexGridEvents_BeforeMoveRowEvent(row, position);
            this.parent.RaiseOnBeforeMoveRow(this.parent, e);
            position = e.position;
        }


        public virtual void CellChanged(int row, int col)
        {
            _IVSFlexGridEvents_CellChangedEvent e = new _IVSFlexGridEvents_CellChangedEvent(row, col);
            this.parent.RaiseOnCellChanged(this.parent, e);
        }


        /// <summary>
        /// The object reference itself is replaced. Whatever a handler assigns to
        /// e.customDataObject, including null, becomes the caller's customDataObject.
        /// </summary>
        public virtual void OLESetCustomDataObject(ref object customDataObject)
        {
            _IVSFlexGridEvents_OLESetCustomDataObjectEvent e = new _IVSFlexGridEvents_OLESetCustomDataObjectEvent(customDataObject);
            this.parent.RaiseOnOLESetCustomDataObject(this.parent, e);
            customDataObject = e.customDataObject;
        }


        /// <summary>
        /// data and effect are returned. button, shift, x and y are inputs only.
        /// </summary>
        public virtual void OLEDragDrop(ref VSFlex8L.VSDataObject data, ref int effect, short button, short shift, float x, float y)
        {
            _IVSFlexGridEvents_OLEDragDropEvent e = new _IVSFlexGridEvents_OLEDragDropEvent(data, effect, button, shift, x, y);
            this.parent.RaiseOnOLEDragDrop(this.parent, e);
            data = e.data;
            effect = e.effect;
        }


        /// <summary>
        /// Three values go back to the caller here: data, effect and state. Each is read from the
        /// event after the raise.
        /// </summary>
        public virtual void OLEDragOver(ref VSFlex8L.VSDataObject data, ref int effect, short button, short shift, float x, float y, ref short state)
        {
            _IVSFlexGridEvents_OLEDragOverEvent e = new _IVSFlexGridEvents_OLEDragOverEvent(data, effect, button, shift, x, y, state);
            this.parent.RaiseOnOLEDragOver(this.parent, e);
            data = e.data;
            effect = e.effect;
            state = e.state;
        }


        /// <summary>
        /// effect is the only value that makes the round trip through the event object.
        /// </summary>
        public virtual void OLECompleteDrag(ref int effect)
        {
            _IVSFlexGridEvents_OLECompleteDragEvent e = new _IVSFlexGridEvents_OLECompleteDragEvent(effect);
            this.parent.RaiseOnOLECompleteDrag(this.parent, e);
            effect = e.effect;
        }


        /// <summary>
        /// Both the data object and dataFormat are written back, so a handler may swap either one.
        /// </summary>
        public virtual void OLESetData(ref VSFlex8L.VSDataObject data, ref short dataFormat)
        {
            _IVSFlexGridEvents_OLESetDataEvent e = new _IVSFlexGridEvents_OLESetDataEvent(data, dataFormat);
            this.parent.RaiseOnOLESetData(this.parent, e);
            data = e.data;
            dataFormat = e.dataFormat;
        }


        /// <summary>
        /// effect and defaultCursors both come back from the event. An event that no handler
        /// touched returns them unchanged.
        /// </summary>
        public virtual void OLEGiveFeedback(ref int effect, ref bool defaultCursors)
        {
            _IVSFlexGridEvents_OLEGiveFeedbackEvent e = new _IVSFlexGridEvents_OLEGiveFeedbackEvent(effect, defaultCursors);
            this.parent.RaiseOnOLEGiveFeedback(this.parent, e);
            effect = e.effect;
            defaultCursors = e.defaultCursors;
        }


        /// <summary>
        /// data and allowedEffects are both read back after the raise, so a handler can change
        /// either before the caller continues.
        /// </summary>
        public virtual void OLEStartDrag(ref VSFlex8L.VSDataObject data, ref int allowedEffects)
        {
            _IVSFlexGridEvents_OLEStartDragEvent e = new _IVSFlexGridEvents_OLEStartDragEvent(data, allowedEffects);
            this.parent.RaiseOnOLEStartDrag(this.parent, e);
            data = e.data;
            allowedEffects = e.allowedEffects;
        }


        public virtual void AfterUserFreeze()
        {
            EventArgs e = new EventArgs();
            this.parent.RaiseOnAfterUserFreeze(this.parent, e);
        }


        /// <summary>
        /// row is passed by value, so this raise reports to handlers but sends nothing back.
        /// </summary>
        public virtual void BeforeScrollTip(int row)
        {
            _IVSFlexGridEvents_BeforeScrollTipEvent e = new _IVSFlexGridEvents_BeforeScrollTipEvent(row);
            this.parent.RaiseOnBeforeScrollTip(this.parent, e);
        }


        public virtual void CellButtonClick(int row, int col)
        {
            _IVSFlexGridEvents_CellButtonClickEvent e = new _IVSFlexGridEvents_CellButtonClickEvent(row, col);
            this.parent.RaiseOnCellButtonClick(this.parent, e);
        }


        /// <summary>
        /// errorCode is input only, while showMsgBox is returned. A handler that sets e.showMsgBox
        /// to false turns a true argument into false for the caller.
        /// </summary>
        public virtual void Error(int errorCode, ref bool showMsgBox)
        {
            _IVSFlexGridEvents_ErrorEvent e = new _IVSFlexGridEvents_ErrorEvent(errorCode, showMsgBox);
            this.parent.RaiseOnError(this.parent, e);
            showMsgBox = e.showMsgBox;
        }


        /// <summary>
        /// hDC and the four edge values arrive as plain ints and are not returned. Only done is
        /// copied back from the event.
        /// </summary>
        public virtual void DrawCell(int hDC, int row, int col, int left, int top, int right, int bottom, ref bool done)
        {
            _IVSFlexGridEvents_DrawCellEvent e = new _IVSFlexGridEvents_DrawCellEvent(hDC, row, col, left, top, right, bottom, done);
            this.parent.RaiseOnDrawCell(this.parent, e);
            done = e.done;
        }


        /// <summary>
        /// cancel is the only value written back. page and hDC are inputs.
        /// </summary>
        public virtual void StartPage(int hDC, int page, ref bool cancel)
        {
            _IVSFlexGridEvents_StartPageEvent e = new _IVSFlexGridEvents_StartPageEvent(hDC, page, cancel);
            this.parent.RaiseOnStartPage(this.parent, e);
            cancel = e.cancel;
        }


        /// <summary>
        /// headerRow makes the round trip. A caller passing 0 receives whatever a handler stored in
        /// e.headerRow, or 0 if no handler changed it.
        /// </summary>
        public virtual void GetHeaderRow(int row, ref int headerRow)
        {
            _IVSFlexGridEvents_GetHeaderRowEvent e = new _IVSFlexGridEvents_GetHeaderRowEvent(row, headerRow);
            this.parent.RaiseOnGetHeaderRow(this.parent, e);
            headerRow = e.headerRow;
        }


        /// <summary>
        /// breakOK comes back from the event after the raise returns, carrying any handler change.
        /// </summary>
        public virtual void BeforePageBreak(int row, ref bool breakOK)
        {
            _IVSFlexGridEvents_BeforePageBreakEvent e = new _IVSFlexGridEvents_BeforePageBreakEvent(row, breakOK);
            this.parent.RaiseOnBeforePageBreak(this.parent, e);
            breakOK = e.breakOK;
        }


        public virtual void ChangeEdit()
        {
            EventArgs e = new EventArgs();
            this.parent.RaiseOnChangeEdit(this.parent, e);
        }


        /// <summary>
        /// keyCode is returned but shift is not. A handler that sets e.keyCode to 0 makes the
        /// caller see 0.
        /// </summary>
        public virtual void KeyUpEdit(int row, int col, ref short keyCode, short shift)
        {
            _IVSFlexGridEvents_KeyUpEditEvent e = new _IVSFlexGridEvents_KeyUpEditEvent(row, col, keyCode, shift);
            this.parent.RaiseOnKeyUpEdit(this.parent, e);
            keyCode = e.keyCode;
        }


        public virtual void KeyDownEdit(int row, int col, ref short keyCode, short shift)
        {
            _IVSFlexGridEvents_KeyDownEditEvent e = new _IVSFlexGridEvents_KeyDownEditEvent(row, col, keyCode, shift);
            this.parent.RaiseOnKeyDownEdit(this.parent, e);
            keyCode = e.keyCode;
        }


        /// <summary>
        /// keyAscii is read back from the event, so a handler can put a different character code in
        /// place of the one passed to the caller.
        /// </summary>
        public virtual void KeyPressEdit(int row, int col, ref short keyAscii)
        {
            _IVSFlexGridEvents_KeyPressEditEvent e = new _IVSFlexGridEvents_KeyPressEditEvent(row, col, keyAscii);
            this.parent.RaiseOnKeyPressEdit(this.parent, e);
            keyAscii = e.keyAscii;
        }


        public virtual void AfterEdit(int row, int col)
        {
            _IVSFlexGridEvents_AfterEditEvent e = new _IVSFlexGridEvents_AfterEditEvent(row, col);
            this.parent.RaiseOnAfterEdit(this.parent, e);
        }


        /// <summary>
        /// The ValidateEdit, StartEdit and BeforeEdit callbacks share one shape. cancel is sent in
        /// the event and read back, so if it arrives false and a handler sets e.cancel to true, the
        /// caller sees true.
        /// </summary>
        public virtual void ValidateEdit(int row, int col, ref bool cancel)
        {
            _IVSFlexGridEvents_ValidateEditEvent e = new _IVSFlexGridEvents_ValidateEditEvent(row, col, cancel);
            this.parent.RaiseOnValidateEdit(this.parent, e);
            cancel = e.cancel;
        }


        public virtual void StartEdit(int row, int col, ref bool cancel)
        {
            _IVSFlexGridEvents_StartEditEvent e = new _IVSFlexGridEvents_StartEditEvent(row, col, cancel);
            this.parent.RaiseOnStartEdit(this.parent, e);
            cancel = e.cancel;
        }


        public virtual void BeforeEdit(int row, int col, ref bool cancel)
        {
            _IVSFlexGridEvents_BeforeEditEvent e = new _IVSFlexGridEvents_BeforeEditEvent(row, col, cancel);
            this.parent.RaiseOnBeforeEdit(this.parent, e);
            cancel = e.cancel;
        }


        /// <summary>
        /// Here state is a value argument, and there is no cancel flag as in BeforeCollapse, so
        /// nothing is returned.
        /// </summary>
        public virtual void AfterCollapse(int row, short state)
        {
            _IVSFlexGridEvents_AfterCollapseEvent e = new _IVSFlexGridEvents_AfterCollapseEvent(row, state);
            this.parent.RaiseOnAfterCollapse(this.parent, e);
        }


        /// <summary>
        /// Only cancel comes back. A handler's change to e.state is not copied to the caller.
        /// </summary>
        public virtual void BeforeCollapse(int row, short state, ref bool cancel)
        {
            _IVSFlexGridEvents_BeforeCollapseEvent e = new _IVSFlexGridEvents_BeforeCollapseEvent(row, state, cancel);
            this.parent.RaiseOnBeforeCollapse(this.parent, e);
            cancel = e.cancel;
        }


        public virtual void AfterUserResize(int row, int col)
        {
            _IVSFlexGridEvents_AfterUserResizeEvent e = new _IVSFlexGridEvents_AfterUserResizeEvent(row, col);
            this.parent.RaiseOnAfterUserResize(this.parent, e);
        }


        public virtual void BeforeUserResize(int row, int col, ref bool cancel)
        {
            _IVSFlexGridEvents_BeforeUserResizeEvent e = new _IVSFlexGridEvents_BeforeUserResizeEvent(row, col, cancel);
            this.parent.RaiseOnBeforeUserResize(this.parent, e);
            cancel = e.cancel;
        }


        /// <summary>
        /// Column moves follow the same pattern as row moves: position makes the round trip through
        /// the event.
        /// </summary>
        public virtual void AfterMoveColumn(int col, ref int position)
        {
            _IVSFlexGridEvents_AfterMoveColumnEvent e = new _IVSFlexGridEvents_AfterMoveColumnEvent(col, position);
            this.parent.RaiseOnAfterMoveColumn(this.parent, e);
            position = e.position;
        }


        public virtual void BeforeMoveColumn(int col, ref int position)
        {
            _IVSFlexGridEvents_BeforeMoveColumnEvent e = new _IVSFlexGridEvents_BeforeMoveColumnEvent(col, position);
            this.parent.RaiseOnBeforeMoveColumn(this.parent, e);
            position = e.position;
        }


        /// <summary>
        /// order comes back from the event even in this After callback, the same as in BeforeSort.
        /// </summary>
        public virtual void AfterSort(int col, ref short order)
        {
            _IVSFlexGridEvents_AfterSortEvent e = new _IVSFlexGridEvents_AfterSortEvent(col, order);
            this.parent.RaiseOnAfterSort(this.parent, e);
            order = e.order;
        }


        public virtual void BeforeSort(int col, ref short order)
        {
            _IVSFlexGridEvents_BeforeSortEvent e = new _IVSFlexGridEvents_BeforeSortEvent(col, order);
            this.parent.RaiseOnBeforeSort(this.parent, e);
            order = e.order;
        }


        /// <summary>
        /// cmp is the only result. If cmp arrives as 0 and a handler stores -1 in e.cmp, the caller
        /// gets -1. row1 and row2 are not returned.
        /// </summary>
        public virtual void Compare(int row1, int row2, ref short cmp)
        {
            _IVSFlexGridEvents_CompareEvent e = new _IVSFlexGridEvents_CompareEvent(row1, row2, cmp);
            this.parent.RaiseOnCompare(this.parent, e);
            cmp = e.cmp;
        }


        /// <summary>
        /// The old and new top row and left column reach handlers by value, and nothing is
        /// returned.
        /// </summary>
        public virtual void AfterScroll(int oldTopRow, int oldLeftCol, int newTopRow, int newLeftCol)
        {
            _IVSFlexGridEvents_AfterScrollEvent e = new _IVSFlexGridEvents_AfterScrollEvent(oldTopRow, oldLeftCol, newTopRow, newLeftCol);
            this.parent.RaiseOnAfterScroll(this.parent, e);
        }


        /// <summary>
        /// The four position values are inputs, and only cancel is copied back.
        /// </summary>
        public virtual void BeforeScroll(int oldTopRow, int oldLeftCol, int newTopRow, int newLeftCol, ref bool cancel)
        {
            _IVSFlexGridEvents_BeforeScrollEvent e = new _IVSFlexGridEvents_BeforeScrollEvent(oldTopRow, oldLeftCol, newTopRow, newLeftCol, cancel);
            this.parent.RaiseOnBeforeScroll(this.parent, e);
            cancel = e.cancel;
        }


        public virtual void AfterSelChange(int oldRowSel, int oldColSel, int newRowSel, int newColSel)
        {
            _IVSFlexGridEvents_AfterSelChangeEvent e = new _IVSFlexGridEvents_AfterSelChangeEvent(oldRowSel, oldColSel, newRowSel, newColSel);
            this.parent.RaiseOnAfterSelChange(this.parent, e);
        }


        public virtual void BeforeSelChange(int oldRowSel, int oldColSel, int newRowSel, int newColSel, ref bool cancel)
        {
            _IVSFlexGridEvents_BeforeSelChangeEvent e = new _IVSFlexGridEvents_BeforeSelChangeEvent(oldRowSel, oldColSel, newRowSel, newColSel, cancel);
            this.parent.RaiseOnBeforeSelChange(this.parent, e);
            cancel = e.cancel;
        }


        public virtual void AfterRowColChange(int oldRow, int oldCol, int newRow, int newCol)
        {
            _IVSFlexGridEvents_AfterRowColChangeEvent e = new _IVSFlexGridEvents_AfterRowColChangeEvent(oldRow, oldCol, newRow, newCol);
            this.parent.RaiseOnAfterRowColChange(this.parent, e);
        }


        /// <summary>
        /// As with the scroll and selection pairs, the After form returns nothing and the Before
        /// form returns cancel.
        /// </summary>
        public virtual void BeforeRowColChange(int oldRow, int oldCol, int newRow, int newCol, ref bool cancel)
        {
            _IVSFlexGridEvents_BeforeRowColChangeEvent e = new _IVSFlexGridEvents_BeforeRowColChangeEvent(oldRow, oldCol, newRow, newCol, cancel);
            this.parent.RaiseOnBeforeRowColChange(this.parent, e);
            cancel = e.cancel;
        }


        /// <summary>
        /// cancel is returned, while the button, shift and coordinates are inputs only.
        /// </summary>
        public virtual void BeforeMouseDown(short button, short shift, float x, float y, ref bool cancel)
        {
            _IVSFlexGridEvents_BeforeMouseDownEvent e = new _IVSFlexGridEvents_BeforeMouseDownEvent(button, shift, x, y, cancel);
            this.parent.RaiseOnBeforeMouseDown(this.parent, e);
            cancel = e.cancel;
        }


        /// <summary>
        /// LeaveCell, EnterCell, RowColChange and SelChange take no arguments. Each raises its
        /// event with a new EventArgs.
        /// </summary>
        public virtual void LeaveCell()
        {
            EventArgs e = new EventArgs();
            this.parent.RaiseOnLeaveCell(this.parent, e);
        }


        public virtual void EnterCell()
        {
            EventArgs e = new EventArgs();
            this.parent.RaiseOnEnterCell(this.parent, e);
        }


        public virtual void RowColChange()
        {
            EventArgs e = new EventArgs();
            this.parent.RaiseOnRowColChange(this.parent, e);
        }


        public virtual void SelChange()
        {
            EventArgs e = new EventArgs();
            this.parent.RaiseOnSelChange(this.parent, e);
        }


        /// <summary>
        /// The mouse callbacks go through the RaiseOn methods whose names end in Event and return
        /// nothing. Button, shift, x and y reach handlers but are not sent back.
        /// </summary>
        public virtual void MouseUp(short button, short shift, float x, float y)
        {
            _IVSFlexGridEvents_MouseUpEvent e = new _IVSFlexGridEvents_MouseUpEvent(button, shift, x, y);
            this.parent.RaiseOnMouseUpEvent(this.parent, e);
        }


        public virtual void MouseMove(short button, short shift, float x, float y)
        {
            _IVSFlexGridEvents_MouseMoveEvent e = new _IVSFlexGridEvents_MouseMoveEvent(button, shift, x, y);
            this.parent.RaiseOnMouseMoveEvent(this.parent, e);
        }


        public virtual void MouseDown(short button, short shift, float x, float y)
        {
            _IVSFlexGridEvents_MouseDownEvent e = new _IVSFlexGridEvents_MouseDownEvent(button, shift, x, y);
            this.parent.RaiseOnMouseDownEvent(this.parent, e);
        }


        /// <summary>
        /// keyCode makes the round trip, while shift is input only.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _IVSFlexGridEvents_KeyUpEvent e = new _IVSFlexGridEvents_KeyUpEvent(keyCode, shift);
            this.parent.RaiseOnKeyUpEvent(this.parent, e);
            keyCode = e.keyCode;
        }


        /// <summary>
        /// keyAscii is the single value that goes in and comes back out.
        /// </summary>
        public virtual void KeyPress(ref short keyAscii)
        {
            _IVSFlexGridEvents_KeyPressEvent e = new _IVSFlexGridEvents_KeyPressEvent(keyAscii);
            this.parent.RaiseOnKeyPressEvent(this.parent, e);
            keyAscii = e.keyAscii;
        }


        public virtual void KeyDown(ref short keyCode, short shift)
        {
            _IVSFlexGridEvents_KeyDownEvent e = new _IVSFlexGridEvents_KeyDownEvent(keyCode, shift);
            this.parent.RaiseOnKeyDownEvent(this.parent, e);
            keyCode = e.keyCode;
        }


        public virtual void DblClick()
        {
            EventArgs e = new EventArgs();
            this.parent.RaiseOnDblClick(this.parent, e);
        }


        /// <summary>
        /// Raised through RaiseOnClickEvent with a new EventArgs. No values flow back to the
        /// caller.
        /// </summary>
        public virtual void Click()
        {
            EventArgs e = new EventArgs();
            this.parent.RaiseOnClickEvent(this.parent, e);
        }
    }
}
