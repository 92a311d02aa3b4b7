/*
 * Handler type receiving the sender and a BeforeMouseDown event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_BeforeMouseDownEventHandler(object sender, _IVSFlexGridEvents_BeforeMouseDownEvent e);
}
