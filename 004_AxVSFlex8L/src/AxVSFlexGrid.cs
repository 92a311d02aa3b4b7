/*
 * Exposes a COM grid control to Windows Forms by deriving from AxHost and passing each property
 * through to the typed interface held in ocx. The getters and setters follow two patterns. Most
 * throw InvalidActiveXStateException while ocx is null. Text, BackColor and ForeColor instead fall
 * back to the AxHost base values and store every assignment there first, so they work before the
 * COM object is present. Color properties convert between System.Drawing.Color and OLE color
 * integers at every crossing. The constructor hands the CLSID to AxHost and registers the About
 * box hook.
 */
namespace AxVSFlex8L
{
    using System.Drawing;
    using System.Windows.Forms;
    using System.Runtime.InteropServices;
    using System.ComponentModel;
    
    /// <summary>
    /// This class contains the wrapper code for the ActiveX control represented by AxVSFlex8L.VSFlexGrid.
    /// </summary>
    [ClsidAttribute("{0f026c11-5a66-4c2b-87b5-88ddebae72a1}")]
    [DesignTimeVisible(true)]
    [DefaultProperty("Text")]
    [DefaultEvent("SelChange")]
    public partial class AxVSFlexGrid : AxHost
    {
        
        /// <summary>
        /// Typed interface to the live COM object, and the single gate for every property below.
        /// While it is null, the guarded properties throw, and Text, BackColor and ForeColor serve
        /// the base AxHost values instead. Nothing here assigns it, so a freshly constructed
        /// wrapper starts in the throwing state.
        /// </summary>
        private VSFlex8L.IVSFlexGrid ocx = null;
        
        /// <summary>
        /// Instance of this namespace's AxVSFlexGridEventMulticaster type; it is a reference field,
        /// so it starts out null.
        /// </summary>
        private AxVSFlex8L.AxVSFlexGridEventMulticaster eventMulticaster;
        
        /// <summary>
        /// A WinForms ConnectionPointCookie ties an event sink object to a COM connection point.
        /// Disposing the cookie disconnects that sink, so whoever creates it also owns its release.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Private delegate slots typed with either System.EventHandler or the grid's own handler
        /// delegates. Each one is storage separate from the public event of similar name declared
        /// below, because a field-like event keeps its own storage. Assigning one of these
        /// therefore never adds or removes a subscriber of the public event.
        /// </summary>
        private System.EventHandler AxHost_ComboCloseUpEvent;
        
        private System.EventHandler AxHost_ComboDropDownEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_ComboCloseUpEventHandler ComboCloseUpEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_ComboDropDownEventHandler ComboDropDownEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_SetupEditStyleEventHandler SetupEditStyleEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_SetupEditWindowEventHandler SetupEditWindowEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_AfterMoveRowEventHandler AfterMoveRowEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_BeforeMoveRowEventHandler BeforeMoveRowEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_CellChangedEventHandler CellChangedEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_OLESetCustomDataObjectEventHandler OLESetCustomDataObjectEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_OLEDragDropEventHandler OLEDragDropEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_OLEDragOverEventHandler OLEDragOverEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_OLECompleteDragEventHandler OLECompleteDragEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_OLESetDataEventHandler OLESetDataEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_OLEGiveFeedbackEventHandler OLEGiveFeedbackEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_OLEStartDragEventHandler OLEStartDragEvent;
        
        /// <summary>
        /// Uses the plain System.EventHandler type, so anything stored here receives only a sender
        /// and EventArgs, with no grid-specific data.
        /// </summary>
        private System.EventHandler AxHost_MouseIconChangedEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_BeforeScrollTipEventHandler BeforeScrollTipEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_CellButtonClickEventHandler CellButtonClickEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_ErrorEventHandler ErrorEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_DrawCellEventHandler DrawCellEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_StartPageEventHandler StartPageEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_GetHeaderRowEventHandler GetHeaderRowEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_BeforePageBreakEventHandler BeforePageBreakEvent;
        
        private System.EventHandler AxHost_OLECompleteDragEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_KeyUpEditEventHandler KeyUpEditEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_KeyDownEditEventHandler KeyDownEditEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_KeyPressEditEventHandler KeyPressEditEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_AfterEditEventHandler AfterEditEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_ValidateEditEventHandler ValidateEditEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_StartEditEventHandler StartEditEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_BeforeEditEventHandler BeforeEditEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_AfterCollapseEventHandler AfterCollapseEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_BeforeCollapseEventHandler BeforeCollapseEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_AfterUserResizeEventHandler AfterUserResizeEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_BeforeUserResizeEventHandler BeforeUserResizeEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_AfterMoveColumnEventHandler AfterMoveColumnEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_BeforeMoveColumnEventHandler BeforeMoveColumnEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_AfterSortEventHandler AfterSortEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_BeforeSortEventHandler BeforeSortEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_CompareEventHandler CompareEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_AfterScrollEventHandler AfterScrollEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_BeforeScrollEventHandler BeforeScrollEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_AfterSelChangeEventHandler AfterSelChangeEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_BeforeSelChangeEventHandler BeforeSelChangeEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_AfterRowColChangeEventHandler AfterRowColChangeEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_BeforeRowColChangeEventHandler BeforeRowColChangeEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_BeforeMouseDownEventHandler BeforeMouseDownEvent;
        
        private System.EventHandler AxHost_DragEnterEvent;
        
        private System.EventHandler AxHost_DragLeaveEvent;
        
        private System.EventHandler AxHost_DragOverEvent;
        
        private System.EventHandler AxHost_OLEDragEnterEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_MouseUpEventHandler MouseUpEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_MouseMoveEventHandler MouseMoveEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_MouseDownEventHandler MouseDownEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_KeyUpEventHandler KeyUpEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_KeyPressEventHandler KeyPressEvent;
        
        private AxVSFlex8L._IVSFlexGridEvents_KeyDownEventHandler KeyDownEvent;
        
        private System.EventHandler AxHost_OLEDragLeaveEvent;
        
        private System.EventHandler AxHost_OLEDragOverEvent;

        /// <summary>
        /// The grid's events, raised by the RaiseOn methods that the event multicaster calls.
        /// </summary>
        public event System.EventHandler EndAutoSearch;
        /// <summary>
        /// Events typed as System.EventHandler deliver only the sender and an EventArgs. A
        /// subscriber that needs row, column or key details must read them from the grid's
        /// properties inside the handler.
        /// </summary>
        public event System.EventHandler StartAutoSearch;
        /// <summary>
        /// Events typed with the _IVSFlexGridEvents_ handler delegates pass a dedicated arguments
        /// object, so subscribers must match that delegate's exact signature rather than
        /// System.EventHandler.
        /// </summary>
        public event _IVSFlexGridEvents_ComboCloseUpEventHandler ComboCloseUp;
        public event _IVSFlexGridEvents_ComboDropDownEventHandler ComboDropDown;
        public event _IVSFlexGridEvents_SetupEditStyleEventHandler SetupEditStyle;
        public event _IVSFlexGridEvents_SetupEditWindowEventHandler SetupEditWindow;
        public event _IVSFlexGridEvents_AfterMoveRowEventHandler AfterMoveRow;
        public event _IVSFlexGridEvents_BeforeMoveRowEventHandler BeforeMoveRow;
        public event _IVSFlexGridEvents_CellChangedEventHandler CellChanged;
        public event _IVSFlexGridEvents_OLESetCustomDataObjectEventHandler OLESetCustomDataObject;
        public event _IVSFlexGridEvents_OLEDragDropEventHandler OLEDragDrop;
        public event _IVSFlexGridEvents_OLEDragOverEventHandler OLEDragOver;
        public event _IVSFlexGridEvents_OLECompleteDragEventHandler OLECompleteDrag;
        public event _IVSFlexGridEvents_OLESetDataEventHandler OLESetData;
        public event _IVSFlexGridEvents_OLEGiveFeedbackEventHandler OLEGiveFeedback;
        public event _IVSFlexGridEvents_OLEStartDragEventHandler OLEStartDrag;
        /// <summary>
        /// AfterUserFreeze is one of the plain-EventHandler events, so handlers learn only that it
        /// fired and must query Row, Col or related properties for the current state.
        /// </summary>
        public event System.EventHandler AfterUserFreeze;
        public event _IVSFlexGridEvents_BeforeScrollTipEventHandler BeforeScrollTip;
        public event _IVSFlexGridEvents_CellButtonClickEventHandler CellButtonClick;
        public event _IVSFlexGridEvents_ErrorEventHandler Error;
        public event _IVSFlexGridEvents_DrawCellEventHandler DrawCell;
        public event _IVSFlexGridEvents_StartPageEventHandler StartPage;
        public event _IVSFlexGridEvents_GetHeaderRowEventHandler GetHeaderRow;
        public event _IVSFlexGridEvents_BeforePageBreakEventHandler BeforePageBreak;
        public event System.EventHandler ChangeEdit;
        public event _IVSFlexGridEvents_KeyUpEditEventHandler KeyUpEdit;
        public event _IVSFlexGridEvents_KeyDownEditEventHandler KeyDownEdit;
        public event _IVSFlexGridEvents_KeyPressEditEventHandler KeyPressEdit;
        public event _IVSFlexGridEvents_AfterEditEventHandler AfterEdit;
        public event _IVSFlexGridEvents_ValidateEditEventHandler ValidateEdit;
        public event _IVSFlexGridEvents_StartEditEventHandler StartEdit;
        public event _IVSFlexGridEvents_BeforeEditEventHandler BeforeEdit;
        public event _IVSFlexGridEvents_AfterCollapseEventHandler AfterCollapse;
        public event _IVSFlexGridEvents_BeforeCollapseEventHandler BeforeCollapse;
        public event _IVSFlexGridEvents_AfterUserResizeEventHandler AfterUserResize;
        public event _IVSFlexGridEvents_BeforeUserResizeEventHandler BeforeUserResize;
        public event _IVSFlexGridEvents_AfterMoveColumnEventHandler AfterMoveColumn;
        public event _IVSFlexGridEvents_BeforeMoveColumnEventHandler BeforeMoveColumn;
        public event _IVSFlexGridEvents_AfterSortEventHandler AfterSort;
        public event _IVSFlexGridEvents_BeforeSortEventHandler BeforeSort;
        /// <summary>
        /// Compare uses its own handler delegate, whose arguments object is the channel between the
        /// subscriber and the grid for this event.
        /// </summary>
        public event _IVSFlexGridEvents_CompareEventHandler Compare;
        public event _IVSFlexGridEvents_AfterScrollEventHandler AfterScroll;
        public event _IVSFlexGridEvents_BeforeScrollEventHandler BeforeScroll;
        public event _IVSFlexGridEvents_AfterSelChangeEventHandler AfterSelChange;
        public event _IVSFlexGridEvents_BeforeSelChangeEventHandler BeforeSelChange;
        public event _IVSFlexGridEvents_AfterRowColChangeEventHandler AfterRowColChange;
        public event _IVSFlexGridEvents_BeforeRowColChangeEventHandler BeforeRowColChange;
        public event _IVSFlexGridEvents_BeforeMouseDownEventHandler BeforeMouseDown;
        /// <summary>
        /// LeaveCell, EnterCell, RowColChange and SelChange carry no extra data. SelChange is the
        /// DefaultEvent, so double-clicking the control in the designer generates a handler for it.
        /// </summary>
        public event System.EventHandler LeaveCell;
        public event System.EventHandler EnterCell;
        public event System.EventHandler RowColChange;
        public event System.EventHandler SelChange;
        /// <summary>
        /// DblClick is a distinct member from the DoubleClick event inherited from Control. A
        /// handler attached to one is not called for the other.
        /// </summary>
        public event System.EventHandler DblClick;
        /// <summary>
        /// The name ClickEvent keeps it separate from Control.Click. Code subscribing to Click on
        /// this wrapper does not receive what is raised through ClickEvent.
        /// </summary>
        public event System.EventHandler ClickEvent;
        
        /// <summary>
        /// The GUID string passed to AxHost must match the ClsidAttribute on the class, because
        /// AxHost uses this string to create the COM object.
        /// </summary>
        public AxVSFlexGrid() : 
                base("0f026c11-5a66-4c2b-87b5-88ddebae72a1")
        {
            // AxHost calls the registered AboutBoxDelegate when its About box is requested. Here
            // that hook points at this.About.
            this.SetAboutBoxDelegate(new AboutBoxDelegate(this.About));
        }

        /// <summary>
        /// Browsable(false) keeps FontName out of the property grid, and Hidden serialization stops
        /// the designer from writing assignments for it into generated code. DispId 1 identifies
        /// the member on the COM dispatch interface.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(1)]
        public virtual string FontName
        {
            // Reading before ocx exists has no cached fallback, unlike Text; the guard turns that
            // case into a specific exception instead of a NullReferenceException.
            get
            {
                if ((this.ocx == null))
                {
                    // The exception names both the property and PropertyGet, so a failure message
                    // says which member was read too early and in which direction.
                    throw new AxHost.InvalidActiveXStateException("FontName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontName;
            }
            // The value is sent straight to the COM object with no local copy. If ocx is null, the
            // assignment is lost and the caller gets the exception instead.
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // A null or empty string reaches the control unchanged; the wrapper itself does no
                // validation.
                this.ocx.FontName = value;
            }
        }
        
        /// <summary>
        /// FontSize is a float on both sides, so fractional sizes pass through without any
        /// conversion in the wrapper.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(2)]
        public virtual float FontSize
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Any rounding of the size is done by the control, and the getter returns whatever
                // value the interface reports back.
                return this.ocx.FontSize;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontSize = value;
            }
        }
        
        /// <summary>
        /// FontBold, FontItalic, FontStrikethru and FontUnderline each use the same guarded
        /// pass-through. The four flags are independent calls, so setting one never touches the
        /// others in the wrapper.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(3)]
        public virtual bool FontBold
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontBold", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontBold;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontBold", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontBold = value;
            }
        }
        
        [Browsable(false)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(4)]
        public virtual bool FontItalic
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontItalic", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontItalic;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontItalic", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontItalic = value;
            }
        }
        
        /// <summary>
        /// The attribute order differs from the neighbouring font properties, but attributes are
        /// unordered metadata, so the behaviour is identical.
        /// </summary>
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [DispIdAttribute(5)]
        public virtual bool FontStrikethru
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontStrikethru", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontStrikethru;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontStrikethru", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontStrikethru = value;
            }
        }
        
        [Browsable(false)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(6)]
        public virtual bool FontUnderline
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontUnderline", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontUnderline;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontUnderline", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontUnderline = value;
            }
        }
        
        /// <summary>
        /// No Browsable attribute appears here, so Rows stays visible in the property grid. Hidden
        /// serialization still keeps the designer from emitting a Rows assignment into generated
        /// code.
        /// </summary>
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(7)]
        public virtual int Rows
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Rows", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Rows;
            }
            // Any int, including zero or a negative value, is forwarded as is. A rejection by the
            // control reaches the caller as an exception from the interop call, not from this
            // wrapper.
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Rows", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Rows = value;
            }
        }
        
        /// <summary>
        /// Cols mirrors Rows: visible in the property grid, not serialized to code, and guarded by
        /// the same null check on ocx.
        /// </summary>
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(8)]
        public virtual int Cols
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Cols", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Cols;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Cols", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Cols = value;
            }
        }
        
        /// <summary>
        /// Version is a short with both a getter and a setter. Writes go to the control like any
        /// other property, with no range check in the wrapper.
        /// </summary>
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(9)]
        public virtual short Version
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Version", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Version;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Version", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Version = value;
            }
        }
        
        /// <summary>
        /// FormatString is passed through as a raw string, so any parsing of its contents happens
        /// only inside the control.
        /// </summary>
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(10)]
        public virtual string FormatString
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FormatString", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FormatString;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FormatString", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FormatString = value;
            }
        }
        
        /// <summary>
        /// FixedRows and FixedCols are forwarded independently of Rows and Cols. The wrapper does
        /// not check that fixed counts fit inside the totals.
        /// </summary>
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(11)]
        public virtual int FixedRows
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FixedRows", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FixedRows;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FixedRows", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FixedRows = value;
            }
        }
        
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(12)]
        public virtual int FixedCols
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FixedCols", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FixedCols;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FixedCols", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FixedCols = value;
            }
        }
        
        /// <summary>
        /// TopRow, LeftCol, RowSel, ColSel, Row and Col carry DispIds 13 to 18. All six are hidden
        /// from the property grid and from serialization, because they only mean something at run
        /// time against a live control.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(13)]
        public virtual int TopRow
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TopRow", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TopRow;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TopRow", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Setting TopRow only forwards the number. Whatever the control does with an
                // out-of-range row is not checked here.
                this.ocx.TopRow = value;
            }
        }
        
        [Browsable(false)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(14)]
        public virtual int LeftCol
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LeftCol", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LeftCol;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LeftCol", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LeftCol = value;
            }
        }
        
        /// <summary>
        /// RowSel and ColSel are separate round trips to COM. Reading them one after the other
        /// gives two independent answers, with no atomic snapshot of the selection.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(15)]
        public virtual int RowSel
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("RowSel", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RowSel;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("RowSel", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RowSel = value;
            }
        }
        
        [Browsable(false)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(16)]
        public virtual int ColSel
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ColSel", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ColSel;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ColSel", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ColSel = value;
            }
        }
        
        /// <summary>
        /// Row and Col are likewise independent calls. Code that sets both makes two COM calls, so
        /// the control sees an intermediate state in between.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(17)]
        public virtual int Row
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Row", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Row;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Row", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Row = value;
            }
        }
        
        [Browsable(false)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(18)]
        public virtual int Col
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Col", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Col;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Col", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Col = value;
            }
        }
        
        /// <summary>
        /// DispId 0 is the COM dispatch ID of the default member, so Text is the value used when
        /// the object is accessed without naming a property. DefaultProperty("Text") on the class
        /// matches this.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(0)]
        public override string Text
        {
            get
            {
                // Both conditions must hold. ocx must exist, and AxHost.PropsValid must report
                // that the control's properties can be queried. Otherwise the getter quietly
                // returns the cached base text instead of throwing.
                if (((this.ocx != null) 
                            && this.PropsValid()))
                {
                    return this.ocx.Text;
                }
                // Before the COM object is ready, this returns whatever was last stored in
                // base.Text, such as a value assigned before creation.
                return base.Text;
            }
            set
            {
                // base.Text is written first, so the value is kept even when ocx is null and can
                // still be read back from base while the control is unavailable.
                base.Text = value;
                // With no ocx the assignment stops after the base update and no exception is
                // thrown. If the COM setter throws, base.Text already holds the new value, so the
                // two can differ.
                if ((this.ocx != null))
                {
                    this.ocx.Text = value;
                }
            }
        }
        
        /// <summary>
        /// Browsable(true) keeps BackColor in the property grid. DispId -501 is the standard COM
        /// stock-property ID for background color, and ComAliasName records that the COM side
        /// stores it as an unsigned 32-bit value.
        /// </summary>
        [Browsable(true)]
        [ComAliasNameAttribute("System.UInt32")]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(-501)]
        public override Color BackColor
        {
            get
            {
                if (((this.ocx != null) 
                            && this.PropsValid()))
                {
                    // GetColorFromOleColor turns the control's OLE color into a Color. An OLE
                    // value of 0x00563412 holds red 0x12, green 0x34 and blue 0x56 in its low,
                    // middle and high bytes, and becomes Color.FromArgb(0x12, 0x34, 0x56).
                    return GetColorFromOleColor(this.ocx.BackColor);
                }
                // Without a ready control the base Control color is returned. This is what makes
                // the designer able to show a color before creation.
                return base.BackColor;
            }
            set
            {
                // As with Text, the base color is updated first. Control's own BackColor change
                // handling therefore runs even when there is no ocx.
                base.BackColor = value;
                if ((this.ocx != null))
                {
                    // GetOleColorFromColor packs the Color back into the OLE form. For example,
                    // Color.FromArgb(0x12, 0x34, 0x56) becomes 0x00563412, with the alpha channel
                    // left out of the result.
                    this.ocx.BackColor = GetOleColorFromColor(value);
                }
            }
        }
        
        /// <summary>
        /// ForeColor follows the same fallback-and-cache pattern as BackColor. DispId -513 is the
        /// standard COM stock-property ID for foreground color.
        /// </summary>
        [Browsable(true)]
        [ComAliasNameAttribute("System.UInt32")]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(-513)]
        public override Color ForeColor
        {
            get
            {
                if (((this.ocx != null) 
                            && this.PropsValid()))
                {
                    // The conversion is the same OLE-to-Color mapping as in BackColor, so byte
                    // order and alpha behave identically.
                    return GetColorFromOleColor(this.ocx.ForeColor);
                }
                return base.ForeColor;
            }
            set
            {
                base.ForeColor = value;
                if ((this.ocx != null))
                {
                    this.ocx.ForeColor = GetOleColorFromColor(value);
                }
            }
        }
        
        /// <summary>
        /// BackColorFixed converts colors like BackColor but keeps no base copy. While ocx is null,
        /// both reading and writing throw instead of falling back.
        /// </summary>
        [ComAliasNameAttribute("System.UInt32")]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(20)]
        public virtual Color BackColorFixed
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackColorFixed", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Every read converts fresh from the control's OLE value, so two reads return
                // equal colors only if the control reports the same value both times.
                return GetColorFromOleColor(this.ocx.BackColorFixed);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackColorFixed", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The Color is packed to OLE form before the call. Only its red, green and blue
                // bytes end up in the value the control receives.
                this.ocx.BackColorFixed = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// ForeColorFixed, BackColorSel, ForeColorSel and BackColorBkg (DispIds 21 to 24) all use
        /// this strict guarded form together with the OLE color conversion in both directions.
        /// </summary>
        [ComAliasNameAttribute("System.UInt32")]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(21)]
        public virtual Color ForeColorFixed
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ForeColorFixed", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.ForeColorFixed);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ForeColorFixed", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ForeColorFixed = GetOleColorFromColor(value);
            }
        }
        
        [ComAliasNameAttribute("System.UInt32")]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(22)]
        public virtual Color BackColorSel
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackColorSel", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.BackColorSel);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackColorSel", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BackColorSel = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Because there is no fallback, code that sets selection colors during form construction
        /// must run only once ocx is assigned, or it gets InvalidActiveXStateException.
        /// </summary>
        [ComAliasNameAttribute("System.UInt32")]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(23)]
        public virtual Color ForeColorSel
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ForeColorSel", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.ForeColorSel);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ForeColorSel", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ForeColorSel = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// BackColorBkg is the last of the converted colors; the properties after it pass through
        /// bools or enums without any conversion.
        /// </summary>
        [ComAliasNameAttribute("System.UInt32")]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(24)]
        public virtual Color BackColorBkg
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackColorBkg", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.BackColorBkg);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackColorBkg", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BackColorBkg = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// WordWrap is a plain bool round trip through the guarded pattern, with no caching on the
        /// wrapper side.
        /// </summary>
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(25)]
        public virtual bool WordWrap
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WordWrap", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.WordWrap;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WordWrap", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.WordWrap = value;
            }
        }
        
        /// <summary>
        /// TextStyle and TextStyleFixed use the VSFlex8L.TextStyleSettings enum from the interop
        /// types, so callers pass enum members and the wrapper hands them to COM unchanged.
        /// </summary>
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(26)]
        public virtual VSFlex8L.TextStyleSettings TextStyle
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TextStyle;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // An int cast to the enum type that matches no named member still compiles and is
                // forwarded, so only the control can reject it.
                this.ocx.TextStyle = value;
            }
        }
        
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(27)]
        public virtual VSFlex8L.TextStyleSettings TextStyleFixed
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextStyleFixed", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TextStyleFixed;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextStyleFixed", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TextStyleFixed = value;
            }
        }
        
        /// <summary>
        /// ScrollTrack is a guarded bool pass-through; the wrapper adds no scroll behaviour of its
        /// own.
        /// </summary>
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(28)]
        public virtual bool ScrollTrack
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ScrollTrack", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ScrollTrack;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ScrollTrack", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ScrollTrack = value;
            }
        }
        
        /// <summary>
        /// FocusRect and HighLight take VSFlex8L enum types (FocusRectSettings and
        /// ShowSelSettings). They are forwarded unchanged, like TextStyle.
        /// </summary>
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(29)]
        public virtual VSFlex8L.FocusRectSettings FocusRect
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FocusRect", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FocusRect;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FocusRect", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FocusRect = value;
            }
        }
        
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(30)]
        public virtual VSFlex8L.ShowSelSettings HighLight
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HighLight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HighLight;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HighLight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HighLight = value;
            }
        }
        
        /// <summary>
        /// Redraw is hidden from the property grid and from serialization, so the designer never
        /// writes it. Assignments to it come only from code at run time, after ocx is present.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(31)]
        public virtual VSFlex8L.RedrawSettings Redraw
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Redraw", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Redraw;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Redraw", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The RedrawSettings value goes straight to the control. Any effect of a change on
                // drawing happens inside the control, not in this wrapper.
                this.ocx.Redraw = value;
            }
        }
    }
}
