/*
 * Handler type receiving the sender and a BeforeEdit event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_BeforeEditEventHandler(object sender, _IVSFlexGridEvents_BeforeEditEvent e);
}
