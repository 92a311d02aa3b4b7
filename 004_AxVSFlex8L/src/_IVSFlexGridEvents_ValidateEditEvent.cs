/*
 * Carries row, col and cancel for ValidateEdit. Only cancel is copied back, so a handler can
 * change it.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_ValidateEditEvent
    {
        public int row;
        public int col;
        public bool cancel;
        
        public _IVSFlexGridEvents_ValidateEditEvent(int row, int col, bool cancel)
        {
            this.row = row;
            this.col = col;
            this.cancel = cancel;
        }
    }
}
