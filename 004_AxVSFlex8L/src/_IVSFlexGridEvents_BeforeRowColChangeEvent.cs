/*
 * Carries the old and new row and column plus cancel. The row and column fields are inputs only,
 * while cancel is read back, so a handler setting it to true reaches the caller.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_BeforeRowColChangeEvent
    {
        public int oldRow;
        public int oldCol;
        public int newRow;
        public int newCol;
        public bool cancel;
        
        public _IVSFlexGridEvents_BeforeRowColChangeEvent(int oldRow, int oldCol, int newRow, int newCol, bool cancel)
        {
            this.oldRow = oldRow;
            this.oldCol = oldCol;
            this.newRow = newRow;
            this.newCol = newCol;
            this.cancel = cancel;
        }
    }
}
