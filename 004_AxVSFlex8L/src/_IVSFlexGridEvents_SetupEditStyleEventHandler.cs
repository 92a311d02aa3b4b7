/*
 * Handler type for SetupEditStyle: receives the sender and its event arguments.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_SetupEditStyleEventHandler(object sender, _IVSFlexGridEvents_SetupEditStyleEvent e);
}
