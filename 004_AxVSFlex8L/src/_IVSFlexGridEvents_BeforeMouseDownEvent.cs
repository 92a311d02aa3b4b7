/*
 * Carries button, shift, the x and y position and a cancel flag. The multicaster returns only
 * cancel, so edits to the other fields are dropped.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_BeforeMouseDownEvent
    {
        public short button;
        public short shift;
        public float x;
        public float y;
        public bool cancel;
        
        public _IVSFlexGridEvents_BeforeMouseDownEvent(short button, short shift, float x, float y, bool cancel)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
            this.cancel = cancel;
        }
    }
}
