/*
 * Handler type receiving the sender and an AfterScroll event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_AfterScrollEventHandler(object sender, _IVSFlexGridEvents_AfterScrollEvent e);
}
