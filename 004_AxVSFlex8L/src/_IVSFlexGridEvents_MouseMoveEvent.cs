/*
 * Carries the button, shift and x and y coordinates of MouseMove. The multicaster reads nothing
 * back, so handler edits have no effect.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_MouseMoveEvent
    {
        public short button;
        public short shift;
        public float x;
        public float y;
        
        public _IVSFlexGridEvents_MouseMoveEvent(short button, short shift, float x, float y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
}
