// ReSharper disable RedundantUsingDirective

using System;
using System.ComponentModel;
using System.Runtime.InteropServices;

namespace MSMask
{
	#region MaskEdBoxEvents_SinkHelper

	/// <summary>
	/// Receives the control's events through COM; ClassInterface None means COM sees only the
	/// implemented MaskEdBoxEvents interface, not a generated class interface. The event provider
	/// creates one instance per attached handler and sets exactly one of the delegate fields below.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class MaskEdBoxEvents_SinkHelper : MaskEdBoxEvents
	{
		#region Event Handler Field Declarations
		/// <summary>
		/// A null field means no handler for that event, and the matching method below then does
		/// nothing. The provider's remove methods find a sink by comparing these delegates with
		/// Equals.
		/// </summary>
		public MaskEdBoxEvents_OLEDragDropEventHandler m_OLEDragDropDelegate;
		public MaskEdBoxEvents_OLEDragOverEventHandler m_OLEDragOverDelegate;
		public MaskEdBoxEvents_OLECompleteDragEventHandler m_OLECompleteDragDelegate;
		public MaskEdBoxEvents_OLESetDataEventHandler m_OLESetDataDelegate;
		public MaskEdBoxEvents_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;
		public MaskEdBoxEvents_OLEStartDragEventHandler m_OLEStartDragDelegate;
		public MaskEdBoxEvents_KeyUpEventHandler m_KeyUpDelegate;
		public MaskEdBoxEvents_KeyPressEventHandler m_KeyPressDelegate;
		public MaskEdBoxEvents_KeyDownEventHandler m_KeyDownDelegate;
		public MaskEdBoxEvents_ValidationErrorEventHandler m_ValidationErrorDelegate;
		public MaskEdBoxEvents_ChangeEventHandler m_ChangeDelegate;
		#endregion

		/// <summary>
		/// Cookie returned by Advise when this sink was connected; the provider later passes it to
		/// Unadvise to disconnect exactly this sink, so it must not change after being set.
		/// </summary>
		public int m_dwCookie;

		#region MaskEdBoxEvents Members
		/// <summary>
		/// Arguments are passed by ref, so a handler's changes to them, such as Effect, become
		/// visible to this method's caller.
		/// </summary>
		public void OLEDragDrop(ref DataObject Data, ref int Effect, ref short Button, ref short Shift, ref Single x, ref Single y)
		{
			if (m_OLEDragDropDelegate != null) 
				m_OLEDragDropDelegate(ref Data, ref Effect, ref Button, ref Shift, ref x, ref y);
		}

		public void OLEDragOver(ref DataObject Data, ref int Effect, ref short Button, ref short Shift, ref Single x, ref Single y, ref short State)
		{
			if (m_OLEDragOverDelegate != null) 
				m_OLEDragOverDelegate(ref Data, ref Effect, ref Button, ref Shift, ref x, ref y, ref State);
		}

		public void OLECompleteDrag(ref int Effect)
		{
			if (m_OLECompleteDragDelegate != null) 
				m_OLECompleteDragDelegate(ref Effect);
		}

		public void OLESetData(ref DataObject Data, ref short DataFormat)
		{
			if (m_OLESetDataDelegate != null) 
				m_OLESetDataDelegate(ref Data, ref DataFormat);
		}

		public void OLEGiveFeedback(ref int Effect, ref bool DefaultCursors)
		{
			if (m_OLEGiveFeedbackDelegate != null) 
				m_OLEGiveFeedbackDelegate(ref Effect, ref DefaultCursors);
		}

		public void OLEStartDrag(ref DataObject Data, ref int AllowedEffects)
		{
			if (m_OLEStartDragDelegate != null) 
				m_OLEStartDragDelegate(ref Data, ref AllowedEffects);
		}

		/// <summary>
		/// KeyUp and KeyDown pass their codes by value, so a handler's changes are not returned;
		/// KeyPress below passes KeyAscii by ref instead.
		/// </summary>
		public void KeyUp(short KeyCode, short Shift)
		{
			if (m_KeyUpDelegate != null) 
				m_KeyUpDelegate(KeyCode, Shift);
		}

		public void KeyPress(ref short KeyAscii)
		{
			if (m_KeyPressDelegate != null) 
				m_KeyPressDelegate(ref KeyAscii);
		}

		public void KeyDown(short KeyCode, short Shift)
		{
			if (m_KeyDownDelegate != null) 
				m_KeyDownDelegate(KeyCode, Shift);
		}

		public void ValidationError(ref string InvalidText, ref short StartPosition)
		{
			if (m_ValidationErrorDelegate != null) 
				m_ValidationErrorDelegate(ref InvalidText, ref StartPosition);
		}

		public void Change()
		{
			if (m_ChangeDelegate != null) 
				m_ChangeDelegate();
		}
		#endregion

		/// <summary>
		/// Internal, so only code in this assembly, such as the event provider, creates sinks;
		/// every field starts cleared until the provider sets a cookie and one delegate.
		/// </summary>
		internal MaskEdBoxEvents_SinkHelper()
		{
			m_dwCookie = 0;

			m_OLEDragDropDelegate = null;
			m_OLEDragOverDelegate = null;
			m_OLECompleteDragDelegate = null;
			m_OLESetDataDelegate = null;
			m_OLEGiveFeedbackDelegate = null;
			m_OLEStartDragDelegate = null;
			m_KeyUpDelegate = null;
			m_KeyPressDelegate = null;
			m_KeyDownDelegate = null;
			m_ValidationErrorDelegate = null;
			m_ChangeDelegate = null;
		}
	}
	#endregion
}
