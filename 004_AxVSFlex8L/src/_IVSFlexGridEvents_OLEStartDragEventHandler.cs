/*
 * Handler type for OLEStartDrag: receives the sender and its event arguments.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_OLEStartDragEventHandler(object sender, _IVSFlexGridEvents_OLEStartDragEvent e);
}
