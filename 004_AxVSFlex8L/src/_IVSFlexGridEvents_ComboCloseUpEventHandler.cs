/*
 * Handler type receiving the sender and a ComboCloseUp event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_ComboCloseUpEventHandler(object sender, _IVSFlexGridEvents_ComboCloseUpEvent e);
}
