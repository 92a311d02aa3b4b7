/*
 * Carries row, state and a cancel flag. Only cancel is copied back to the caller after the raise.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_BeforeCollapseEvent
    {
        public int row;
        public short state;
        public bool cancel;
        
        public _IVSFlexGridEvents_BeforeCollapseEvent(int row, short state, bool cancel)
        {
            this.row = row;
            this.state = state;
            this.cancel = cancel;
        }
    }
}
