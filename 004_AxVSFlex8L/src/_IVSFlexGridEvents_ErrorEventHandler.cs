/*
 * Handler type receiving the sender and an Error event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_ErrorEventHandler(object sender, _IVSFlexGridEvents_ErrorEvent e);
}
