/*
 * Handler type receiving the sender and a BeforePageBreak event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_BeforePageBreakEventHandler(object sender, _IVSFlexGridEvents_BeforePageBreakEvent e);
}
