/*
 * Exposes the hosted grid control's methods and indexed properties to managed callers by
 * forwarding each call to the ocx interface field of this AxHost subclass. Every member first
 * checks ocx and throws InvalidActiveXStateException naming itself when it is null, so nothing is
 * sent to the control in that state. Full overloads call the interface directly and pass their
 * arguments through unchanged. Shorter overloads build an argument array, fill each omitted
 * optional slot with System.Type.Missing, and invoke the interface member by name through
 * reflection, leaving those values to the control. Indexed COM properties appear as get_/set_
 * method pairs because C# cannot declare parameterized properties other than indexers.
 */
namespace AxVSFlex8L
{
    
    
    public partial class AxVSFlexGrid : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Sends an aggregate kind and the rectangle bounded by row1/col1 and row2/col2 to the
        /// control and returns its double result as is. Nothing here checks the bounds or swaps the
        /// corners, so any ordering or range rules are enforced inside the control.
        /// </summary>
        public virtual double get_Aggregate(VSFlex8L.SubtotalSettings aggregate, int row1, int col1, int row2, int col2)
        {
            // The same guard opens every member in this class. The exception carries the member
            // name and the MethodInvoke kind, so a failure can be traced to the wrapper call that
            // was made while no interface was attached.
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_Aggregate", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_Aggregate(aggregate, row1, col1, row2, col2);
        }
        
        /// <summary>
        /// Forwards the row and column unchanged; no range check is done on this side.
        /// </summary>
        public virtual void ShowCell(int row, int col)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowCell", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ShowCell(row, col);
        }
        
        /// <summary>
        /// Short overload that takes only the record source and field list. The key field and back
        /// colour slots are filled with System.Type.Missing, so the control sees them as omitted
        /// instead of receiving a null or a zero.
        /// </summary>
        public virtual string BuildComboList(object rs, string fieldList)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BuildComboList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The array must match the interface member's four parameters in count and order, or
            // Invoke fails with a parameter count or type mismatch. For BuildComboList(rs, "A,B")
            // the array is [rs, "A,B", Missing, Missing].
            object[] paramsArray = new object[4];
            paramsArray[0] = rs;
            paramsArray[1] = fieldList;
            paramsArray[2] = System.Type.Missing;
            paramsArray[3] = System.Type.Missing;
            object[] prms = paramsArray;
            System.Type t = typeof(VSFlex8L.IVSFlexGrid);
            // The lookup is by name on the interface type, not on the runtime object. An error
            // raised by the control reaches the caller wrapped in TargetInvocationException,
            // unlike the direct COM exception the four-argument overload lets through.
            System.Reflection.MethodInfo m = t.GetMethod("BuildComboList");
            // The boxed result is cast straight to string, so a null return stays null and any
            // other type throws InvalidCastException.
            string retVal = ((string)(m.Invoke(this.ocx, prms)));
            return retVal;
        }
        
        /// <summary>
        /// Full overload. keyField and backColor are typed object, so a caller can still pass
        /// System.Type.Missing for either one to omit it on a direct call.
        /// </summary>
        public virtual string BuildComboList(object rs, string fieldList, object keyField, object backColor)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BuildComboList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.BuildComboList(rs, fieldList, keyField, backColor);
        }
        
        /// <summary>
        /// Passes a row and a node relation kind and returns the row number reported by the
        /// control; the meaning of the result depends on the chosen setting.
        /// </summary>
        public virtual int GetNodeRow(int row, VSFlex8L.NodeTypeSettings which)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetNodeRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetNodeRow(row, which);
        }
        
        /// <summary>
        /// Indexed property read that maps a key string to a column index as reported by the
        /// control. It works together with set_ColKey and get_ColKey, which assign and read the key
        /// of a given column.
        /// </summary>
        public virtual int get_ColIndex(string key)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColIndex(key);
        }
        
        /// <summary>
        /// Assigns a key string to one column; get_ColIndex can then resolve that key back to a
        /// column.
        /// </summary>
        public virtual void set_ColKey(int col, string pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColKey", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColKey(col, pVal);
        }
        
        /// <summary>
        /// Reads back the key string stored for the given column.
        /// </summary>
        public virtual string get_ColKey(int col)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColKey", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColKey(col);
        }
        
        /// <summary>
        /// Stores an int value per column under ColImageList; the value is passed through without
        /// interpretation.
        /// </summary>
        public virtual void set_ColImageList(int col, int pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColImageList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColImageList(col, pVal);
        }
        
        /// <summary>
        /// Returns the int stored per column under ColImageList.
        /// </summary>
        public virtual int get_ColImageList(int col)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColImageList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColImageList(col);
        }
        
        /// <summary>
        /// Parameterless overload: all five printing arguments (document name, dialog flag,
        /// orientation and both margins) are sent as omitted.
        /// </summary>
        public virtual void PrintGrid()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintGrid", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Traced: PrintGrid() builds [Missing, Missing, Missing, Missing, Missing]. This must
            // stay five slots to match the interface signature used by the other overload.
            object[] paramsArray = new object[5];
            paramsArray[0] = System.Type.Missing;
            paramsArray[1] = System.Type.Missing;
            paramsArray[2] = System.Type.Missing;
            paramsArray[3] = System.Type.Missing;
            paramsArray[4] = System.Type.Missing;
            object[] prms = paramsArray;
            System.Type t = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo m = t.GetMethod("PrintGrid");
            // The interface member returns nothing, so the result of Invoke is discarded; errors
            // arrive as TargetInvocationException.
            m.Invoke(this.ocx, prms);
        }
        
        /// <summary>
        /// All five parameters are object, so a caller can omit any single one by passing
        /// System.Type.Missing instead of using the parameterless overload.
        /// </summary>
        public virtual void PrintGrid(object docName, object showDialog, object orientation, object marginLR, object marginTB)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintGrid", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PrintGrid(docName, showDialog, orientation, marginLR, marginTB);
        }
        
        /// <summary>
        /// The four ref arguments receive the selection corners written back by the control; the
        /// caller reads them after the call returns.
        /// </summary>
        public virtual void GetSelection(ref int row1, ref int col1, ref int row2, ref int col2)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSelection", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GetSelection(ref row1, ref col1, ref row2, ref col2);
        }
        
        /// <summary>
        /// Parameterless overload that sends all five array-loading arguments as omitted, with the
        /// same layout as the parameterless PrintGrid and BindToArray.
        /// </summary>
        public virtual void LoadArray()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadArray", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[5];
            paramsArray[0] = System.Type.Missing;
            paramsArray[1] = System.Type.Missing;
            paramsArray[2] = System.Type.Missing;
            paramsArray[3] = System.Type.Missing;
            paramsArray[4] = System.Type.Missing;
            object[] prms = paramsArray;
            System.Type t = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo m = t.GetMethod("LoadArray");
            m.Invoke(this.ocx, prms);
        }
        
        /// <summary>
        /// Passes the source array and its row, column and page dimension selectors plus the page
        /// index through as objects, without checking them.
        /// </summary>
        public virtual void LoadArray(object variantArray, object rowDim, object colDim, object pageDim, object currentPage)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadArray", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LoadArray(variantArray, rowDim, colDim, pageDim, currentPage);
        }
        
        /// <summary>
        /// row and col are inputs; r1, c1, r2 and c2 are ref outputs that the control fills with
        /// the bounds of the merged block containing that cell.
        /// </summary>
        public virtual void GetMergedRange(int row, int col, ref int r1, ref int c1, ref int r2, ref int c2)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetMergedRange", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GetMergedRange(row, col, ref r1, ref c1, ref r2, ref c2);
        }
        
        /// <summary>
        /// Writes the hidden flag for one column; get_ColHidden reads the same indexed property
        /// back.
        /// </summary>
        public virtual void set_ColHidden(int col, bool pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColHidden", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColHidden(col, pVal);
        }
        
        /// <summary>
        /// Reads the hidden flag the control holds for the column.
        /// </summary>
        public virtual bool get_ColHidden(int col)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColHidden", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColHidden(col);
        }
        
        /// <summary>
        /// Writes the hidden flag for one row, the row counterpart of set_ColHidden.
        /// </summary>
        public virtual void set_RowHidden(int row, bool pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_RowHidden", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_RowHidden(row, pVal);
        }
        
        /// <summary>
        /// Reads the hidden flag for one row.
        /// </summary>
        public virtual bool get_RowHidden(int row)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_RowHidden", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_RowHidden(row);
        }
        
        /// <summary>
        /// Returns the row number stored at the given position in the control's list of selected
        /// rows; the index is not checked here.
        /// </summary>
        public virtual int get_SelectedRow(int index)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_SelectedRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_SelectedRow(index);
        }
        
        /// <summary>
        /// The outline level is a 16-bit short, so callers holding an int must narrow it before
        /// calling.
        /// </summary>
        public virtual void set_RowOutlineLevel(int row, short pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_RowOutlineLevel", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_RowOutlineLevel(row, pVal);
        }
        
        /// <summary>
        /// Returns the row's outline level as a short.
        /// </summary>
        public virtual short get_RowOutlineLevel(int row)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_RowOutlineLevel", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_RowOutlineLevel(row);
        }
        
        /// <summary>
        /// Stores the combo list string for one column; the string is passed through without
        /// parsing.
        /// </summary>
        public virtual void set_ColComboList(int col, string pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColComboList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColComboList(col, pVal);
        }
        
        /// <summary>
        /// Returns the combo list string held for the column.
        /// </summary>
        public virtual string get_ColComboList(int col)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColComboList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColComboList(col);
        }
        
        /// <summary>
        /// Stores an edit mask string per column; the mask is not validated here.
        /// </summary>
        public virtual void set_ColEditMask(int col, string pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColEditMask", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColEditMask(col, pVal);
        }
        
        /// <summary>
        /// Reads back the column's edit mask string.
        /// </summary>
        public virtual string get_ColEditMask(int col)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColEditMask", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColEditMask(col);
        }
        
        /// <summary>
        /// Parameterless overload with the same five omitted slots as LoadArray(). It reflects on
        /// BindToArray, so the two calls differ only in the member the control runs.
        /// </summary>
        public virtual void BindToArray()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BindToArray", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[5];
            paramsArray[0] = System.Type.Missing;
            paramsArray[1] = System.Type.Missing;
            paramsArray[2] = System.Type.Missing;
            paramsArray[3] = System.Type.Missing;
            paramsArray[4] = System.Type.Missing;
            object[] prms = paramsArray;
            System.Type t = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo m = t.GetMethod("BindToArray");
            // The lookup name must match the interface member exactly; a renamed member would make
            // GetMethod return null and the call then throws NullReferenceException.
            m.Invoke(this.ocx, prms);
        }
        
        /// <summary>
        /// Full overload; every argument is object, so each one can be omitted individually with
        /// System.Type.Missing.
        /// </summary>
        public virtual void BindToArray(object variantArray, object rowDim, object colDim, object pageDim, object currentPage)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BindToArray", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.BindToArray(variantArray, rowDim, colDim, pageDim, currentPage);
        }
        
        /// <summary>
        /// Read with the index omitted. Reflection targets the accessor name get_ComboData, because
        /// indexed properties are exposed on the interface as get_ methods.
        /// </summary>
        public virtual string get_ComboData()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ComboData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // A one-slot array, because the accessor takes a single optional index.
            object[] paramsArray = new object[1];
            paramsArray[0] = System.Type.Missing;
            object[] prms = paramsArray;
            System.Type t = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo m = t.GetMethod("get_ComboData");
            string retVal = ((string)(m.Invoke(this.ocx, prms)));
            return retVal;
        }
        
        /// <summary>
        /// Reads the combo data string for an explicit index, which is passed as an object.
        /// </summary>
        public virtual string get_ComboData(object index)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ComboData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ComboData(index);
        }
        
        /// <summary>
        /// Same pattern as get_ComboData() but for the item text: the single index slot is sent as
        /// omitted.
        /// </summary>
        public virtual string get_ComboItem()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ComboItem", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[1];
            paramsArray[0] = System.Type.Missing;
            object[] prms = paramsArray;
            System.Type t = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo m = t.GetMethod("get_ComboItem");
            string retVal = ((string)(m.Invoke(this.ocx, prms)));
            return retVal;
        }
        
        /// <summary>
        /// Reads the combo item text for an explicit index.
        /// </summary>
        public virtual string get_ComboItem(object index)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ComboItem", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ComboItem(index);
        }
        
        /// <summary>
        /// Searches with only the item given. Start row, column, case sensitivity and full-match
        /// slots are omitted, so the control uses its own values for them.
        /// </summary>
        public virtual int get_FindRow(object item)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_FindRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Traced: get_FindRow("x") builds ["x", Missing, Missing, Missing, Missing].
            object[] paramsArray = new object[5];
            paramsArray[0] = item;
            paramsArray[1] = System.Type.Missing;
            paramsArray[2] = System.Type.Missing;
            paramsArray[3] = System.Type.Missing;
            paramsArray[4] = System.Type.Missing;
            object[] prms = paramsArray;
            System.Type t = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo m = t.GetMethod("get_FindRow");
            // The result is unboxed directly to int, so the control must return a boxed Int32; any
            // other boxed type throws InvalidCastException.
            int retVal = ((int)(m.Invoke(this.ocx, prms)));
            return retVal;
        }
        
        /// <summary>
        /// Full search overload; the four options are object, so any of them can still be omitted
        /// with System.Type.Missing.
        /// </summary>
        public virtual int get_FindRow(object item, object row, object col, object caseSensitive, object fullMatch)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_FindRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_FindRow(item, row, col, caseSensitive, fullMatch);
        }
        
        /// <summary>
        /// Writes a status enum value for one row.
        /// </summary>
        public virtual void set_RowStatus(int row, VSFlex8L.RowStatusSettings pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_RowStatus", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_RowStatus(row, pVal);
        }
        
        /// <summary>
        /// Reads the status enum value for one row.
        /// </summary>
        public virtual VSFlex8L.RowStatusSettings get_RowStatus(int row)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_RowStatus", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_RowStatus(row);
        }
        
        /// <summary>
        /// Short overload that writes a cell property without a range. The value goes in the last
        /// slot and the four range slots in between are omitted.
        /// </summary>
        public virtual void set_Cell(VSFlex8L.CellPropertySettings setting, object pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_Cell", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Traced: set_Cell(s, v) builds [s, Missing, Missing, Missing, Missing, v]. The value
            // must stay at index 5, because the interface signature puts it after the four range
            // arguments.
            object[] paramsArray = new object[6];
            paramsArray[0] = setting;
            paramsArray[1] = System.Type.Missing;
            paramsArray[2] = System.Type.Missing;
            paramsArray[3] = System.Type.Missing;
            paramsArray[4] = System.Type.Missing;
            paramsArray[5] = pVal;
            object[] prms = paramsArray;
            System.Type t = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo m = t.GetMethod("set_Cell");
            m.Invoke(this.ocx, prms);
        }
        
        /// <summary>
        /// Full overload; each range bound is object, so a caller can pass System.Type.Missing for
        /// any bound it wants to leave to the control.
        /// </summary>
        public virtual void set_Cell(VSFlex8L.CellPropertySettings setting, object row1, object col1, object row2, object col2, object pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_Cell", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_Cell(setting, row1, col1, row2, col2, pVal);
        }
        
        /// <summary>
        /// Same array layout as the short set_Cell, but it targets the separate let_Cell accessor
        /// on the interface. Both put accessors exist, and the control may treat them differently.
        /// </summary>
        public virtual void let_Cell(VSFlex8L.CellPropertySettings setting, object pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("let_Cell", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Traced: let_Cell(s, v) builds [s, Missing, Missing, Missing, Missing, v], with the
            // value again in the sixth slot.
            object[] paramsArray = new object[6];
            paramsArray[0] = setting;
            paramsArray[1] = System.Type.Missing;
            paramsArray[2] = System.Type.Missing;
            paramsArray[3] = System.Type.Missing;
            paramsArray[4] = System.Type.Missing;
            paramsArray[5] = pVal;
            object[] prms = paramsArray;
            System.Type t = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo m = t.GetMethod("let_Cell");
            m.Invoke(this.ocx, prms);
        }
        
        /// <summary>
        /// Full let_Cell overload, with the same argument order as the full set_Cell.
        /// </summary>
        public virtual void let_Cell(VSFlex8L.CellPropertySettings setting, object row1, object col1, object row2, object col2, object pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("let_Cell", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.let_Cell(setting, row1, col1, row2, col2, pVal);
        }
        
        /// <summary>
        /// Reads a cell property with no range given, so the array has five slots and no value
        /// slot.
        /// </summary>
        public virtual object get_Cell(VSFlex8L.CellPropertySettings setting)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_Cell", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[5];
            paramsArray[0] = setting;
            paramsArray[1] = System.Type.Missing;
            paramsArray[2] = System.Type.Missing;
            paramsArray[3] = System.Type.Missing;
            paramsArray[4] = System.Type.Missing;
            object[] prms = paramsArray;
            System.Type t = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo m = t.GetMethod("get_Cell");
            // The boxed value is returned as an object with no conversion; the caller must cast it
            // to the type expected for the chosen setting.
            object retVal = ((object)(m.Invoke(this.ocx, prms)));
            return retVal;
        }
        
        /// <summary>
        /// Reads a cell property over an explicit range, with the bounds passed through as objects.
        /// </summary>
        public virtual object get_Cell(VSFlex8L.CellPropertySettings setting, object row1, object col1, object row2, object col2)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_Cell", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_Cell(setting, row1, col1, row2, col2);
        }
        
        /// <summary>
        /// Sets the data type enum for a column.
        /// </summary>
        public virtual void set_ColDataType(int col, VSFlex8L.DataTypeSettings pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColDataType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColDataType(col, pVal);
        }
        
        /// <summary>
        /// Reads the column's data type enum.
        /// </summary>
        public virtual VSFlex8L.DataTypeSettings get_ColDataType(int col)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColDataType", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColDataType(col);
        }
        
        /// <summary>
        /// Stores a format string for a column; the string is passed through unparsed.
        /// </summary>
        public virtual void set_ColFormat(int col, string pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColFormat", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColFormat(col, pVal);
        }
        
        /// <summary>
        /// Reads the column's format string.
        /// </summary>
        public virtual string get_ColFormat(int col)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColFormat", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColFormat(col);
        }
        
        /// <summary>
        /// Sets the sort setting for a column.
        /// </summary>
        public virtual void set_ColSort(int col, VSFlex8L.SortSettings pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColSort", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColSort(col, pVal);
        }
        
        /// <summary>
        /// Reads the column's sort setting.
        /// </summary>
        public virtual VSFlex8L.SortSettings get_ColSort(int col)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColSort", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColSort(col);
        }
        
        /// <summary>
        /// Queries archive information with the index omitted; the three-slot array matches the
        /// interface's (file, info type, index) order.
        /// </summary>
        public virtual object get_ArchiveInfo(string arcFileName, VSFlex8L.ArchiveInfoSettings infoType)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ArchiveInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[3];
            paramsArray[0] = arcFileName;
            paramsArray[1] = infoType;
            paramsArray[2] = System.Type.Missing;
            object[] prms = paramsArray;
            System.Type t = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo m = t.GetMethod("get_ArchiveInfo");
            // The result is returned as an object, and its actual type depends on which info type
            // was requested.
            object retVal = ((object)(m.Invoke(this.ocx, prms)));
            return retVal;
        }
        
        /// <summary>
        /// Full overload with an explicit index, passed as an object.
        /// </summary>
        public virtual object get_ArchiveInfo(string arcFileName, VSFlex8L.ArchiveInfoSettings infoType, object index)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ArchiveInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ArchiveInfo(arcFileName, infoType, index);
        }
        
        /// <summary>
        /// Forwards the archive file name, member file name and action directly; all three are
        /// required, so no reflection overload exists for this call.
        /// </summary>
        public virtual void Archive(string arcFileName, string fileName, VSFlex8L.ArchiveSettings action)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Archive", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Archive(arcFileName, fileName, action);
        }
        
        /// <summary>
        /// Loads with the options slot omitted, using the same three-slot pattern as SaveGrid.
        /// </summary>
        public virtual void LoadGrid(string fileName, VSFlex8L.SaveLoadSettings loadWhat)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadGrid", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[3];
            paramsArray[0] = fileName;
            paramsArray[1] = loadWhat;
            paramsArray[2] = System.Type.Missing;
            object[] prms = paramsArray;
            System.Type t = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo m = t.GetMethod("LoadGrid");
            m.Invoke(this.ocx, prms);
        }
        
        /// <summary>
        /// Full overload that passes the options object through directly.
        /// </summary>
        public virtual void LoadGrid(string fileName, VSFlex8L.SaveLoadSettings loadWhat, object options)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadGrid", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LoadGrid(fileName, loadWhat, options);
        }
        
        /// <summary>
        /// Saves with the options slot omitted; the array order is file name, then what to save,
        /// then options.
        /// </summary>
        public virtual void SaveGrid(string fileName, VSFlex8L.SaveLoadSettings saveWhat)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveGrid", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[3];
            paramsArray[0] = fileName;
            paramsArray[1] = saveWhat;
            paramsArray[2] = System.Type.Missing;
            object[] prms = paramsArray;
            System.Type t = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo m = t.GetMethod("SaveGrid");
            m.Invoke(this.ocx, prms);
        }
        
        /// <summary>
        /// Full save overload with explicit options.
        /// </summary>
        public virtual void SaveGrid(string fileName, VSFlex8L.SaveLoadSettings saveWhat, object options)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveGrid", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SaveGrid(fileName, saveWhat, options);
        }
        
        /// <summary>
        /// Starts a drag operation in the control; it takes no arguments and returns nothing.
        /// </summary>
        public virtual void OLEDrag()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OLEDrag", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.OLEDrag();
        }
        
        /// <summary>
        /// Passes a uint colour and six short border values (left, top, right, bottom, vertical,
        /// horizontal) unchanged to the control.
        /// </summary>
        public virtual void CellBorder(uint color, short left, short top, short right, short bottom, short vertical, short horizontal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CellBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CellBorder(color, left, top, right, bottom, vertical, horizontal);
        }
        
        /// <summary>
        /// Short overload that auto-sizes starting from col1. The end column, equal-width flag and
        /// extra space are omitted, so the control decides them.
        /// </summary>
        public virtual void AutoSize(int col1)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AutoSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[4];
            // col1 is boxed into slot 0, and reflection unboxes it back to the interface's int
            // parameter.
            paramsArray[0] = col1;
            paramsArray[1] = System.Type.Missing;
            paramsArray[2] = System.Type.Missing;
            paramsArray[3] = System.Type.Missing;
            object[] prms = paramsArray;
            System.Type t = typeof(VSFlex8L.IVSFlexGrid);
            System.Reflection.MethodInfo m = t.GetMethod("AutoSize");
            m.Invoke(this.ocx, prms);
        }
        
        /// <summary>
        /// Full overload; col2, equal and extraSpace are object, so each one can be omitted with
        /// System.Type.Missing.
        /// </summary>
        public virtual void AutoSize(int col1, object col2, object equal, object extraSpace)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AutoSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AutoSize(col1, col2, equal, extraSpace);
        }
        
        /// <summary>
        /// Selects with only a row and column given; the rowSel and colSel slots are omitted so the
        /// control chooses the extent.
        /// </summary>
        public virtual void CtlSelect(int row, int col)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlSelect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[4];
            paramsArray[0] = row;
            paramsArray[1] = col;
            paramsArray[2] = System.Type.Missing;
            paramsArray[3] = System.Type.Missing;
            object[] prms = paramsArray;
            System.Type t = typeof(VSFlex8L.IVSFlexGrid);
            // The wrapper method is named CtlSelect, but the interface member is Select, so the
            // reflection lookup must use the interface name.
            System.Reflection.MethodInfo m = t.GetMethod("Select");
            m.Invoke(this.ocx, prms);
        }
        
        /// <summary>
        /// Full overload that calls the interface's Select directly with the selection end passed
        /// as objects.
        /// </summary>
        public virtual void CtlSelect(int row, int col, object rowSel, object colSel)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlSelect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Select(row, col, rowSel, colSel);
        }
        
        /// <summary>
        /// Writes the collapsed-state enum for a row.
        /// </summary>
        public virtual void set_IsCollapsed(int row, VSFlex8L.CollapsedSettings pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_IsCollapsed", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_IsCollapsed(row, pVal);
        }
        
        /// <summary>
        /// Reads the collapsed-state enum for a row.
        /// </summary>
        public virtual VSFlex8L.CollapsedSettings get_IsCollapsed(int row)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_IsCollapsed", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_IsCollapsed(row);
        }
        
        /// <summary>
        /// Writes text by a single int index rather than by a row and column pair.
        /// </summary>
        public virtual void set_TextArray(int index, string pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_TextArray", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_TextArray(index, pVal);
        }
        
        /// <summary>
        /// Reads text by a single int index.
        /// </summary>
        public virtual string get_TextArray(int index)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_TextArray", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_TextArray(index);
        }
        
        /// <summary>
        /// Marks or unmarks one row as selected.
        /// </summary>
        public virtual void set_IsSelected(int row, bool pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_IsSelected", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_IsSelected(row, pVal);
        }
        
        /// <summary>
        /// Reports whether the control considers the row selected.
        /// </summary>
        public virtual bool get_IsSelected(int row)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_IsSelected", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_IsSelected(row);
        }
        
        /// <summary>
        /// Returns the int position reported by the control for a column; the units are whatever
        /// the control uses.
        /// </summary>
        public virtual int get_ColPos(int col)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColPos", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColPos(col);
        }
        
        /// <summary>
        /// Returns the int position reported for a row, the row counterpart of get_ColPos.
        /// </summary>
        public virtual int get_RowPos(int row)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_RowPos", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_RowPos(row);
        }
        
        /// <summary>
        /// Reports whether the control currently considers the column visible.
        /// </summary>
        public virtual bool get_ColIsVisible(int col)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColIsVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColIsVisible(col);
        }
        
        /// <summary>
        /// Reports whether the control currently considers the row visible.
        /// </summary>
        public virtual bool get_RowIsVisible(int row)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_RowIsVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_RowIsVisible(row);
        }
        
        /// <summary>
        /// Sets the alignment enum for the given column under FixedAlignment; this file has no
        /// matching getter.
        /// </summary>
        public virtual void set_FixedAlignment(int col, VSFlex8L.AlignmentSettings pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_FixedAlignment", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_FixedAlignment(col, pVal);
        }
    }
}
