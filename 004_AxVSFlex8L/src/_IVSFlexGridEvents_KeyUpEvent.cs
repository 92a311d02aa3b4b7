/*
 * Carries keyCode and shift. Only keyCode goes back to the caller, so edits to shift are lost.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_KeyUpEvent
    {
        public short keyCode;
        public short shift;
        
        public _IVSFlexGridEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
}
