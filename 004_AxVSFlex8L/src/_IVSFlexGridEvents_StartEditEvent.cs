/*
 * Carries row, col and cancel for StartEdit. cancel starts as the caller's value and is returned.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_StartEditEvent
    {
        public int row;
        public int col;
        public bool cancel;
        
        public _IVSFlexGridEvents_StartEditEvent(int row, int col, bool cancel)
        {
            this.row = row;
            this.col = col;
            this.cancel = cancel;
        }
    }
}
