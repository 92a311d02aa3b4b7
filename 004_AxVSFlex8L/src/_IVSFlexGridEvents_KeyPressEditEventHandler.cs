/*
 * Handler type receiving the sender and a KeyPressEdit event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_KeyPressEditEventHandler(object sender, _IVSFlexGridEvents_KeyPressEditEvent e);
}
