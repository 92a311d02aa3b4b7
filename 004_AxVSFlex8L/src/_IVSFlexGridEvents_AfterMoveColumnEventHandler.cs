/*
 * Handler type receiving the sender and an AfterMoveColumn event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_AfterMoveColumnEventHandler(object sender, _IVSFlexGridEvents_AfterMoveColumnEvent e);
}
