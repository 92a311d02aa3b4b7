/*
 * Carries the old and new row and column to AfterRowColChange handlers as public fields. The
 * multicaster reads none of them back afterwards.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_AfterRowColChangeEvent
    {
        public int oldRow;
        public int oldCol;
        public int newRow;
        public int newCol;
        
        public _IVSFlexGridEvents_AfterRowColChangeEvent(int oldRow, int oldCol, int newRow, int newCol)
        {
            this.oldRow = oldRow;
            this.oldCol = oldCol;
            this.newRow = newRow;
            this.newCol = newCol;
        }
    }
}
