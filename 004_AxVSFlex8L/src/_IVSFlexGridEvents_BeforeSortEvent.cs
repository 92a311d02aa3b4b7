/*
 * Carries col and order. order is copied back, so a handler can replace it.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_BeforeSortEvent
    {
        public int col;
        public short order;
        
        public _IVSFlexGridEvents_BeforeSortEvent(int col, short order)
        {
            this.col = col;
            this.order = order;
        }
    }
}
