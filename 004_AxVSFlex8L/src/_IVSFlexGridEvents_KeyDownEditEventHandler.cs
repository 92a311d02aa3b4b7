/*
 * Handler type receiving the sender and a KeyDownEdit event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_KeyDownEditEventHandler(object sender, _IVSFlexGridEvents_KeyDownEditEvent e);
}
