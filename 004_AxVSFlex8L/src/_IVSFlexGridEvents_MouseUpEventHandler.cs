/*
 * Handler type receiving the sender and a MouseUp event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_MouseUpEventHandler(object sender, _IVSFlexGridEvents_MouseUpEvent e);
}
