/*
 * Handler type for StartEdit: receives the sender and its event arguments.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_StartEditEventHandler(object sender, _IVSFlexGridEvents_StartEditEvent e);
}
