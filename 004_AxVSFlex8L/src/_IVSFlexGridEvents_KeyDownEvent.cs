/*
 * Carries keyCode and shift. keyCode is copied back after the raise, but shift is not.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_KeyDownEvent
    {
        public short keyCode;
        public short shift;
        
        public _IVSFlexGridEvents_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
}
