/*
 * Handler type for OLEDragOver: receives the sender and its event arguments.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_OLEDragOverEventHandler(object sender, _IVSFlexGridEvents_OLEDragOverEvent e);
}
