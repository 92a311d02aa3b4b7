/*
 * Carries the old and new row and column selection values to AfterSelChange handlers. The
 * multicaster does not read them back, so handler edits are not returned.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_AfterSelChangeEvent
    {
        public int oldRowSel;
        public int oldColSel;
        public int newRowSel;
        public int newColSel;
        
        public _IVSFlexGridEvents_AfterSelChangeEvent(int oldRowSel, int oldColSel, int newRowSel, int newColSel)
        {
            this.oldRowSel = oldRowSel;
            this.oldColSel = oldColSel;
            this.newRowSel = newRowSel;
            this.newColSel = newColSel;
        }
    }
}
