/*
 * Carries row and state to AfterCollapse handlers as public fields set once by the constructor.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_AfterCollapseEvent
    {
        public int row;
        public short state;
        
        public _IVSFlexGridEvents_AfterCollapseEvent(int row, short state)
        {
            this.row = row;
            this.state = state;
        }
    }
}
