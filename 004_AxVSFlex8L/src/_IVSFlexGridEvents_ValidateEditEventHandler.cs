/*
 * Handler type for ValidateEdit: receives the sender and its event arguments.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_ValidateEditEventHandler(object sender, _IVSFlexGridEvents_ValidateEditEvent e);
}
