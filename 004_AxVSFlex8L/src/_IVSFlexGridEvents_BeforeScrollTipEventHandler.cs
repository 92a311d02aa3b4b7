/*
 * Handler type receiving the sender and a BeforeScrollTip event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_BeforeScrollTipEventHandler(object sender, _IVSFlexGridEvents_BeforeScrollTipEvent e);
}
