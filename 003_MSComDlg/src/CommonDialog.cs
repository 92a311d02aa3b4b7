namespace MSComDlg
{
    /// <summary>
    /// The control's event interface, found by the connection point id that the event provider
    /// looks up. The sink helper implements no event, so none is declared.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("F9043C87-F6F2-101A-A3C9-08002B2F49FB")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommonDialogEvents
    {
    }

    /// <summary>
    /// The events of ICommonDialogEvents as .NET events, carried by ICommonDialogEvents_EventProvider.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(MSComDlg.ICommonDialogEvents), typeof(MSComDlg.ICommonDialogEvents_EventProvider))]
    public interface ICommonDialogEvents_Event
    {
    }

    /// <summary>
    /// The coclass interface: ICommonDialog with the events, created as CommonDialogClass.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("083039C2-13F4-11D1-8B7E-0000F8754DA1")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(MSComDlg.CommonDialogClass))]
    public interface CommonDialog : MSComDlg.ICommonDialog, MSComDlg.ICommonDialogEvents_Event
    {
    }
}
