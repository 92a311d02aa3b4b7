/*
 * Handler type receiving the sender and a KeyPress event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_KeyPressEventHandler(object sender, _IVSFlexGridEvents_KeyPressEvent e);
}
