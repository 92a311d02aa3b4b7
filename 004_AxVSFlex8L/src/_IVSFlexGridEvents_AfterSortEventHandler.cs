/*
 * Handler type receiving the sender and an AfterSort event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_AfterSortEventHandler(object sender, _IVSFlexGridEvents_AfterSortEvent e);
}
