/*
 * Handler type receiving the sender and an AfterRowColChange event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_AfterRowColChangeEventHandler(object sender, _IVSFlexGridEvents_AfterRowColChangeEvent e);
}
