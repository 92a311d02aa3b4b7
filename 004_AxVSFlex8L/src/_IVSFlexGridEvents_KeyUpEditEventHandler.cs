/*
 * Handler type receiving the sender and a KeyUpEdit event object.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_KeyUpEditEventHandler(object sender, _IVSFlexGridEvents_KeyUpEditEvent e);
}
