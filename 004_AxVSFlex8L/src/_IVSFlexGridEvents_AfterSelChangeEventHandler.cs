/*
 * Handler type receiving the sender and an AfterSelChange event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_AfterSelChangeEventHandler(object sender, _IVSFlexGridEvents_AfterSelChangeEvent e);
}
