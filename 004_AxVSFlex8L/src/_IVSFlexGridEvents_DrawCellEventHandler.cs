/*
 * Handler type receiving the sender and a DrawCell event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_DrawCellEventHandler(object sender, _IVSFlexGridEvents_DrawCellEvent e);
}
