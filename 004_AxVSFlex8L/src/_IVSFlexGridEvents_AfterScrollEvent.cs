/*
 * Carries the old and new top row and left column to AfterScroll handlers. None is read back, so
 * handler edits never reach the caller.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_AfterScrollEvent
    {
        public int oldTopRow;
        public int oldLeftCol;
        public int newTopRow;
        public int newLeftCol;
        
        public _IVSFlexGridEvents_AfterScrollEvent(int oldTopRow, int oldLeftCol, int newTopRow, int newLeftCol)
        {
            this.oldTopRow = oldTopRow;
            this.oldLeftCol = oldLeftCol;
            this.newTopRow = newTopRow;
            this.newLeftCol = newLeftCol;
        }
    }
}
