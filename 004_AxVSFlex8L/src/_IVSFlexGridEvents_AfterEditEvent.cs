/*
 * Carries row and col to AfterEdit handlers. Nothing written here goes back to the caller.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_AfterEditEvent
    {
        public int row;
        public int col;
        
        public _IVSFlexGridEvents_AfterEditEvent(int row, int col)
        {
            this.row = row;
            this.col = col;
        }
    }
}
