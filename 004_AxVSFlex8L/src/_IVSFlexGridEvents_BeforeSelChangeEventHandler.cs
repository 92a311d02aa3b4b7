/*
 * Handler type receiving the sender and a BeforeSelChange event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_BeforeSelChangeEventHandler(object sender, _IVSFlexGridEvents_BeforeSelChangeEvent e);
}
