/*
 * Handler type for OLECompleteDrag: receives the sender and its event arguments.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_OLECompleteDragEventHandler(object sender, _IVSFlexGridEvents_OLECompleteDragEvent e);
}
