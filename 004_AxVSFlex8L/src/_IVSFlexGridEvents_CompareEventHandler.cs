/*
 * Handler type receiving the sender and a Compare event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_CompareEventHandler(object sender, _IVSFlexGridEvents_CompareEvent e);
}
