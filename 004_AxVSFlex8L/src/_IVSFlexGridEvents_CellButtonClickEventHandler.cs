/*
 * Handler type receiving the sender and a CellButtonClick event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_CellButtonClickEventHandler(object sender, _IVSFlexGridEvents_CellButtonClickEvent e);
}
