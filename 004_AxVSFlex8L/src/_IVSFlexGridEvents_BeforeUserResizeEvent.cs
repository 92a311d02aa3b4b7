/*
 * Carries row, col and cancel. Only cancel is returned to the caller once the raise has finished.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_BeforeUserResizeEvent
    {
        public int row;
        public int col;
        public bool cancel;
        
        public _IVSFlexGridEvents_BeforeUserResizeEvent(int row, int col, bool cancel)
        {
            this.row = row;
            this.col = col;
            this.cancel = cancel;
        }
    }
}
