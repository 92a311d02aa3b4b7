/*
 * Receives the grid's event interface calls and passes each one to its own delegate field on this
 * class, one field per event. Every interface method has the same shape: if its delegate field is
 * non-null, it is invoked with the exact arguments received; otherwise the call returns without
 * doing anything. Ref parameters are passed through by reference, so any value a handler writes
 * into them is what the caller sees when the method returns. With no handler, the caller gets back
 * the value it passed in. Because of ClassInterface(None), COM clients reach an instance only
 * through the interfaces it implements, not through a generated class interface. The internal
 * constructor starts every delegate field as null and the cookie field at zero, so each event is
 * ignored until a delegate is assigned.
 */
using System.Runtime.InteropServices;

namespace VSFlex8L
{
[ClassInterface(ClassInterfaceType.None)]
public sealed partial class _IVSFlexGridEvents_SinkHelper : _IVSFlexGridEvents
 {
/// <summary>
/// Takes no arguments and returns nothing, so the only effect is whatever the assigned delegate
/// does; with none set, the call is a no-op.
/// </summary>
public void EndAutoSearch()
{
    if (m_EndAutoSearchDelegate != null)
    {
        m_EndAutoSearchDelegate();
    }
}

public void StartAutoSearch()
{
    if (m_StartAutoSearchDelegate != null)
    {
        m_StartAutoSearchDelegate();
    }
}

/// <summary>
/// finishEdit is passed by reference, so a handler can overwrite it. If no handler is set, it
/// returns unchanged, for example true in gives true out.
/// </summary>
public void ComboCloseUp(int  row, int  col, ref bool  finishEdit)
{
    if (m_ComboCloseUpDelegate != null)
    {
        m_ComboCloseUpDelegate(row, col, ref finishEdit);
    }
}

public void ComboDropDown(int  row, int  col)
{
    if (m_ComboDropDownDelegate != null)
    {
        m_ComboDropDownDelegate(row, col);
    }
}

/// <summary>
/// style and styleEx are both ref, and a handler may change either one independently. row, col and
/// isCombo are forwarded by value.
/// </summary>
public void SetupEditStyle(int  row, int  col, bool  isCombo, ref int  style, ref int  styleEx)
{
    if (m_SetupEditStyleDelegate != null)
    {
        m_SetupEditStyleDelegate(row, col, isCombo, ref style, ref styleEx);
    }
}

/// <summary>
/// editWindow arrives as a plain int and is forwarded untouched. This helper never interprets it.
/// </summary>
public void SetupEditWindow(int  row, int  col, int  editWindow, bool  isCombo)
{
    if (m_SetupEditWindowDelegate != null)
    {
        m_SetupEditWindowDelegate(row, col, editWindow, isCombo);
    }
}

/// <summary>
/// position is ref here and in BeforeMoveRow, so a handler's new value flows back to the caller.
/// </summary>
public void AfterMoveRow(int  row, ref int  position)
{
    if (m_AfterMoveRowDelegate != null)
    {
        m_AfterMoveRowDelegate(row, ref position);
    }
}

public void BeforeMoveRow(int  row, ref int  position)
{
    if (m_BeforeMoveRowDelegate != null)
    {
        m_BeforeMoveRowDelegate(row, ref position);
    }
}

public void CellChanged(int  row, int  col)
{
    if (m_CellChangedDelegate != null)
    {
        m_CellChangedDelegate(row, col);
    }
}

/// <summary>
/// value is an object passed by reference, so a handler can replace the whole object, not just
/// change its contents.
/// </summary>
public void OLESetCustomDataObject(ref object  value)
{
    if (m_OLESetCustomDataObjectDelegate != null)
    {
        m_OLESetCustomDataObjectDelegate(ref value);
    }
}

/// <summary>
/// Both data and effect are ref, so a handler may swap the data object or change the effect code.
/// button, shift, x and y are read-only copies.
/// </summary>
public void OLEDragDrop(ref VSDataObject  data, ref int  effect, short  button, short  shift, float  x, float  y)
{
    if (m_OLEDragDropDelegate != null)
    {
        m_OLEDragDropDelegate(ref data, ref effect, button, shift, x, y);
    }
}

/// <summary>
/// Three arguments are ref: data, effect and state. Each keeps the caller's value unless a handler
/// assigns it.
/// </summary>
public void OLEDragOver(ref VSDataObject  data, ref int  effect, short  button, short  shift, float  x, float  y, ref short  state)
{
    if (m_OLEDragOverDelegate != null)
    {
        m_OLEDragOverDelegate(ref data, ref effect, button, shift, x, y, ref state);
    }
}

public void OLECompleteDrag(ref int  effect)
{
    if (m_OLECompleteDragDelegate != null)
    {
        m_OLECompleteDragDelegate(ref effect);
    }
}

public void OLESetData(ref VSDataObject  data, ref short  dataFormat)
{
    if (m_OLESetDataDelegate != null)
    {
        m_OLESetDataDelegate(ref data, ref dataFormat);
    }
}

/// <summary>
/// Both effect and defaultCursors are written back to the caller when a handler changes them.
/// </summary>
public void OLEGiveFeedback(ref int  effect, ref bool  defaultCursors)
{
    if (m_OLEGiveFeedbackDelegate != null)
    {
        m_OLEGiveFeedbackDelegate(ref effect, ref defaultCursors);
    }
}

public void OLEStartDrag(ref VSDataObject  data, ref int  allowedEffects)
{
    if (m_OLEStartDragDelegate != null)
    {
        m_OLEStartDragDelegate(ref data, ref allowedEffects);
    }
}

public void AfterUserFreeze()
{
    if (m_AfterUserFreezeDelegate != null)
    {
        m_AfterUserFreezeDelegate();
    }
}

public void BeforeScrollTip(int  row)
{
    if (m_BeforeScrollTipDelegate != null)
    {
        m_BeforeScrollTipDelegate(row);
    }
}

public void CellButtonClick(int  row, int  col)
{
    if (m_CellButtonClickDelegate != null)
    {
        m_CellButtonClickDelegate(row, col);
    }
}

/// <summary>
/// showMessage is ref. With no handler it stays at whatever the caller passed, so this helper
/// itself never suppresses or enables anything.
/// </summary>
public void Error(int  errorCode, ref bool  showMessage)
{
    if (m_ErrorDelegate != null)
    {
        m_ErrorDelegate(errorCode, ref showMessage);
    }
}

/// <summary>
/// hDC is received as an int and forwarded as is. The four edges are passed in the order left, top,
/// right, bottom, and done is the only value a handler can return.
/// </summary>
public void DrawCell(int  hDC, int  row, int  col, int  left, int  top, int  right, int  bottom, ref bool  done)
{
    if (m_DrawCellDelegate != null)
    {
        m_DrawCellDelegate(hDC, row, col, left, top, right, bottom, ref done);
    }
}

/// <summary>
/// cancel is ref, so a handler that sets it to true hands that true back to the caller for this
/// page number.
/// </summary>
public void StartPage(int  hDC, int  page, ref bool  cancel)
{
    if (m_StartPageDelegate != null)
    {
        m_StartPageDelegate(hDC, page, ref cancel);
    }
}

/// <summary>
/// headerRow acts as an output through ref. If no handler is set, the caller reads back the same
/// number it supplied.
/// </summary>
public void GetHeaderRow(int  row, ref int  headerRow)
{
    if (m_GetHeaderRowDelegate != null)
    {
        m_GetHeaderRowDelegate(row, ref headerRow);
    }
}

public void BeforePageBreak(int  row, ref bool  breakOK)
{
    if (m_BeforePageBreakDelegate != null)
    {
        m_BeforePageBreakDelegate(row, ref breakOK);
    }
}

public void ChangeEdit()
{
    if (m_ChangeEditDelegate != null)
    {
        m_ChangeEditDelegate();
    }
}

/// <summary>
/// keyCode is ref but shift is by value, so a handler can replace the key but not the modifier
/// state. KeyDownEdit follows the same rule.
/// </summary>
public void KeyUpEdit(int  row, int  col, ref short  keyCode, short  shift)
{
    if (m_KeyUpEditDelegate != null)
    {
        m_KeyUpEditDelegate(row, col, ref keyCode, shift);
    }
}

public void KeyDownEdit(int  row, int  col, ref short  keyCode, short  shift)
{
    if (m_KeyDownEditDelegate != null)
    {
        m_KeyDownEditDelegate(row, col, ref keyCode, shift);
    }
}

/// <summary>
/// keyAscii is ref, so a handler can substitute a different character code before the caller
/// continues.
/// </summary>
public void KeyPressEdit(int  row, int  col, ref short  keyAscii)
{
    if (m_KeyPressEditDelegate != null)
    {
        m_KeyPressEditDelegate(row, col, ref keyAscii);
    }
}

public void AfterEdit(int  row, int  col)
{
    if (m_AfterEditDelegate != null)
    {
        m_AfterEditDelegate(row, col);
    }
}

/// <summary>
/// Like StartEdit and BeforeEdit, this passes a ref cancel flag whose final value is decided only
/// by the handler, if any.
/// </summary>
public void ValidateEdit(int  row, int  col, ref bool  cancel)
{
    if (m_ValidateEditDelegate != null)
    {
        m_ValidateEditDelegate(row, col, ref cancel);
    }
}

public void StartEdit(int  row, int  col, ref bool  cancel)
{
    if (m_StartEditDelegate != null)
    {
        m_StartEditDelegate(row, col, ref cancel);
    }
}

public void BeforeEdit(int  row, int  col, ref bool  cancel)
{
    if (m_BeforeEditDelegate != null)
    {
        m_BeforeEditDelegate(row, col, ref cancel);
    }
}

/// <summary>
/// state is by value here, while BeforeCollapse adds a ref cancel flag alongside the same row and
/// state.
/// </summary>
public void AfterCollapse(int  row, short  state)
{
    if (m_AfterCollapseDelegate != null)
    {
        m_AfterCollapseDelegate(row, state);
    }
}

public void BeforeCollapse(int  row, short  state, ref bool  cancel)
{
    if (m_BeforeCollapseDelegate != null)
    {
        m_BeforeCollapseDelegate(row, state, ref cancel);
    }
}

public void AfterUserResize(int  row, int  col)
{
    if (m_AfterUserResizeDelegate != null)
    {
        m_AfterUserResizeDelegate(row, col);
    }
}

public void BeforeUserResize(int  row, int  col, ref bool  cancel)
{
    if (m_BeforeUserResizeDelegate != null)
    {
        m_BeforeUserResizeDelegate(row, col, ref cancel);
    }
}

public void AfterMoveColumn(int  col, ref int  position)
{
    if (m_AfterMoveColumnDelegate != null)
    {
        m_AfterMoveColumnDelegate(col, ref position);
    }
}

public void BeforeMoveColumn(int  col, ref int  position)
{
    if (m_BeforeMoveColumnDelegate != null)
    {
        m_BeforeMoveColumnDelegate(col, ref position);
    }
}

/// <summary>
/// order is ref in both AfterSort and BeforeSort, so either handler can write a new value back.
/// </summary>
public void AfterSort(int  col, ref short  order)
{
    if (m_AfterSortDelegate != null)
    {
        m_AfterSortDelegate(col, ref order);
    }
}

public void BeforeSort(int  col, ref short  order)
{
    if (m_BeforeSortDelegate != null)
    {
        m_BeforeSortDelegate(col, ref order);
    }
}

/// <summary>
/// result is ref and is never set by this helper. For example, if the caller passes 0 and no
/// delegate is assigned, 0 is what comes back.
/// </summary>
public void Compare(int  row1, int  row2, ref short  result)
{
    if (m_CompareDelegate != null)
    {
        m_CompareDelegate(row1, row2, ref result);
    }
}

public void AfterScroll(int  oldTopRow, int  oldLeftCol, int  newTopRow, int  newLeftCol)
{
    if (m_AfterScrollDelegate != null)
    {
        m_AfterScrollDelegate(oldTopRow, oldLeftCol, newTopRow, newLeftCol);
    }
}

/// <summary>
/// Forwards the same four positions as AfterScroll, plus a ref cancel that only a handler can
/// change.
/// </summary>
public void BeforeScroll(int  oldTopRow, int  oldLeftCol, int  newTopRow, int  newLeftCol, ref bool  cancel)
{
    if (m_BeforeScrollDelegate != null)
    {
        m_BeforeScrollDelegate(oldTopRow, oldLeftCol, newTopRow, newLeftCol, ref cancel);
    }
}

public void AfterSelChange(int  oldRowSel, int  oldColSel, int  newRowSel, int  newColSel)
{
    if (m_AfterSelChangeDelegate != null)
    {
        m_AfterSelChangeDelegate(oldRowSel, oldColSel, newRowSel, newColSel);
    }
}

/// <summary>
/// Uses the same pattern as BeforeScroll: old and new selection corners by value, with cancel by
/// reference.
/// </summary>
public void BeforeSelChange(int  oldRowSel, int  oldColSel, int  newRowSel, int  newColSel, ref bool  cancel)
{
    if (m_BeforeSelChangeDelegate != null)
    {
        m_BeforeSelChangeDelegate(oldRowSel, oldColSel, newRowSel, newColSel, ref cancel);
    }
}

public void AfterRowColChange(int  oldRow, int  oldCol, int  newRow, int  newCol)
{
    if (m_AfterRowColChangeDelegate != null)
    {
        m_AfterRowColChangeDelegate(oldRow, oldCol, newRow, newCol);
    }
}

/// <summary>
/// The four cell indices are by value, and only cancel can be changed by a handler.
/// </summary>
public void BeforeRowColChange(int  oldRow, int  oldCol, int  newRow, int  newCol, ref bool  cancel)
{
    if (m_BeforeRowColChangeDelegate != null)
    {
        m_BeforeRowColChangeDelegate(oldRow, oldCol, newRow, newCol, ref cancel);
    }
}

/// <summary>
/// This is the only mouse event with a ref argument. MouseUp, MouseMove and MouseDown pass
/// everything by value.
/// </summary>
public void BeforeMouseDown(short  button, short  shift, float  x, float  y, ref bool  cancel)
{
    if (m_BeforeMouseDownDelegate != null)
    {
        m_BeforeMouseDownDelegate(button, shift, x, y, ref cancel);
    }
}

public void LeaveCell()
{
    if (m_LeaveCellDelegate != null)
    {
        m_LeaveCellDelegate();
    }
}

public void EnterCell()
{
    if (m_EnterCellDelegate != null)
    {
        m_EnterCellDelegate();
    }
}

public void RowColChange()
{
    if (m_RowColChangeDelegate != null)
    {
        m_RowColChangeDelegate();
    }
}

public void SelChange()
{
    if (m_SelChangeDelegate != null)
    {
        m_SelChangeDelegate();
    }
}

/// <summary>
/// All four arguments are copies, so nothing a handler does is visible to the caller through them.
/// </summary>
public void MouseUp(short  button, short  shift, float  x, float  y)
{
    if (m_MouseUpDelegate != null)
    {
        m_MouseUpDelegate(button, shift, x, y);
    }
}

public void MouseMove(short  button, short  shift, float  x, float  y)
{
    if (m_MouseMoveDelegate != null)
    {
        m_MouseMoveDelegate(button, shift, x, y);
    }
}

public void MouseDown(short  button, short  shift, float  x, float  y)
{
    if (m_MouseDownDelegate != null)
    {
        m_MouseDownDelegate(button, shift, x, y);
    }
}

/// <summary>
/// keyCode is ref and shift is by value, matching KeyDown. KeyPress takes only a ref keyAscii.
/// </summary>
public void KeyUp(ref short  keyCode, short  shift)
{
    if (m_KeyUpDelegate != null)
    {
        m_KeyUpDelegate(ref keyCode, shift);
    }
}

public void KeyPress(ref short  keyAscii)
{
    if (m_KeyPressDelegate != null)
    {
        m_KeyPressDelegate(ref keyAscii);
    }
}

public void KeyDown(ref short  keyCode, short  shift)
{
    if (m_KeyDownDelegate != null)
    {
        m_KeyDownDelegate(ref keyCode, shift);
    }
}

/// <summary>
/// Parameterless, like Click. The delegate is simply invoked when present.
/// </summary>
public void DblClick()
{
    if (m_DblClickDelegate != null)
    {
        m_DblClickDelegate();
    }
}

public void Click()
{
    if (m_ClickDelegate != null)
    {
        m_ClickDelegate();
    }
}

/// <summary>
/// Because the constructor is internal, instances can be created only from within this assembly.
/// </summary>
internal _IVSFlexGridEvents_SinkHelper()
{
    // Starts the cookie at zero. C# fields already default to 0 and null, so these assignments
    // state the starting state explicitly rather than change it.
    m_dwCookie = 0;
    // Every event begins with no handler. Each field is independent, so the order of these
    // assignments has no effect.
    m_EndAutoSearchDelegate = null;
    m_StartAutoSearchDelegate = null;
    m_ComboCloseUpDelegate = null;
    m_ComboDropDownDelegate = null;
    m_SetupEditStyleDelegate = null;
    m_SetupEditWindowDelegate = null;
    m_AfterMoveRowDelegate = null;
    m_BeforeMoveRowDelegate = null;
    m_CellChangedDelegate = null;
    m_OLESetCustomDataObjectDelegate = null;
    m_OLEDragDropDelegate = null;
    m_OLEDragOverDelegate = null;
    m_OLECompleteDragDelegate = null;
    m_OLESetDataDelegate = null;
    m_OLEGiveFeedbackDelegate = null;
    m_OLEStartDragDelegate = null;
    m_AfterUserFreezeDelegate = null;
    m_BeforeScrollTipDelegate = null;
    m_CellButtonClickDelegate = null;
    m_ErrorDelegate = null;
    m_DrawCellDelegate = null;
    m_StartPageDelegate = null;
    m_GetHeaderRowDelegate = null;
    m_BeforePageBreakDelegate = null;
    m_ChangeEditDelegate = null;
    m_KeyUpEditDelegate = null;
    m_KeyDownEditDelegate = null;
    m_KeyPressEditDelegate = null;
    m_AfterEditDelegate = null;
    m_ValidateEditDelegate = null;
    m_StartEditDelegate = null;
    m_BeforeEditDelegate = null;
    m_AfterCollapseDelegate = null;
    m_BeforeCollapseDelegate = null;
    m_AfterUserResizeDelegate = null;
    m_BeforeUserResizeDelegate = null;
    m_AfterMoveColumnDelegate = null;
    m_BeforeMoveColumnDelegate = null;
    m_AfterSortDelegate = null;
    m_BeforeSortDelegate = null;
    m_CompareDelegate = null;
    m_AfterScrollDelegate = null;
    m_BeforeScrollDelegate = null;
    m_AfterSelChangeDelegate = null;
    m_BeforeSelChangeDelegate = null;
    m_AfterRowColChangeDelegate = null;
    m_BeforeRowColChangeDelegate = null;
    m_BeforeMouseDownDelegate = null;
    m_LeaveCellDelegate = null;
    m_EnterCellDelegate = null;
    m_RowColChangeDelegate = null;
    m_SelChangeDelegate = null;
    m_MouseUpDelegate = null;
    m_MouseMoveDelegate = null;
    m_MouseDownDelegate = null;
    m_KeyUpDelegate = null;
    m_KeyPressDelegate = null;
    m_KeyDownDelegate = null;
    m_DblClickDelegate = null;
    m_ClickDelegate = null;
}
 }
}
