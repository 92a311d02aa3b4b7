/*
 * Carries col and position. The multicaster copies position back to its caller after the raise.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_AfterMoveColumnEvent
    {
        public int col;
        public int position;
        
        public _IVSFlexGridEvents_AfterMoveColumnEvent(int col, int position)
        {
            this.col = col;
            this.position = position;
        }
    }
}
