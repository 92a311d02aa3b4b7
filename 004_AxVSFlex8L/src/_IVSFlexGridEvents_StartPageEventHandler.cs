/*
 * Handler type for StartPage: receives the sender and its event arguments.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_StartPageEventHandler(object sender, _IVSFlexGridEvents_StartPageEvent e);
}
