/*
 * Handler type receiving the sender and a MouseMove event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_MouseMoveEventHandler(object sender, _IVSFlexGridEvents_MouseMoveEvent e);
}
