/*
 * Carries only keyAscii, which is copied back to the caller after the raise.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_KeyPressEvent
    {
        public short keyAscii;
        
        public _IVSFlexGridEvents_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }
}
