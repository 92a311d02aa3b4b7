/*
 * Carries the row and col of an AfterUserResize callback. Neither is read back afterwards.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_AfterUserResizeEvent
    {
        public int row;
        public int col;
        
        public _IVSFlexGridEvents_AfterUserResizeEvent(int row, int col)
        {
            this.row = row;
            this.col = col;
        }
    }
}
