/*
 * Handler type receiving the sender and a BeforeMoveColumn event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_BeforeMoveColumnEventHandler(object sender, _IVSFlexGridEvents_BeforeMoveColumnEvent e);
}
