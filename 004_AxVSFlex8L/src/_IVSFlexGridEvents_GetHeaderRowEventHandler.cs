/*
 * Handler type receiving the sender and a GetHeaderRow event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_GetHeaderRowEventHandler(object sender, _IVSFlexGridEvents_GetHeaderRowEvent e);
}
