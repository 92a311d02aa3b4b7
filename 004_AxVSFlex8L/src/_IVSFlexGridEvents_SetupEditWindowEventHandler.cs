/*
 * Handler type for SetupEditWindow: receives the sender and its event arguments.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_SetupEditWindowEventHandler(object sender, _IVSFlexGridEvents_SetupEditWindowEvent e);
}
