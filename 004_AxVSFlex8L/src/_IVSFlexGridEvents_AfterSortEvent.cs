/*
 * Carries col and order. After the raise, order is copied back to the caller.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_AfterSortEvent
    {
        public int col;
        public short order;
        
        public _IVSFlexGridEvents_AfterSortEvent(int col, short order)
        {
            this.col = col;
            this.order = order;
        }
    }
}
