/*
 * Carries the old and new top row and left column plus cancel for BeforeScroll. Only cancel is
 * read back after the raise, so a handler that sets it to true makes the caller's flag true.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_BeforeScrollEvent
    {
        public int oldTopRow;
        public int oldLeftCol;
        public int newTopRow;
        public int newLeftCol;
        public bool cancel;
        
        public _IVSFlexGridEvents_BeforeScrollEvent(int oldTopRow, int oldLeftCol, int newTopRow, int newLeftCol, bool cancel)
        {
            this.oldTopRow = oldTopRow;
            this.oldLeftCol = oldLeftCol;
            this.newTopRow = newTopRow;
            this.newLeftCol = newLeftCol;
            this.cancel = cancel;
        }
    }
}
