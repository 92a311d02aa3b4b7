/*
 * Handler type receiving the sender and a BeforeCollapse event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_BeforeCollapseEventHandler(object sender, _IVSFlexGridEvents_BeforeCollapseEvent e);
}
