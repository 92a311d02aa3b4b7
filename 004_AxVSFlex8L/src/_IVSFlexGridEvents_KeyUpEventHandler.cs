/*
 * Handler type receiving the sender and a KeyUp event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_KeyUpEventHandler(object sender, _IVSFlexGridEvents_KeyUpEvent e);
}
