/*
 * Carries row, col and cancel for BeforeEdit. cancel starts as the caller's value and is returned.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_BeforeEditEvent
    {
        public int row;
        public int col;
        public bool cancel;
        
        public _IVSFlexGridEvents_BeforeEditEvent(int row, int col, bool cancel)
        {
            this.row = row;
            this.col = col;
            this.cancel = cancel;
        }
    }
}
