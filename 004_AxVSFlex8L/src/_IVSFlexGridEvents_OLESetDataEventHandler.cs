/*
 * Handler type for OLESetData: receives the sender and its event arguments.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_OLESetDataEventHandler(object sender, _IVSFlexGridEvents_OLESetDataEvent e);
}
