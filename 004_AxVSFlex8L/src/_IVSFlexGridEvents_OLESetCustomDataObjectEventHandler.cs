/*
 * Handler type for OLESetCustomDataObject: receives the sender and its event arguments.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_OLESetCustomDataObjectEventHandler(object sender, _IVSFlexGridEvents_OLESetCustomDataObjectEvent e);
}
