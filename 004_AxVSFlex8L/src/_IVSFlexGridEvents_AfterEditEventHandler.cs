/*
 * Handler type receiving the sender and an AfterEdit event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_AfterEditEventHandler(object sender, _IVSFlexGridEvents_AfterEditEvent e);
}
