/*
 * Wraps a COM grid control for Windows Forms by deriving from AxHost and forwarding each call to
 * the IVSFlexGrid interface held in ocx. AttachInterfaces stores that interface. Every property
 * and method wrapper checks it first and throws InvalidActiveXStateException while it is null, so
 * calls work only after the control has been created and attached. Overloads that leave out
 * optional arguments fill the empty slots with Missing.Value and call the interface method through
 * reflection. CreateSink registers an event multicaster on the control's connection point, the
 * internal RaiseOn methods raise the matching .NET events, and the classes after the wrapper carry
 * each event's arguments as public fields.
 */
namespace AxVSFlex8L {


    public partial class AxVSFlexGrid : System.Windows.Forms.AxHost {
        /// <summary>
        /// Reads an AlignmentSettings value for column col from the control. The index is forwarded
        /// without any range check, so the COM object decides what an out-of-range col does. The
        /// ocx check, repeated in every wrapper below, throws InvalidActiveXStateException instead
        /// of letting a NullReferenceException escape, which tells the caller the control is not
        /// attached yet.
        /// </summary>
        public virtual VSFlex8L.AlignmentSettings get_FixedAlignment(int col) {
            if ((this.ocx == null)) {
                // The first argument names the member and the second marks the call as a property
                // read; both only label the exception and do not change what gets called.
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_FixedAlignment", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return this.ocx.get_FixedAlignment(col);
        }
        
        /// <summary>
        /// Passes level through unchanged as a short. No range is enforced here, so any short
        /// value, negative ones included, reaches the control.
        /// </summary>
        public virtual void Outline(short level) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Outline", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Outline(level);
        }
        
        /// <summary>
        /// Forwards to the control's own Refresh. This method is not an override of the inherited
        /// Control.Refresh, so code that calls Refresh on this wrapper never runs it and must call
        /// CtlRefresh to reach the control.
        /// </summary>
        public virtual void CtlRefresh() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlRefresh", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Refresh();
        }
        
        /// <summary>
        /// Calls the ten-parameter Subtotal with only function supplied. The array holds that one
        /// value and then nine Missing.Value entries, one for each trailing parameter in the order
        /// groupOn, totalOn, format, backColor, foreColor, fontBold, caption, matchFrom, totalOnly.
        /// MethodInfo.Invoke treats Missing.Value as an omitted optional argument. The array length
        /// must equal the interface method's parameter count, or Invoke throws
        /// TargetParameterCountException.
        /// </summary>
        public virtual void Subtotal(VSFlex8L.SubtotalSettings function) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Subtotal", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[] {
                    function,
                    System.Reflection.Missing.Value,
                    System.Reflection.Missing.Value,
                    System.Reflection.Missing.Value,
                    System.Reflection.Missing.Value,
                    System.Reflection.Missing.Value,
                    System.Reflection.Missing.Value,
                    System.Reflection.Missing.Value,
                    System.Reflection.Missing.Value,
                    System.Reflection.Missing.Value};
            // The method is looked up on the interface type, not on ocx's runtime type, and by
            // name alone. This relies on IVSFlexGrid declaring exactly one Subtotal; a second one
            // would make GetMethod throw AmbiguousMatchException.
            System.Type impType = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo methInfo = impType.GetMethod("Subtotal");
            // Because the call goes through reflection, an error raised by the control arrives
            // wrapped in TargetInvocationException. The ten-argument overload below lets the same
            // error surface directly.
            methInfo.Invoke(this.ocx, paramsArray);
        }
        
        /// <summary>
        /// Forwards all ten arguments in one direct call. The nine object parameters are passed
        /// exactly as given, so a caller can leave a slot out by passing Missing.Value, as the
        /// one-argument overload does for all nine.
        /// </summary>
        public virtual void Subtotal(VSFlex8L.SubtotalSettings function, object groupOn, object totalOn, object format, object backColor, object foreColor, object fontBold, object caption, object matchFrom, object totalOnly) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Subtotal", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Subtotal(function, groupOn, totalOn, format, backColor, foreColor, fontBold, caption, matchFrom, totalOnly);
        }
        
        /// <summary>
        /// Writes the control's IsSubtotal flag for row. The row index is forwarded without checks,
        /// and get_IsSubtotal below reads the same flag back.
        /// </summary>
        public virtual void set_IsSubtotal(int row, bool pVal) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_IsSubtotal", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            this.ocx.set_IsSubtotal(row, pVal);
        }
        
        /// <summary>
        /// Returns the flag for row that set_IsSubtotal writes. The value comes straight from the
        /// control, with no caching on the .NET side.
        /// </summary>
        public virtual bool get_IsSubtotal(int row) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_IsSubtotal", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return this.ocx.get_IsSubtotal(row);
        }
        
        /// <summary>
        /// Takes the same row and column pair as get_TextMatrix but returns a double, while
        /// get_TextMatrix returns a string.
        /// </summary>
        public virtual double get_ValueMatrix(int row, int col) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ValueMatrix", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return this.ocx.get_ValueMatrix(row, col);
        }
        
        /// <summary>
        /// Takes no coordinates, so the cell it acts on is decided by the control's own current
        /// state.
        /// </summary>
        public virtual void EditCell() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditCell", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.EditCell();
        }
        
        /// <summary>
        /// Parameterless Clear sends Missing.Value for both where and what through reflection. It
        /// follows the same pattern as the one-argument Subtotal, including the
        /// TargetInvocationException wrapping.
        /// </summary>
        public virtual void Clear() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Clear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[] {
                    System.Reflection.Missing.Value,
                    System.Reflection.Missing.Value};
            System.Type impType = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo methInfo = impType.GetMethod("Clear");
            methInfo.Invoke(this.ocx, paramsArray);
        }
        
        /// <summary>
        /// Direct two-argument form. Both where and what are objects, so callers may pass numbers,
        /// other values or Missing.Value, and nothing is checked here.
        /// </summary>
        public virtual void Clear(object where, object what) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Clear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Clear(where, what);
        }
        
        /// <summary>
        /// Writes pVal as the text at row and col, and get_TextMatrix reads it back. The string is
        /// forwarded as given, with no trimming or conversion.
        /// </summary>
        public virtual void set_TextMatrix(int row, int col, string pVal) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_TextMatrix", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            this.ocx.set_TextMatrix(row, col, pVal);
        }
        
        public virtual string get_TextMatrix(int row, int col) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_TextMatrix", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return this.ocx.get_TextMatrix(row, col);
        }
        
        /// <summary>
        /// Passes a single Missing.Value for row, so the control decides which row is removed when
        /// none is given. Because the call is reflective, any control error arrives wrapped in
        /// TargetInvocationException.
        /// </summary>
        public virtual void RemoveItem() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveItem", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[] {
                    System.Reflection.Missing.Value};
            System.Type impType = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo methInfo = impType.GetMethod("RemoveItem");
            methInfo.Invoke(this.ocx, paramsArray);
        }
        
        /// <summary>
        /// row is typed object, so it can carry either an index or Missing.Value. It is forwarded
        /// unchanged.
        /// </summary>
        public virtual void RemoveItem(object row) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveItem", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RemoveItem(row);
        }
        
        /// <summary>
        /// Adds item with the row argument left out. The array holds item and then one
        /// Missing.Value, and its two entries must match the interface method's two parameters for
        /// the reflective Invoke to succeed.
        /// </summary>
        public virtual void AddItem(string item) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddItem", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[] {
                    item,
                    System.Reflection.Missing.Value};
            System.Type impType = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo methInfo = impType.GetMethod("AddItem");
            methInfo.Invoke(this.ocx, paramsArray);
        }
        
        /// <summary>
        /// Direct form that forwards item and row unchanged. Because row is an object, it accepts
        /// either a position or Missing.Value.
        /// </summary>
        public virtual void AddItem(string item, object row) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddItem", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AddItem(item, row);
        }
        
        /// <summary>
        /// pVal goes to the control as an object, and get_ColData returns object, so a caller must
        /// cast the result back to whatever type it stored.
        /// </summary>
        public virtual void set_ColData(int col, object pVal) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColData", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            this.ocx.set_ColData(col, pVal);
        }
        
        public virtual object get_ColData(int col) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColData", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return this.ocx.get_ColData(col);
        }
        
        /// <summary>
        /// Same pattern as set_ColData, keyed by row instead of column; get_RowData returns object
        /// and needs the same cast.
        /// </summary>
        public virtual void set_RowData(int row, object pVal) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_RowData", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            this.ocx.set_RowData(row, pVal);
        }
        
        public virtual object get_RowData(int row) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_RowData", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return this.ocx.get_RowData(row);
        }
        
        /// <summary>
        /// Forwards col and param0 unchanged, in that order. Both are ints, and any range rules
        /// belong to the control.
        /// </summary>
        public virtual void set_ColPosition(int col, int param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColPosition", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            this.ocx.set_ColPosition(col, param0);
        }
        
        /// <summary>
        /// Row counterpart of set_ColPosition, with the same argument order: the row index first,
        /// then param0.
        /// </summary>
        public virtual void set_RowPosition(int row, int param0) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_RowPosition", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            this.ocx.set_RowPosition(row, param0);
        }
        
        /// <summary>
        /// Writes the merge flag for column col, which get_MergeCol reads back. set_MergeRow and
        /// get_MergeRow do the same for rows.
        /// </summary>
        public virtual void set_MergeCol(int col, bool pVal) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_MergeCol", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            this.ocx.set_MergeCol(col, pVal);
        }
        
        public virtual bool get_MergeCol(int col) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_MergeCol", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return this.ocx.get_MergeCol(col);
        }
        
        public virtual void set_MergeRow(int row, bool pVal) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_MergeRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            this.ocx.set_MergeRow(row, pVal);
        }
        
        public virtual bool get_MergeRow(int row) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_MergeRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return this.ocx.get_MergeRow(row);
        }
        
        /// <summary>
        /// Writes pVal as the height of row with no unit conversion, so the control receives the
        /// number exactly as passed.
        /// </summary>
        public virtual void set_RowHeight(int row, int pVal) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_RowHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            this.ocx.set_RowHeight(row, pVal);
        }
        
        public virtual int get_RowHeight(int row) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_RowHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return this.ocx.get_RowHeight(row);
        }
        
        /// <summary>
        /// Column counterpart of set_RowHeight. pVal is forwarded unconverted, so a value read by
        /// get_ColWidth can be written back unchanged.
        /// </summary>
        public virtual void set_ColWidth(int col, int pVal) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            this.ocx.set_ColWidth(col, pVal);
        }
        
        public virtual int get_ColWidth(int col) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return this.ocx.get_ColWidth(col);
        }
        
        /// <summary>
        /// Uses the same AlignmentSettings type as get_ColAlignment and get_FixedAlignment, so
        /// values can be copied between these members without a cast.
        /// </summary>
        public virtual void set_ColAlignment(int col, VSFlex8L.AlignmentSettings pVal) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColAlignment", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            this.ocx.set_ColAlignment(col, pVal);
        }
        
        public virtual VSFlex8L.AlignmentSettings get_ColAlignment(int col) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColAlignment", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return this.ocx.get_ColAlignment(col);
        }
        
        /// <summary>
        /// Forwards with no arguments and no return value; the ocx check is the only work done on
        /// the .NET side.
        /// </summary>
        public virtual void About() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("About", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.About();
        }
        
        /// <summary>
        /// Builds the event path. The multicaster is created with a reference to this wrapper, and
        /// the cookie connects it to the control as the sink for _IVSFlexGridEvents. The cookie is
        /// kept so that DetachSink can disconnect it later. The source passed is this.ocx, so this
        /// step depends on AttachInterfaces having set ocx. Any exception is swallowed, which
        /// leaves the grid callable but with no notifications arriving through the sink.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxVSFlexGridEventMulticaster(this);
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(VSFlex8L._IVSFlexGridEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Disconnects the sink that CreateSink stored. If CreateSink failed before assigning the
        /// cookie, this.cookie may be null and the call throws. The empty catch absorbs that, so
        /// DetachSink returns normally whether or not events were ever attached.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Casts the object from GetOcx to IVSFlexGrid and stores it in ocx, which every wrapper
        /// above checks. If GetOcx or the cast throws, the exception is discarded and ocx keeps its
        /// previous value. With no earlier value, each wrapper then throws
        /// InvalidActiveXStateException instead of the original error.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((VSFlex8L.IVSFlexGrid)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Every RaiseOn method follows this pattern: it invokes the matching event with the sender
        /// and arguments it received, and does nothing when no handler is subscribed. The methods
        /// are internal, so only code in this assembly can raise the events. System.EventArgs here
        /// carries no data.
        /// </summary>
        internal void RaiseOnEndAutoSearch(object sender, System.EventArgs e) {
            if ((this.EndAutoSearch != null)) {
                this.EndAutoSearch(sender, e);
            }
        }
        
        internal void RaiseOnStartAutoSearch(object sender, System.EventArgs e) {
            if ((this.StartAutoSearch != null)) {
                this.StartAutoSearch(sender, e);
            }
        }
        
        /// <summary>
        /// The argument classes are reference types, so every handler gets the same e instance. A
        /// field such as finishEdit changed by one handler is seen by later handlers, and by the
        /// code that called this method once it returns.
        /// </summary>
        internal void RaiseOnComboCloseUp(object sender, _IVSFlexGridEvents_ComboCloseUpEvent e) {
            if ((this.ComboCloseUp != null)) {
                this.ComboCloseUp(sender, e);
            }
        }
        
        internal void RaiseOnComboDropDown(object sender, _IVSFlexGridEvents_ComboDropDownEvent e) {
            if ((this.ComboDropDown != null)) {
                this.ComboDropDown(sender, e);
            }
        }
        
        /// <summary>
        /// style and styleEx are plain int fields on e. A handler can replace them on the shared
        /// instance, and the caller sees the new values after this returns.
        /// </summary>
        internal void RaiseOnSetupEditStyle(object sender, _IVSFlexGridEvents_SetupEditStyleEvent e) {
            if ((this.SetupEditStyle != null)) {
                this.SetupEditStyle(sender, e);
            }
        }
        
        internal void RaiseOnSetupEditWindow(object sender, _IVSFlexGridEvents_SetupEditWindowEvent e) {
            if ((this.SetupEditWindow != null)) {
                this.SetupEditWindow(sender, e);
            }
        }
        
        /// <summary>
        /// AfterMoveRow and BeforeMoveRow are separate events with separate argument classes of the
        /// same shape, so a handler subscribed to one never receives the other.
        /// </summary>
        internal void RaiseOnAfterMoveRow(object sender, _IVSFlexGridEvents_AfterMoveRowEvent e) {
            if ((this.AfterMoveRow != null)) {
                this.AfterMoveRow(sender, e);
            }
        }
        
        internal void RaiseOnBeforeMoveRow(object sender, _IVSFlexGridEvents_BeforeMoveRowEvent e) {
            if ((this.BeforeMoveRow != null)) {
                this.BeforeMoveRow(sender, e);
            }
        }
        
        internal void RaiseOnCellChanged(object sender, _IVSFlexGridEvents_CellChangedEvent e) {
            if ((this.CellChanged != null)) {
                this.CellChanged(sender, e);
            }
        }
        
        internal void RaiseOnOLESetCustomDataObject(object sender, _IVSFlexGridEvents_OLESetCustomDataObjectEvent e) {
            if ((this.OLESetCustomDataObject != null)) {
                this.OLESetCustomDataObject(sender, e);
            }
        }
        
        internal void RaiseOnOLEDragDrop(object sender, _IVSFlexGridEvents_OLEDragDropEvent e) {
            if ((this.OLEDragDrop != null)) {
                this.OLEDragDrop(sender, e);
            }
        }
        
        /// <summary>
        /// The OLEDragOver argument has every field of the OLEDragDrop argument plus state. The two
        /// are different classes, so one handler method cannot take both argument types.
        /// </summary>
        internal void RaiseOnOLEDragOver(object sender, _IVSFlexGridEvents_OLEDragOverEvent e) {
            if ((this.OLEDragOver != null)) {
                this.OLEDragOver(sender, e);
            }
        }
        
        internal void RaiseOnOLECompleteDrag(object sender, _IVSFlexGridEvents_OLECompleteDragEvent e) {
            if ((this.OLECompleteDrag != null)) {
                this.OLECompleteDrag(sender, e);
            }
        }
        
        internal void RaiseOnOLESetData(object sender, _IVSFlexGridEvents_OLESetDataEvent e) {
            if ((this.OLESetData != null)) {
                this.OLESetData(sender, e);
            }
        }
        
        internal void RaiseOnOLEGiveFeedback(object sender, _IVSFlexGridEvents_OLEGiveFeedbackEvent e) {
            if ((this.OLEGiveFeedback != null)) {
                this.OLEGiveFeedback(sender, e);
            }
        }
        
        internal void RaiseOnOLEStartDrag(object sender, _IVSFlexGridEvents_OLEStartDragEvent e) {
            if ((this.OLEStartDrag != null)) {
                this.OLEStartDrag(sender, e);
            }
        }
        
        internal void RaiseOnAfterUserFreeze(object sender, System.EventArgs e) {
            if ((this.AfterUserFreeze != null)) {
                this.AfterUserFreeze(sender, e);
            }
        }
        
        internal void RaiseOnBeforeScrollTip(object sender, _IVSFlexGridEvents_BeforeScrollTipEvent e) {
            if ((this.BeforeScrollTip != null)) {
                this.BeforeScrollTip(sender, e);
            }
        }
        
        internal void RaiseOnCellButtonClick(object sender, _IVSFlexGridEvents_CellButtonClickEvent e) {
            if ((this.CellButtonClick != null)) {
                this.CellButtonClick(sender, e);
            }
        }
        
        /// <summary>
        /// e carries errorCode and showMsgBox. A handler can change showMsgBox on the shared
        /// instance, and the caller sees the change after return.
        /// </summary>
        internal void RaiseOnError(object sender, _IVSFlexGridEvents_ErrorEvent e) {
            if ((this.Error != null)) {
                this.Error(sender, e);
            }
        }
        
        /// <summary>
        /// Handlers receive the cell position, its four edges and a done flag on e. Setting done on
        /// the shared instance is visible to the caller once this returns.
        /// </summary>
        internal void RaiseOnDrawCell(object sender, _IVSFlexGridEvents_DrawCellEvent e) {
            if ((this.DrawCell != null)) {
                this.DrawCell(sender, e);
            }
        }
        
        internal void RaiseOnStartPage(object sender, _IVSFlexGridEvents_StartPageEvent e) {
            if ((this.StartPage != null)) {
                this.StartPage(sender, e);
            }
        }
        
        internal void RaiseOnGetHeaderRow(object sender, _IVSFlexGridEvents_GetHeaderRowEvent e) {
            if ((this.GetHeaderRow != null)) {
                this.GetHeaderRow(sender, e);
            }
        }
        
        internal void RaiseOnBeforePageBreak(object sender, _IVSFlexGridEvents_BeforePageBreakEvent e) {
            if ((this.BeforePageBreak != null)) {
                this.BeforePageBreak(sender, e);
            }
        }
        
        internal void RaiseOnChangeEdit(object sender, System.EventArgs e) {
            if ((this.ChangeEdit != null)) {
                this.ChangeEdit(sender, e);
            }
        }
        
        /// <summary>
        /// Distinct from KeyUpEvent below: this event's argument carries row and col along with the
        /// key data, while KeyUpEvent uses a different argument class.
        /// </summary>
        internal void RaiseOnKeyUpEdit(object sender, _IVSFlexGridEvents_KeyUpEditEvent e) {
            if ((this.KeyUpEdit != null)) {
                this.KeyUpEdit(sender, e);
            }
        }
        
        internal void RaiseOnKeyDownEdit(object sender, _IVSFlexGridEvents_KeyDownEditEvent e) {
            if ((this.KeyDownEdit != null)) {
                this.KeyDownEdit(sender, e);
            }
        }
        
        internal void RaiseOnKeyPressEdit(object sender, _IVSFlexGridEvents_KeyPressEditEvent e) {
            if ((this.KeyPressEdit != null)) {
                this.KeyPressEdit(sender, e);
            }
        }
        
        internal void RaiseOnAfterEdit(object sender, _IVSFlexGridEvents_AfterEditEvent e) {
            if ((this.AfterEdit != null)) {
                this.AfterEdit(sender, e);
            }
        }
        
        internal void RaiseOnValidateEdit(object sender, _IVSFlexGridEvents_ValidateEditEvent e) {
            if ((this.ValidateEdit != null)) {
                this.ValidateEdit(sender, e);
            }
        }
        
        internal void RaiseOnStartEdit(object sender, _IVSFlexGridEvents_StartEditEvent e) {
            if ((this.StartEdit != null)) {
                this.StartEdit(sender, e);
            }
        }
        
        internal void RaiseOnBeforeEdit(object sender, _IVSFlexGridEvents_BeforeEditEvent e) {
            if ((this.BeforeEdit != null)) {
                this.BeforeEdit(sender, e);
            }
        }
        
        internal void RaiseOnAfterCollapse(object sender, _IVSFlexGridEvents_AfterCollapseEvent e) {
            if ((this.AfterCollapse != null)) {
                this.AfterCollapse(sender, e);
            }
        }
        
        internal void RaiseOnBeforeCollapse(object sender, _IVSFlexGridEvents_BeforeCollapseEvent e) {
            if ((this.BeforeCollapse != null)) {
                this.BeforeCollapse(sender, e);
            }
        }
        
        internal void RaiseOnAfterUserResize(object sender, _IVSFlexGridEvents_AfterUserResizeEvent e) {
            if ((this.AfterUserResize != null)) {
                this.AfterUserResize(sender, e);
            }
        }
        
        internal void RaiseOnBeforeUserResize(object sender, _IVSFlexGridEvents_BeforeUserResizeEvent e) {
            if ((this.BeforeUserResize != null)) {
                this.BeforeUserResize(sender, e);
            }
        }
        
        internal void RaiseOnAfterMoveColumn(object sender, _IVSFlexGridEvents_AfterMoveColumnEvent e) {
            if ((this.AfterMoveColumn != null)) {
                this.AfterMoveColumn(sender, e);
            }
        }
        
        internal void RaiseOnBeforeMoveColumn(object sender, _IVSFlexGridEvents_BeforeMoveColumnEvent e) {
            if ((this.BeforeMoveColumn != null)) {
                this.BeforeMoveColumn(sender, e);
            }
        }
        
        internal void RaiseOnAfterSort(object sender, _IVSFlexGridEvents_AfterSortEvent e) {
            if ((this.AfterSort != null)) {
                this.AfterSort(sender, e);
            }
        }
        
        internal void RaiseOnBeforeSort(object sender, _IVSFlexGridEvents_BeforeSortEvent e) {
            if ((this.BeforeSort != null)) {
                this.BeforeSort(sender, e);
            }
        }
        
        internal void RaiseOnCompare(object sender, _IVSFlexGridEvents_CompareEvent e) {
            if ((this.Compare != null)) {
                this.Compare(sender, e);
            }
        }
        
        internal void RaiseOnAfterScroll(object sender, _IVSFlexGridEvents_AfterScrollEvent e) {
            if ((this.AfterScroll != null)) {
                this.AfterScroll(sender, e);
            }
        }
        
        internal void RaiseOnBeforeScroll(object sender, _IVSFlexGridEvents_BeforeScrollEvent e) {
            if ((this.BeforeScroll != null)) {
                this.BeforeScroll(sender, e);
            }
        }
        
        internal void RaiseOnAfterSelChange(object sender, _IVSFlexGridEvents_AfterSelChangeEvent e) {
            if ((this.AfterSelChange != null)) {
                this.AfterSelChange(sender, e);
            }
        }
        
        internal void RaiseOnBeforeSelChange(object sender, _IVSFlexGridEvents_BeforeSelChangeEvent e) {
            if ((this.BeforeSelChange != null)) {
                this.BeforeSelChange(sender, e);
            }
        }
        
        internal void RaiseOnAfterRowColChange(object sender, _IVSFlexGridEvents_AfterRowColChangeEvent e) {
            if ((this.AfterRowColChange != null)) {
                this.AfterRowColChange(sender, e);
            }
        }
        
        internal void RaiseOnBeforeRowColChange(object sender, _IVSFlexGridEvents_BeforeRowColChangeEvent e) {
            if ((this.BeforeRowColChange != null)) {
                this.BeforeRowColChange(sender, e);
            }
        }
        
        internal void RaiseOnBeforeMouseDown(object sender, _IVSFlexGridEvents_BeforeMouseDownEvent e) {
            if ((this.BeforeMouseDown != null)) {
                this.BeforeMouseDown(sender, e);
            }
        }
        
        /// <summary>
        /// LeaveCell, EnterCell, RowColChange and SelChange all pass System.EventArgs, so any
        /// position a handler needs must be read from the control, not from e.
        /// </summary>
        internal void RaiseOnLeaveCell(object sender, System.EventArgs e) {
            if ((this.LeaveCell != null)) {
                this.LeaveCell(sender, e);
            }
        }
        
        internal void RaiseOnEnterCell(object sender, System.EventArgs e) {
            if ((this.EnterCell != null)) {
                this.EnterCell(sender, e);
            }
        }
        
        internal void RaiseOnRowColChange(object sender, System.EventArgs e) {
            if ((this.RowColChange != null)) {
                this.RowColChange(sender, e);
            }
        }
        
        internal void RaiseOnSelChange(object sender, System.EventArgs e) {
            if ((this.SelChange != null)) {
                this.SelChange(sender, e);
            }
        }
        
        /// <summary>
        /// Raises only MouseUpEvent; the inherited Control.MouseUp event is not raised here, so
        /// subscribers must attach to MouseUpEvent to get these notifications.
        /// </summary>
        internal void RaiseOnMouseUpEvent(object sender, _IVSFlexGridEvents_MouseUpEvent e) {
            if ((this.MouseUpEvent != null)) {
                this.MouseUpEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseMoveEvent(object sender, _IVSFlexGridEvents_MouseMoveEvent e) {
            if ((this.MouseMoveEvent != null)) {
                this.MouseMoveEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseDownEvent(object sender, _IVSFlexGridEvents_MouseDownEvent e) {
            if ((this.MouseDownEvent != null)) {
                this.MouseDownEvent(sender, e);
            }
        }
        
        /// <summary>
        /// As with the mouse events, only KeyUpEvent is raised, not the inherited Control.KeyUp.
        /// </summary>
        internal void RaiseOnKeyUpEvent(object sender, _IVSFlexGridEvents_KeyUpEvent e) {
            if ((this.KeyUpEvent != null)) {
                this.KeyUpEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyPressEvent(object sender, _IVSFlexGridEvents_KeyPressEvent e) {
            if ((this.KeyPressEvent != null)) {
                this.KeyPressEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyDownEvent(object sender, _IVSFlexGridEvents_KeyDownEvent e) {
            if ((this.KeyDownEvent != null)) {
                this.KeyDownEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Raises DblClick, a different member from the inherited Control.DoubleClick, which this
        /// method does not touch.
        /// </summary>
        internal void RaiseOnDblClick(object sender, System.EventArgs e) {
            if ((this.DblClick != null)) {
                this.DblClick(sender, e);
            }
        }
        
        /// <summary>
        /// Raises ClickEvent only; handlers attached to the inherited Control.Click are not called
        /// by this method.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, System.EventArgs e) {
            if ((this.ClickEvent != null)) {
                this.ClickEvent(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Holds the arguments of a ComboCloseUp notification as public fields, not properties, so
    /// handlers read and assign them directly. row and col are ints, and finishEdit is the only
    /// boolean.
    /// </summary>
    public class _IVSFlexGridEvents_ComboCloseUpEvent {
        
        public int row;
        
        public int col;
        
        public bool finishEdit;

        /// <summary>
        /// Copies the three values in parameter order. Nothing is validated, so negative indexes
        /// are stored as given.
        /// </summary>
        public _IVSFlexGridEvents_ComboCloseUpEvent(int row, int col, bool finishEdit) {
            this.row = row;
            this.col = col;
            this.finishEdit = finishEdit;
        }
    }
    
    /// <summary>
    /// Has the same row and col shape as the CellChanged and CellButtonClick argument classes but
    /// is a distinct type, so an instance of one cannot be passed where another is expected.
    /// </summary>
    public class _IVSFlexGridEvents_ComboDropDownEvent {
        
        public int row;
        
        public int col;

        public _IVSFlexGridEvents_ComboDropDownEvent(int row, int col) {
            this.row = row;
            this.col = col;
        }
    }

    /// <summary>
    /// style and styleEx are raw ints, not enums. No mapping happens here, so handlers test or
    /// combine them as integers.
    /// </summary>
    public class _IVSFlexGridEvents_SetupEditStyleEvent {

        public int row;

        public int col;

        public bool isCombo;

        public int style;

        public int styleEx;

        public _IVSFlexGridEvents_SetupEditStyleEvent(int row, int col, bool isCombo, int style, int styleEx) {
            this.row = row;
            this.col = col;
            this.isCombo = isCombo;
            this.style = style;
            this.styleEx = styleEx;
        }
    }

    /// <summary>
    /// editWindow is stored as an int exactly as received; code that needs another representation
    /// must convert it itself.
    /// </summary>
    public class _IVSFlexGridEvents_SetupEditWindowEvent {

        public int row;

        public int col;

        public int editWindow;

        public bool isCombo;

        public _IVSFlexGridEvents_SetupEditWindowEvent(int row, int col, int editWindow, bool isCombo) {
            this.row = row;
            this.col = col;
            this.editWindow = editWindow;
            this.isCombo = isCombo;
        }
    }

    /// <summary>
    /// row and position are both ints, and the constructor takes them in that order. Passing them
    /// swapped still compiles, so call sites must keep the order.
    /// </summary>
    public class _IVSFlexGridEvents_AfterMoveRowEvent {

        public int row;

        public int position;

        public _IVSFlexGridEvents_AfterMoveRowEvent(int row, int position) {
            this.row = row;
            this.position = position;
        }
    }

    /// <summary>
    /// Same layout and constructor order as the AfterMoveRow argument class, but a separate type.
    /// </summary>
    public class _IVSFlexGridEvents_BeforeMoveRowEvent {

        public int row;

        public int position;

        public _IVSFlexGridEvents_BeforeMoveRowEvent(int row, int position) {
            this.row = row;
            this.position = position;
        }
    }

    public class _IVSFlexGridEvents_CellChangedEvent {

        public int row;

        public int col;

        public _IVSFlexGridEvents_CellChangedEvent(int row, int col) {
            this.row = row;
            this.col = col;
        }
    }

    /// <summary>
    /// customDataObject is typed object and is not checked here. A handler can assign any object to
    /// it on the shared instance.
    /// </summary>
    public class _IVSFlexGridEvents_OLESetCustomDataObjectEvent {

        public object customDataObject;

        public _IVSFlexGridEvents_OLESetCustomDataObjectEvent(object customDataObject) {
            this.customDataObject = customDataObject;
        }
    }

    /// <summary>
    /// x and y are floats while button and shift are shorts. They are not converted to MouseButtons
    /// or Keys, so handlers must interpret the raw numbers.
    /// </summary>
    public class _IVSFlexGridEvents_OLEDragDropEvent {

        public VSFlex8L.VSDataObject data;

        public int effect;

        public short button;

        public short shift;

        public float x;

        public float y;

        public _IVSFlexGridEvents_OLEDragDropEvent(VSFlex8L.VSDataObject data, int effect, short button, short shift, float x, float y) {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _IVSFlexGridEvents_OLEDragOverEvent {

        public VSFlex8L.VSDataObject data;

        public int effect;

        public short button;

        public short shift;

        public float x;

        public float y;

        public short state;

        /// <summary>
        /// Takes seven arguments with state last; each one is copied unchanged into the field of
        /// the same name.
        /// </summary>
        public _IVSFlexGridEvents_OLEDragOverEvent(VSFlex8L.VSDataObject data, int effect, short button, short shift, float x, float y, short state) {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
            this.state = state;
        }
    }

    /// <summary>
    /// effect is the only field and is kept as an int, not as a flags enum.
    /// </summary>
    public class _IVSFlexGridEvents_OLECompleteDragEvent {

        public int effect;

        public _IVSFlexGridEvents_OLECompleteDragEvent(int effect) {
            this.effect = effect;
        }
    }

    /// <summary>
    /// dataFormat is a short, copied as received alongside data.
    /// </summary>
    public class _IVSFlexGridEvents_OLESetDataEvent {

        public VSFlex8L.VSDataObject data;

        public short dataFormat;

        public _IVSFlexGridEvents_OLESetDataEvent(VSFlex8L.VSDataObject data, short dataFormat) {
            this.data = data;
            this.dataFormat = dataFormat;
        }
    }

    /// <summary>
    /// effect is an int and defaultCursors a bool. Both are writable on the shared instance.
    /// </summary>
    public class _IVSFlexGridEvents_OLEGiveFeedbackEvent {

        public int effect;

        public bool defaultCursors;

        public _IVSFlexGridEvents_OLEGiveFeedbackEvent(int effect, bool defaultCursors) {
            this.effect = effect;
            this.defaultCursors = defaultCursors;
        }
    }

    /// <summary>
    /// allowedEffects is an int as received; no flags type is applied to it.
    /// </summary>
    public class _IVSFlexGridEvents_OLEStartDragEvent {

        public VSFlex8L.VSDataObject data;

        public int allowedEffects;

        public _IVSFlexGridEvents_OLEStartDragEvent(VSFlex8L.VSDataObject data, int allowedEffects) {
            this.data = data;
            this.allowedEffects = allowedEffects;
        }
    }

    /// <summary>
    /// Carries only row. Unlike most argument classes here, it has no column.
    /// </summary>
    public class _IVSFlexGridEvents_BeforeScrollTipEvent {

        public int row;

        public _IVSFlexGridEvents_BeforeScrollTipEvent(int row) {
            this.row = row;
        }
    }

    public class _IVSFlexGridEvents_CellButtonClickEvent {

        public int row;

        public int col;

        public _IVSFlexGridEvents_CellButtonClickEvent(int row, int col) {
            this.row = row;
            this.col = col;
        }
    }

    /// <summary>
    /// errorCode and showMsgBox are copied as received. Both remain writable after construction.
    /// </summary>
    public class _IVSFlexGridEvents_ErrorEvent {

        public int errorCode;

        public bool showMsgBox;

        public _IVSFlexGridEvents_ErrorEvent(int errorCode, bool showMsgBox) {
            this.errorCode = errorCode;
            this.showMsgBox = showMsgBox;
        }
    }

    /// <summary>
    /// Gives the cell's bounds as four edges rather than as an origin and a size. Width is right
    /// minus left, so left 10 and right 50 give 40; height is bottom minus top in the same way. hDC
    /// is an int exactly as received.
    /// </summary>
    public class _IVSFlexGridEvents_DrawCellEvent {

        public int hDC;

        public int row;

        public int col;

        public int left;

        public int top;

        public int right;

        public int bottom;

        /// <summary>
        /// done starts as the value passed to the constructor and can be changed by a handler on
        /// the shared instance.
        /// </summary>
        public bool done;

        public _IVSFlexGridEvents_DrawCellEvent(int hDC, int row, int col, int left, int top, int right, int bottom, bool done) {
            this.hDC = hDC;
            this.row = row;
            this.col = col;
            this.left = left;
            this.top = top;
            this.right = right;
            this.bottom = bottom;
            this.done = done;
        }
    }

    /// <summary>
    /// page is an int and cancel a bool, both copied unchanged. A handler can set cancel on the
    /// instance, and the caller sees it after the event.
    /// </summary>
    public class _IVSFlexGridEvents_StartPageEvent {

        public int hDC;

        public int page;

        public bool cancel;

        public _IVSFlexGridEvents_StartPageEvent(int hDC, int page, bool cancel) {
            this.hDC = hDC;
            this.page = page;
            this.cancel = cancel;
        }
    }

    /// <summary>
    /// row and headerRow are both ints, and headerRow is writable, so a handler can change it
    /// before the caller reads the instance back.
    /// </summary>
    public class _IVSFlexGridEvents_GetHeaderRowEvent {

        public int row;

        public int headerRow;

        public _IVSFlexGridEvents_GetHeaderRowEvent(int row, int headerRow) {
            this.row = row;
            this.headerRow = headerRow;
        }
    }

    /// <summary>
    /// breakOK starts as the constructor argument and stays writable on the instance.
    /// </summary>
    public class _IVSFlexGridEvents_BeforePageBreakEvent {

        public int row;

        public bool breakOK;

        public _IVSFlexGridEvents_BeforePageBreakEvent(int row, bool breakOK) {
            this.row = row;
            this.breakOK = breakOK;
        }
    }

    /// <summary>
    /// keyCode and shift are separate shorts; shift is not folded into keyCode. Code comparing
    /// against Keys must cast, as in (Keys)e.keyCode.
    /// </summary>
    public class _IVSFlexGridEvents_KeyUpEditEvent {

        public int row;

        public int col;

        public short keyCode;

        public short shift;

        public _IVSFlexGridEvents_KeyUpEditEvent(int row, int col, short keyCode, short shift) {
            this.row = row;
            this.col = col;
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// Same fields and constructor order as the KeyUpEdit argument class: row, col, keyCode, shift.
    /// </summary>
    public class _IVSFlexGridEvents_KeyDownEditEvent {

        public int row;

        public int col;

        public short keyCode;

        public short shift;

        public _IVSFlexGridEvents_KeyDownEditEvent(int row, int col, short keyCode, short shift) {
            this.row = row;
            this.col = col;
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
}
