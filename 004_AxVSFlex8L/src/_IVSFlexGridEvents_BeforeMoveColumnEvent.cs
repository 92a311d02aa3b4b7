/*
 * Carries col and position. position is read back, so a handler's new value reaches the caller.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_BeforeMoveColumnEvent
    {
        public int col;
        public int position;
        
        public _IVSFlexGridEvents_BeforeMoveColumnEvent(int col, int position)
        {
            this.col = col;
            this.position = position;
        }
    }
}
