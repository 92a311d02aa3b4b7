/*
 * Handler type receiving the sender and a BeforeUserResize event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_BeforeUserResizeEventHandler(object sender, _IVSFlexGridEvents_BeforeUserResizeEvent e);
}
