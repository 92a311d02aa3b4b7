/*
 * Handler type for OLEDragDrop: receives the sender and its event arguments.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_OLEDragDropEventHandler(object sender, _IVSFlexGridEvents_OLEDragDropEvent e);
}
