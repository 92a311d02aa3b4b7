/*
 * Handler type receiving the sender and an AfterUserResize event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_AfterUserResizeEventHandler(object sender, _IVSFlexGridEvents_AfterUserResizeEvent e);
}
