/*
 * Carries two row numbers and cmp. Handlers write cmp, the only field copied back to the caller.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_CompareEvent
    {
        public int row1;
        public int row2;
        public short cmp;
        
        public _IVSFlexGridEvents_CompareEvent(int row1, int row2, short cmp)
        {
            this.row1 = row1;
            this.row2 = row2;
            this.cmp = cmp;
        }
    }
}
