/*
 * Handler type for OLEGiveFeedback: receives the sender and its event arguments.
 */
namespace AxVSFlex8L
{
    public delegate void _IVSFlexGridEvents_OLEGiveFeedbackEventHandler(object sender, _IVSFlexGridEvents_OLEGiveFeedbackEvent e);
}
