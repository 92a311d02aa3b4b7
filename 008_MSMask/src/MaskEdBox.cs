/*
 * Declares the COM-imported interfaces through which managed code creates and drives the masked
 * edit control and its data objects. Each of the three coclass interfaces carries a GUID and names
 * its class in CoClass, so creating the interface creates that class. MaskEdBox joins IMSMask with
 * MaskEdBoxEvents_Event, so one reference reaches both the control's members and its eleven
 * events. MaskEdBoxClass repeats the add and remove methods of those events as extern members.
 */
namespace MSMask
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The coclass interfaces: each is its default interface, and New makes its class.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("2334D2B1-713E-11CF-8AE5-00AA00C00905")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(DataObjectClass))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface DataObject : IVBDataObject
    {
    }

    /// <summary>
    /// As with DataObject, COM identifies this interface by its GUID, not by its name, so changing
    /// the GUID breaks the binding to the registered type.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("2334D2B3-713E-11CF-8AE5-00AA00C00905")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(DataObjectFilesClass))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface DataObjectFiles : IVBDataObjectFiles
    {
    }

    /// <summary>
    /// Inheriting MaskEdBoxEvents_Event is what lets a reference of this type attach handlers to
    /// the control's events without a separate cast.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("4D6CC9A0-DF77-11CF-8E74-00A0C90F26F8")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(MaskEdBoxClass))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface MaskEdBox : IMSMask, MaskEdBoxEvents_Event
    {
    }

    /// <summary>
    /// The control's events as add and remove methods, the form in which the event provider
    /// carries them to the connection point.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(MaskEdBoxEvents), typeof(MaskEdBoxEvents_EventProvider))]
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public interface MaskEdBoxEvents_Event
    {
        /// <summary>
        /// Each event comes as an add method and a remove method that take the same delegate type,
        /// so a caller detaches a handler through the remove method of the same name. The first six
        /// pairs are the OLE drag-and-drop events.
        /// </summary>
        void add_OLEDragDrop(MaskEdBoxEvents_OLEDragDropEventHandler Handler);
        void remove_OLEDragDrop(MaskEdBoxEvents_OLEDragDropEventHandler Handler);
        void add_OLEDragOver(MaskEdBoxEvents_OLEDragOverEventHandler Handler);
        void remove_OLEDragOver(MaskEdBoxEvents_OLEDragOverEventHandler Handler);
        void add_OLECompleteDrag(MaskEdBoxEvents_OLECompleteDragEventHandler Handler);
        void remove_OLECompleteDrag(MaskEdBoxEvents_OLECompleteDragEventHandler Handler);
        void add_OLESetData(MaskEdBoxEvents_OLESetDataEventHandler Handler);
        void remove_OLESetData(MaskEdBoxEvents_OLESetDataEventHandler Handler);
        void add_OLEGiveFeedback(MaskEdBoxEvents_OLEGiveFeedbackEventHandler Handler);
        void remove_OLEGiveFeedback(MaskEdBoxEvents_OLEGiveFeedbackEventHandler Handler);
        void add_OLEStartDrag(MaskEdBoxEvents_OLEStartDragEventHandler Handler);
        void remove_OLEStartDrag(MaskEdBoxEvents_OLEStartDragEventHandler Handler);
        /// <summary>
        /// These are the three keyboard events. Each has its own handler type, so a handler written
        /// for one of them can't be passed to another.
        /// </summary>
        void add_KeyUp(MaskEdBoxEvents_KeyUpEventHandler Handler);
        void remove_KeyUp(MaskEdBoxEvents_KeyUpEventHandler Handler);
        void add_KeyPress(MaskEdBoxEvents_KeyPressEventHandler Handler);
        void remove_KeyPress(MaskEdBoxEvents_KeyPressEventHandler Handler);
        void add_KeyDown(MaskEdBoxEvents_KeyDownEventHandler Handler);
        void remove_KeyDown(MaskEdBoxEvents_KeyDownEventHandler Handler);
        /// <summary>
        /// ValidationError and Change close the list; with the pairs above they make eleven events.
        /// </summary>
        void add_ValidationError(MaskEdBoxEvents_ValidationErrorEventHandler Handler);
        void remove_ValidationError(MaskEdBoxEvents_ValidationErrorEventHandler Handler);
        void add_Change(MaskEdBoxEvents_ChangeEventHandler Handler);
        void remove_Change(MaskEdBoxEvents_ChangeEventHandler Handler);
    }

    public partial class MaskEdBoxClass
    {
        /// <summary>
        /// The event methods of MaskEdBoxEvents_Event, which the runtime joins to the provider.
        /// </summary>
        public virtual extern void add_OLEDragDrop(MaskEdBoxEvents_OLEDragDropEventHandler Handler);
        /// <summary>
        /// The declarations from here on follow MaskEdBoxEvents_Event one for one and in the same
        /// order, so an event added to the interface needs its pair added here as well.
        /// </summary>
        public virtual extern void remove_OLEDragDrop(MaskEdBoxEvents_OLEDragDropEventHandler Handler);
        public virtual extern void add_OLEDragOver(MaskEdBoxEvents_OLEDragOverEventHandler Handler);
        public virtual extern void remove_OLEDragOver(MaskEdBoxEvents_OLEDragOverEventHandler Handler);
        public virtual extern void add_OLECompleteDrag(MaskEdBoxEvents_OLECompleteDragEventHandler Handler);
        public virtual extern void remove_OLECompleteDrag(MaskEdBoxEvents_OLECompleteDragEventHandler Handler);
        public virtual extern void add_OLESetData(MaskEdBoxEvents_OLESetDataEventHandler Handler);
        public virtual extern void remove_OLESetData(MaskEdBoxEvents_OLESetDataEventHandler Handler);
        public virtual extern void add_OLEGiveFeedback(MaskEdBoxEvents_OLEGiveFeedbackEventHandler Handler);
        public virtual extern void remove_OLEGiveFeedback(MaskEdBoxEvents_OLEGiveFeedbackEventHandler Handler);
        public virtual extern void add_OLEStartDrag(MaskEdBoxEvents_OLEStartDragEventHandler Handler);
        public virtual extern void remove_OLEStartDrag(MaskEdBoxEvents_OLEStartDragEventHandler Handler);
        /// <summary>
        /// These are the keyboard pairs, in the interface's order.
        /// </summary>
        public virtual extern void add_KeyUp(MaskEdBoxEvents_KeyUpEventHandler Handler);
        public virtual extern void remove_KeyUp(MaskEdBoxEvents_KeyUpEventHandler Handler);
        public virtual extern void add_KeyPress(MaskEdBoxEvents_KeyPressEventHandler Handler);
        public virtual extern void remove_KeyPress(MaskEdBoxEvents_KeyPressEventHandler Handler);
        public virtual extern void add_KeyDown(MaskEdBoxEvents_KeyDownEventHandler Handler);
        public virtual extern void remove_KeyDown(MaskEdBoxEvents_KeyDownEventHandler Handler);
        /// <summary>
        /// ValidationError and Change end the list, as they do in the interface.
        /// </summary>
        public virtual extern void add_ValidationError(MaskEdBoxEvents_ValidationErrorEventHandler Handler);
        public virtual extern void remove_ValidationError(MaskEdBoxEvents_ValidationErrorEventHandler Handler);
        public virtual extern void add_Change(MaskEdBoxEvents_ChangeEventHandler Handler);
        public virtual extern void remove_Change(MaskEdBoxEvents_ChangeEventHandler Handler);
    }
}
