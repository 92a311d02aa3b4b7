/*
 * Carries the old and new selection row and column plus cancel for BeforeSelChange. Only cancel is
 * read back after the raise, so a handler setting it to true makes the caller's flag true.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_BeforeSelChangeEvent
    {
        public int oldRowSel;
        public int oldColSel;
        public int newRowSel;
        public int newColSel;
        public bool cancel;
        
        public _IVSFlexGridEvents_BeforeSelChangeEvent(int oldRowSel, int oldColSel, int newRowSel, int newColSel, bool cancel)
        {
            this.oldRowSel = oldRowSel;
            this.oldColSel = oldColSel;
            this.newRowSel = newRowSel;
            this.newColSel = newColSel;
            this.cancel = cancel;
        }
    }
}
