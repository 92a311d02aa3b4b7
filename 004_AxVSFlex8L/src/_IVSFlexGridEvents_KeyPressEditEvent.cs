/*
 * Carries row, col and keyAscii for KeyPressEdit. Only keyAscii is read back, so a replacement
 * character code reaches the caller.
 */
namespace AxVSFlex8L
{
    public class _IVSFlexGridEvents_KeyPressEditEvent
    {
        public int row;
        public int col;
        public short keyAscii;
        
        public _IVSFlexGridEvents_KeyPressEditEvent(int row, int col, short keyAscii)
        {
            this.row = row;
            this.col = col;
            this.keyAscii = keyAscii;
        }
    }
}
