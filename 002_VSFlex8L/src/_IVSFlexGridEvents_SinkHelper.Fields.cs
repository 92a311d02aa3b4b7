/*
 * Holds the event sink's state: the advise cookie and sixty public delegate fields, one per grid
 * event, each typed by that event's handler delegate. A field is null until a handler is assigned
 * to it. Each field is separate, so assigning one event's delegate leaves every other field
 * unchanged, including its Before or After partner.
 */
namespace VSFlex8L
{
public sealed partial class _IVSFlexGridEvents_SinkHelper
{
    /// <summary>
    /// Advise cookie of the connection point, kept so that the sink can be unadvised.
    /// </summary>
    public int m_dwCookie;

    /// <summary>
    /// AutoSearch and combo fields come first; like every field below, each holds at most one
    /// delegate object, which may itself be multicast.
    /// </summary>
    public _IVSFlexGridEvents_EndAutoSearchEventHandler m_EndAutoSearchDelegate;
    public _IVSFlexGridEvents_StartAutoSearchEventHandler m_StartAutoSearchDelegate;
    public _IVSFlexGridEvents_ComboCloseUpEventHandler m_ComboCloseUpDelegate;
    public _IVSFlexGridEvents_ComboDropDownEventHandler m_ComboDropDownDelegate;
    public _IVSFlexGridEvents_SetupEditStyleEventHandler m_SetupEditStyleDelegate;
    public _IVSFlexGridEvents_SetupEditWindowEventHandler m_SetupEditWindowDelegate;
    public _IVSFlexGridEvents_AfterMoveRowEventHandler m_AfterMoveRowDelegate;
    public _IVSFlexGridEvents_BeforeMoveRowEventHandler m_BeforeMoveRowDelegate;
    public _IVSFlexGridEvents_CellChangedEventHandler m_CellChangedDelegate;
    /// <summary>
    /// The OLE drag-and-drop fields; the data object these events hand out crosses as the
    /// IDispatch-based VSDataObject.
    /// </summary>
    public _IVSFlexGridEvents_OLESetCustomDataObjectEventHandler m_OLESetCustomDataObjectDelegate;
    public _IVSFlexGridEvents_OLEDragDropEventHandler m_OLEDragDropDelegate;
    public _IVSFlexGridEvents_OLEDragOverEventHandler m_OLEDragOverDelegate;
    public _IVSFlexGridEvents_OLECompleteDragEventHandler m_OLECompleteDragDelegate;
    public _IVSFlexGridEvents_OLESetDataEventHandler m_OLESetDataDelegate;
    public _IVSFlexGridEvents_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;
    public _IVSFlexGridEvents_OLEStartDragEventHandler m_OLEStartDragDelegate;
    public _IVSFlexGridEvents_AfterUserFreezeEventHandler m_AfterUserFreezeDelegate;
    public _IVSFlexGridEvents_BeforeScrollTipEventHandler m_BeforeScrollTipDelegate;
    public _IVSFlexGridEvents_CellButtonClickEventHandler m_CellButtonClickDelegate;
    public _IVSFlexGridEvents_ErrorEventHandler m_ErrorDelegate;
    public _IVSFlexGridEvents_DrawCellEventHandler m_DrawCellDelegate;
    public _IVSFlexGridEvents_StartPageEventHandler m_StartPageDelegate;
    public _IVSFlexGridEvents_GetHeaderRowEventHandler m_GetHeaderRowDelegate;
    public _IVSFlexGridEvents_BeforePageBreakEventHandler m_BeforePageBreakDelegate;
    /// <summary>
    /// The Edit key fields are distinct from KeyUp, KeyPress and KeyDown further down; setting one
    /// leaves the other null.
    /// </summary>
    public _IVSFlexGridEvents_ChangeEditEventHandler m_ChangeEditDelegate;
    public _IVSFlexGridEvents_KeyUpEditEventHandler m_KeyUpEditDelegate;
    public _IVSFlexGridEvents_KeyDownEditEventHandler m_KeyDownEditDelegate;
    public _IVSFlexGridEvents_KeyPressEditEventHandler m_KeyPressEditDelegate;
    public _IVSFlexGridEvents_AfterEditEventHandler m_AfterEditDelegate;
    public _IVSFlexGridEvents_ValidateEditEventHandler m_ValidateEditDelegate;
    public _IVSFlexGridEvents_StartEditEventHandler m_StartEditDelegate;
    public _IVSFlexGridEvents_BeforeEditEventHandler m_BeforeEditDelegate;
    public _IVSFlexGridEvents_AfterCollapseEventHandler m_AfterCollapseDelegate;
    public _IVSFlexGridEvents_BeforeCollapseEventHandler m_BeforeCollapseDelegate;
    /// <summary>
    /// Before and After pairs such as these are two fields, each assigned on its own.
    /// </summary>
    public _IVSFlexGridEvents_AfterUserResizeEventHandler m_AfterUserResizeDelegate;
    public _IVSFlexGridEvents_BeforeUserResizeEventHandler m_BeforeUserResizeDelegate;
    public _IVSFlexGridEvents_AfterMoveColumnEventHandler m_AfterMoveColumnDelegate;
    public _IVSFlexGridEvents_BeforeMoveColumnEventHandler m_BeforeMoveColumnDelegate;
    public _IVSFlexGridEvents_AfterSortEventHandler m_AfterSortDelegate;
    public _IVSFlexGridEvents_BeforeSortEventHandler m_BeforeSortDelegate;
    public _IVSFlexGridEvents_CompareEventHandler m_CompareDelegate;
    public _IVSFlexGridEvents_AfterScrollEventHandler m_AfterScrollDelegate;
    public _IVSFlexGridEvents_BeforeScrollEventHandler m_BeforeScrollDelegate;
    public _IVSFlexGridEvents_AfterSelChangeEventHandler m_AfterSelChangeDelegate;
    public _IVSFlexGridEvents_BeforeSelChangeEventHandler m_BeforeSelChangeDelegate;
    public _IVSFlexGridEvents_AfterRowColChangeEventHandler m_AfterRowColChangeDelegate;
    public _IVSFlexGridEvents_BeforeRowColChangeEventHandler m_BeforeRowColChangeDelegate;
    public _IVSFlexGridEvents_BeforeMouseDownEventHandler m_BeforeMouseDownDelegate;
    public _IVSFlexGridEvents_LeaveCellEventHandler m_LeaveCellDelegate;
    public _IVSFlexGridEvents_EnterCellEventHandler m_EnterCellDelegate;
    public _IVSFlexGridEvents_RowColChangeEventHandler m_RowColChangeDelegate;
    public _IVSFlexGridEvents_SelChangeEventHandler m_SelChangeDelegate;
    public _IVSFlexGridEvents_MouseUpEventHandler m_MouseUpDelegate;
    public _IVSFlexGridEvents_MouseMoveEventHandler m_MouseMoveDelegate;
    public _IVSFlexGridEvents_MouseDownEventHandler m_MouseDownDelegate;
    public _IVSFlexGridEvents_KeyUpEventHandler m_KeyUpDelegate;
    public _IVSFlexGridEvents_KeyPressEventHandler m_KeyPressDelegate;
    public _IVSFlexGridEvents_KeyDownEventHandler m_KeyDownDelegate;
    public _IVSFlexGridEvents_DblClickEventHandler m_DblClickDelegate;
    /// <summary>
    /// m_ClickDelegate is the last of the sixty fields.
    /// </summary>
    public _IVSFlexGridEvents_ClickEventHandler m_ClickDelegate;
}
}
