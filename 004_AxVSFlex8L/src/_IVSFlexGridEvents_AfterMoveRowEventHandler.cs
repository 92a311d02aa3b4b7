/*
 * Handler type receiving the sender and an AfterMoveRow event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_AfterMoveRowEventHandler(object sender, _IVSFlexGridEvents_AfterMoveRowEvent e);
}
