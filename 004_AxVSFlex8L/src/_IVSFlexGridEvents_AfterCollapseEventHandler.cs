/*
 * Handler type receiving the sender and an AfterCollapse event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_AfterCollapseEventHandler(object sender, _IVSFlexGridEvents_AfterCollapseEvent e);
}
