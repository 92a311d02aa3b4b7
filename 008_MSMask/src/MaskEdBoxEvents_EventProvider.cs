using System;
using System.Collections;
using System.Runtime.InteropServices;

namespace MSMask
{
	#region MaskEdBoxEvents_EventProvider

	#region Event declaration

	// This class attaches handlers to the connection point of the control's
	// MaskEdBoxEvents source interface, creating one sink helper per handler.
	internal sealed partial class MaskEdBoxEvents_EventProvider : MaskEdBoxEvents_Event, IDisposable
	{
		// Reference to the connection point container that is passed in 
		// through the constructor.
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		// Array of sinks that are attached to our connections points.
		private ArrayList m_aEventSinkHelpers;

		// Connection point that was fetched from the connection point container
		// and the one that we will use to add and remove our sink from.
		private UCOMIConnectionPoint m_ConnectionPoint;

		// Function called to initalize our local variables and to check 
		// if the source interface that the user specified actually 
		// is being supported by the coclass.
		private void Init ()
		{
			// Init runs lazily under the caller's lock, on the first add or on the first add after
			// the last sink was removed.
			UCOMIConnectionPoint tmpConnectionPoint = null;
			// This is the interface ID of the MaskEdBoxEvents source interface, given as raw bytes
			// to FindConnectionPoint.
			Guid tmpIID = new Guid(new byte[] { 135, 186, 50, 201, 116, 67, 27, 16, 165, 108, 0, 170, 0, 54, 104, 220 });

			// Find the connection point for the specified source interface.
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
			// This line runs only if FindConnectionPoint succeeded, because a failure HRESULT
			// surfaces as an exception. In that case m_ConnectionPoint stays null, and the next
			// add calls Init again.
			m_ConnectionPoint = tmpConnectionPoint;

			// Create the connection point sink list.
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Each add creates its own sink and cookie. Adding the same handler twice advises twice,
		/// so the handler then runs twice per event.
		/// </summary>
		public void add_OLEDragDrop(MaskEdBoxEvents_OLEDragDropEventHandler Handler)
		{
			// lock(this) serializes every add and remove, so the sink list and the connection
			// point are never changed concurrently.
			lock (this) 
			{
				// Make sure the environment is initialized.
				if (m_ConnectionPoint == null)
					Init();

				// Create a new SinkHelper and advise the connecting point of its existence.
				MaskEdBoxEvents_SinkHelper SinkHelper = new MaskEdBoxEvents_SinkHelper();
				int Cookie = 0;
				// Advise runs before the sink joins the list. If Advise throws, the list is
				// unchanged. Events that arrive before the handler is stored hit the sink's null
				// check and are ignored.
				m_ConnectionPoint.Advise(SinkHelper, out Cookie);
				SinkHelper.m_dwCookie = Cookie;
				SinkHelper.m_OLEDragDropDelegate = Handler;
				// The list holds the sink so that remove can find its cookie. It is the only
				// managed reference the provider keeps to the sink.
				m_aEventSinkHelpers.Add(SinkHelper);
			}
		}

		/// <summary>
		/// Removing a handler that was never added, or removing after the last sink went, does
		/// nothing.
		/// </summary>
		public void remove_OLEDragDrop(MaskEdBoxEvents_OLEDragDropEventHandler Handler)
		{
			lock (this) 
			{		
				// A null list means either nothing was ever added or the last sink was already
				// removed.
				if (m_aEventSinkHelpers == null)
					return;

				// Count is the size before removal. The loop breaks right after RemoveAt, so the
				// shrunken list is never indexed past its end.
				int Count = m_aEventSinkHelpers.Count;

				for (int Index = 0; Index < Count; Index++) 
				{
					MaskEdBoxEvents_SinkHelper SinkHelper = (MaskEdBoxEvents_SinkHelper)m_aEventSinkHelpers [Index];

					// Delegate Equals compares target and method. Only the first matching sink is
					// removed, so a handler added twice needs two removes.
					if (SinkHelper.m_OLEDragDropDelegate != null && SinkHelper.m_OLEDragDropDelegate.Equals(Handler)) 
					{
						// We found the sink so unadvise it from the connection point and 
						// remove it from the list.
						m_aEventSinkHelpers.RemoveAt(Index);
						// The sink is already out of the list when Unadvise runs, so if Unadvise
						// throws, the list and the connection point disagree.
						m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

						// Count was read before RemoveAt, so 1 means the list is now empty. For
						// example, with two sinks, removing one keeps the connection point.
						if (Count == 1) 
						{
							// Since we just removed the final a sink off the list,
							// we need to release the connection point and null it out so 
							// that it can initialized again when a new sink gets added to the list. 
							// We should also release the reference to out event source.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							// Nulling the connection point makes the next add call Init, which
							// looks the point up again and creates a fresh list.
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}

						break;
					}
				}
			}
		}

		/// <summary>
		/// This follows the same pattern as add_OLEDragDrop: one new sink per handler, advised
		/// before it joins the list.
		/// </summary>
		public void add_OLEDragOver(MaskEdBoxEvents_OLEDragOverEventHandler Handler)
		{
			lock (this) 
			{
				// Make sure the environment is initialized.
				if (m_ConnectionPoint == null)
					Init();

				// Create a new SinkHelper and advise the connecting point of its existence.
				MaskEdBoxEvents_SinkHelper SinkHelper = new MaskEdBoxEvents_SinkHelper();
				int Cookie = 0;
				m_ConnectionPoint.Advise(SinkHelper, out Cookie);
				SinkHelper.m_dwCookie = Cookie;
				SinkHelper.m_OLEDragOverDelegate = Handler;
				m_aEventSinkHelpers.Add(SinkHelper);
			}
		}

		/// <summary>
		/// This follows the same pattern as remove_OLEDragDrop: only the first sink whose drag-over
		/// delegate equals Handler is removed.
		/// </summary>
		public void remove_OLEDragOver(MaskEdBoxEvents_OLEDragOverEventHandler Handler)
		{
			lock (this) 
			{		
				if (m_aEventSinkHelpers == null)
					return;

				int Count = m_aEventSinkHelpers.Count;

				for (int Index = 0; Index < Count; Index++) 
				{
					MaskEdBoxEvents_SinkHelper SinkHelper = (MaskEdBoxEvents_SinkHelper)m_aEventSinkHelpers [Index];

					if (SinkHelper.m_OLEDragOverDelegate != null && SinkHelper.m_OLEDragOverDelegate.Equals(Handler)) 
					{
						// We found the sink so unadvise it from the connection point and 
						// remove it from the list.
						m_aEventSinkHelpers.RemoveAt(Index);
						m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

						if (Count == 1) 
						{
							// Since we just removed the final a sink off the list,
							// we need to release the connection point and null it out so 
							// that it can initialized again when a new sink gets added to the list. 
							// We should also release the reference to out event source.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}

						break;
					}
				}
			}
		}

		/// <summary>
		/// This follows the same pattern as add_OLEDragDrop, with the handler stored in the sink's
		/// complete-drag field.
		/// </summary>
		public void add_OLECompleteDrag(MaskEdBoxEvents_OLECompleteDragEventHandler Handler)
		{
			lock (this) 
			{
				// Make sure the environment is initialized.
				if (m_ConnectionPoint == null)
					Init();

				// Create a new SinkHelper and advise the connecting point of its existence.
				MaskEdBoxEvents_SinkHelper SinkHelper = new MaskEdBoxEvents_SinkHelper();
				int Cookie = 0;
				m_ConnectionPoint.Advise(SinkHelper, out Cookie);
				SinkHelper.m_dwCookie = Cookie;
				SinkHelper.m_OLECompleteDragDelegate = Handler;
				m_aEventSinkHelpers.Add(SinkHelper);
			}
		}

		/// <summary>
		/// Only the first matching sink is unadvised. When the list becomes empty, the connection
		/// point is released.
		/// </summary>
		public void remove_OLECompleteDrag(MaskEdBoxEvents_OLECompleteDragEventHandler Handler)
		{
			lock (this) 
			{		
				if (m_aEventSinkHelpers == null)
					return;

				int Count = m_aEventSinkHelpers.Count;

				for (int Index = 0; Index < Count; Index++) 
				{
					MaskEdBoxEvents_SinkHelper SinkHelper = (MaskEdBoxEvents_SinkHelper)m_aEventSinkHelpers [Index];

					if (SinkHelper.m_OLECompleteDragDelegate != null && SinkHelper.m_OLECompleteDragDelegate.Equals(Handler)) 
					{
						// We found the sink so unadvise it from the connection point and 
						// remove it from the list.
						m_aEventSinkHelpers.RemoveAt(Index);
						m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

						if (Count == 1) 
						{
							// Since we just removed the final a sink off the list,
							// we need to release the connection point and null it out so 
							// that it can initialized again when a new sink gets added to the list. 
							// We should also release the reference to out event source.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}

						break;
					}
				}
			}
		}

		/// <summary>
		/// One sink per handler; the set-data handler can write DataFormat back through its ref
		/// parameter.
		/// </summary>
		public void add_OLESetData(MaskEdBoxEvents_OLESetDataEventHandler Handler)
		{
			lock (this) 
			{
				// Make sure the environment is initialized.
				if (m_ConnectionPoint == null)
					Init();

				// Create a new SinkHelper and advise the connecting point of its existence.
				MaskEdBoxEvents_SinkHelper SinkHelper = new MaskEdBoxEvents_SinkHelper();
				int Cookie = 0;
				m_ConnectionPoint.Advise(SinkHelper, out Cookie);
				SinkHelper.m_dwCookie = Cookie;
				SinkHelper.m_OLESetDataDelegate = Handler;
				m_aEventSinkHelpers.Add(SinkHelper);
			}
		}

		/// <summary>
		/// Only the first sink whose set-data delegate equals Handler is removed.
		/// </summary>
		public void remove_OLESetData(MaskEdBoxEvents_OLESetDataEventHandler Handler)
		{
			lock (this) 
			{		
				if (m_aEventSinkHelpers == null)
					return;

				int Count = m_aEventSinkHelpers.Count;

				for (int Index = 0; Index < Count; Index++) 
				{
					MaskEdBoxEvents_SinkHelper SinkHelper = (MaskEdBoxEvents_SinkHelper)m_aEventSinkHelpers [Index];

					if (SinkHelper.m_OLESetDataDelegate != null && SinkHelper.m_OLESetDataDelegate.Equals(Handler)) 
					{
						// We found the sink so unadvise it from the connection point and 
						// remove it from the list.
						m_aEventSinkHelpers.RemoveAt(Index);
						m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

						if (Count == 1) 
						{
							// Since we just removed the final a sink off the list,
							// we need to release the connection point and null it out so 
							// that it can initialized again when a new sink gets added to the list. 
							// We should also release the reference to out event source.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}

						break;
					}
				}
			}
		}

		/// <summary>
		/// This follows the same pattern as add_OLEDragDrop, storing the give-feedback handler.
		/// </summary>
		public void add_OLEGiveFeedback(MaskEdBoxEvents_OLEGiveFeedbackEventHandler Handler)
		{
			lock (this) 
			{
				// Make sure the environment is initialized.
				if (m_ConnectionPoint == null)
					Init();

				// Create a new SinkHelper and advise the connecting point of its existence.
				MaskEdBoxEvents_SinkHelper SinkHelper = new MaskEdBoxEvents_SinkHelper();
				int Cookie = 0;
				m_ConnectionPoint.Advise(SinkHelper, out Cookie);
				SinkHelper.m_dwCookie = Cookie;
				SinkHelper.m_OLEGiveFeedbackDelegate = Handler;
				m_aEventSinkHelpers.Add(SinkHelper);
			}
		}

		/// <summary>
		/// Only the first matching give-feedback sink is removed, and emptying the list releases
		/// the point.
		/// </summary>
		public void remove_OLEGiveFeedback(MaskEdBoxEvents_OLEGiveFeedbackEventHandler Handler)
		{
			lock (this) 
			{		
				if (m_aEventSinkHelpers == null)
					return;

				int Count = m_aEventSinkHelpers.Count;

				for (int Index = 0; Index < Count; Index++) 
				{
					MaskEdBoxEvents_SinkHelper SinkHelper = (MaskEdBoxEvents_SinkHelper)m_aEventSinkHelpers [Index];

					if (SinkHelper.m_OLEGiveFeedbackDelegate != null && SinkHelper.m_OLEGiveFeedbackDelegate.Equals(Handler)) 
					{
						// We found the sink so unadvise it from the connection point and 
						// remove it from the list.
						m_aEventSinkHelpers.RemoveAt(Index);
						m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

						if (Count == 1) 
						{
							// Since we just removed the final a sink off the list,
							// we need to release the connection point and null it out so 
							// that it can initialized again when a new sink gets added to the list. 
							// We should also release the reference to out event source.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}

						break;
					}
				}
			}
		}

		/// <summary>
		/// This follows the same pattern as add_OLEDragDrop, storing the start-drag handler.
		/// </summary>
		public void add_OLEStartDrag(MaskEdBoxEvents_OLEStartDragEventHandler Handler)
		{
			lock (this) 
			{
				// Make sure the environment is initialized.
				if (m_ConnectionPoint == null)
					Init();

				// Create a new SinkHelper and advise the connecting point of its existence.
				MaskEdBoxEvents_SinkHelper SinkHelper = new MaskEdBoxEvents_SinkHelper();
				int Cookie = 0;
				m_ConnectionPoint.Advise(SinkHelper, out Cookie);
				SinkHelper.m_dwCookie = Cookie;
				SinkHelper.m_OLEStartDragDelegate = Handler;
				m_aEventSinkHelpers.Add(SinkHelper);
			}
		}

		/// <summary>
		/// Only the first matching start-drag sink is removed.
		/// </summary>
		public void remove_OLEStartDrag(MaskEdBoxEvents_OLEStartDragEventHandler Handler)
		{
			lock (this) 
			{		
				if (m_aEventSinkHelpers == null)
					return;

				int Count = m_aEventSinkHelpers.Count;

				for (int Index = 0; Index < Count; Index++) 
				{
					MaskEdBoxEvents_SinkHelper SinkHelper = (MaskEdBoxEvents_SinkHelper)m_aEventSinkHelpers [Index];

					if (SinkHelper.m_OLEStartDragDelegate != null && SinkHelper.m_OLEStartDragDelegate.Equals(Handler)) 
					{
						// We found the sink so unadvise it from the connection point and 
						// remove it from the list.
						m_aEventSinkHelpers.RemoveAt(Index);
						m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

						if (Count == 1) 
						{
							// Since we just removed the final a sink off the list,
							// we need to release the connection point and null it out so 
							// that it can initialized again when a new sink gets added to the list. 
							// We should also release the reference to out event source.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}

						break;
					}
				}
			}
		}

		/// <summary>
		/// One sink per KeyUp handler, advised before it is listed.
		/// </summary>
		public void add_KeyUp(MaskEdBoxEvents_KeyUpEventHandler Handler)
		{
			lock (this) 
			{
				// Make sure the environment is initialized.
				if (m_ConnectionPoint == null)
					Init();

				// Create a new SinkHelper and advise the connecting point of its existence.
				MaskEdBoxEvents_SinkHelper SinkHelper = new MaskEdBoxEvents_SinkHelper();
				int Cookie = 0;
				m_ConnectionPoint.Advise(SinkHelper, out Cookie);
				SinkHelper.m_dwCookie = Cookie;
				SinkHelper.m_KeyUpDelegate = Handler;
				m_aEventSinkHelpers.Add(SinkHelper);
			}
		}

		/// <summary>
		/// Only the first sink whose KeyUp delegate equals Handler is removed.
		/// </summary>
		public void remove_KeyUp(MaskEdBoxEvents_KeyUpEventHandler Handler)
		{
			lock (this) 
			{		
				if (m_aEventSinkHelpers == null)
					return;

				int Count = m_aEventSinkHelpers.Count;

				for (int Index = 0; Index < Count; Index++) 
				{
					MaskEdBoxEvents_SinkHelper SinkHelper = (MaskEdBoxEvents_SinkHelper)m_aEventSinkHelpers [Index];

					if (SinkHelper.m_KeyUpDelegate != null && SinkHelper.m_KeyUpDelegate.Equals(Handler)) 
					{
						// We found the sink so unadvise it from the connection point and 
						// remove it from the list.
						m_aEventSinkHelpers.RemoveAt(Index);
						m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

						if (Count == 1) 
						{
							// Since we just removed the final a sink off the list,
							// we need to release the connection point and null it out so 
							// that it can initialized again when a new sink gets added to the list. 
							// We should also release the reference to out event source.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}

						break;
					}
				}
			}
		}

		/// <summary>
		/// One sink per KeyPress handler, advised before it is listed.
		/// </summary>
		public void add_KeyPress(MaskEdBoxEvents_KeyPressEventHandler Handler)
		{
			lock (this) 
			{
				// Make sure the environment is initialized.
				if (m_ConnectionPoint == null)
					Init();

				// Create a new SinkHelper and advise the connecting point of its existence.
				MaskEdBoxEvents_SinkHelper SinkHelper = new MaskEdBoxEvents_SinkHelper();
				int Cookie = 0;
				m_ConnectionPoint.Advise(SinkHelper, out Cookie);
				SinkHelper.m_dwCookie = Cookie;
				SinkHelper.m_KeyPressDelegate = Handler;
				m_aEventSinkHelpers.Add(SinkHelper);
			}
		}

		/// <summary>
		/// Only the first sink whose KeyPress delegate equals Handler is removed.
		/// </summary>
		public void remove_KeyPress(MaskEdBoxEvents_KeyPressEventHandler Handler)
		{
			lock (this) 
			{		
				if (m_aEventSinkHelpers == null)
					return;

				int Count = m_aEventSinkHelpers.Count;

				for (int Index = 0; Index < Count; Index++) 
				{
					MaskEdBoxEvents_SinkHelper SinkHelper = (MaskEdBoxEvents_SinkHelper)m_aEventSinkHelpers [Index];

					if (SinkHelper.m_KeyPressDelegate != null && SinkHelper.m_KeyPressDelegate.Equals(Handler)) 
					{
						// We found the sink so unadvise it from the connection point and 
						// remove it from the list.
						m_aEventSinkHelpers.RemoveAt(Index);
						m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

						if (Count == 1) 
						{
							// Since we just removed the final a sink off the list,
							// we need to release the connection point and null it out so 
							// that it can initialized again when a new sink gets added to the list. 
							// We should also release the reference to out event source.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}

						break;
					}
				}
			}
		}

		/// <summary>
		/// One sink per KeyDown handler, advised before it is listed.
		/// </summary>
		public void add_KeyDown(MaskEdBoxEvents_KeyDownEventHandler Handler)
		{
			lock (this) 
			{
				// Make sure the environment is initialized.
				if (m_ConnectionPoint == null)
					Init();

				// Create a new SinkHelper and advise the connecting point of its existence.
				MaskEdBoxEvents_SinkHelper SinkHelper = new MaskEdBoxEvents_SinkHelper();
				int Cookie = 0;
				m_ConnectionPoint.Advise(SinkHelper, out Cookie);
				SinkHelper.m_dwCookie = Cookie;
				SinkHelper.m_KeyDownDelegate = Handler;
				m_aEventSinkHelpers.Add(SinkHelper);
			}
		}

		/// <summary>
		/// Only the first sink whose KeyDown delegate equals Handler is removed.
		/// </summary>
		public void remove_KeyDown(MaskEdBoxEvents_KeyDownEventHandler Handler)
		{
			lock (this) 
			{		
				if (m_aEventSinkHelpers == null)
					return;

				int Count = m_aEventSinkHelpers.Count;

				for (int Index = 0; Index < Count; Index++) 
				{
					MaskEdBoxEvents_SinkHelper SinkHelper = (MaskEdBoxEvents_SinkHelper)m_aEventSinkHelpers [Index];

					if (SinkHelper.m_KeyDownDelegate != null && SinkHelper.m_KeyDownDelegate.Equals(Handler)) 
					{
						// We found the sink so unadvise it from the connection point and 
						// remove it from the list.
						m_aEventSinkHelpers.RemoveAt(Index);
						m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

						if (Count == 1) 
						{
							// Since we just removed the final a sink off the list,
							// we need to release the connection point and null it out so 
							// that it can initialized again when a new sink gets added to the list. 
							// We should also release the reference to out event source.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}

						break;
					}
				}
			}
		}

		/// <summary>
		/// One sink per ValidationError handler, advised before it is listed.
		/// </summary>
		public void add_ValidationError(MaskEdBoxEvents_ValidationErrorEventHandler Handler)
		{
			lock (this) 
			{
				// Make sure the environment is initialized.
				if (m_ConnectionPoint == null)
					Init();

				// Create a new SinkHelper and advise the connecting point of its existence.
				MaskEdBoxEvents_SinkHelper SinkHelper = new MaskEdBoxEvents_SinkHelper();
				int Cookie = 0;
				m_ConnectionPoint.Advise(SinkHelper, out Cookie);
				SinkHelper.m_dwCookie = Cookie;
				SinkHelper.m_ValidationErrorDelegate = Handler;
				m_aEventSinkHelpers.Add(SinkHelper);
			}
		}

		/// <summary>
		/// Only the first sink whose ValidationError delegate equals Handler is removed.
		/// </summary>
		public void remove_ValidationError(MaskEdBoxEvents_ValidationErrorEventHandler Handler)
		{
			lock (this) 
			{		
				if (m_aEventSinkHelpers == null)
					return;

				int Count = m_aEventSinkHelpers.Count;

				for (int Index = 0; Index < Count; Index++) 
				{
					MaskEdBoxEvents_SinkHelper SinkHelper = (MaskEdBoxEvents_SinkHelper)m_aEventSinkHelpers [Index];

					if (SinkHelper.m_ValidationErrorDelegate != null && SinkHelper.m_ValidationErrorDelegate.Equals(Handler)) 
					{
						// We found the sink so unadvise it from the connection point and 
						// remove it from the list.
						m_aEventSinkHelpers.RemoveAt(Index);
						m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

						if (Count == 1) 
						{
							// Since we just removed the final a sink off the list,
							// we need to release the connection point and null it out so 
							// that it can initialized again when a new sink gets added to the list. 
							// We should also release the reference to out event source.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}

						break;
					}
				}
			}
		}

		/// <summary>
		/// One sink per Change handler, advised before it is listed.
		/// </summary>
		public void add_Change(MaskEdBoxEvents_ChangeEventHandler Handler)
		{
			lock (this) 
			{
				// Make sure the environment is initialized.
				if (m_ConnectionPoint == null)
					Init();

				// Create a new SinkHelper and advise the connecting point of its existence.
				MaskEdBoxEvents_SinkHelper SinkHelper = new MaskEdBoxEvents_SinkHelper();
				int Cookie = 0;
				m_ConnectionPoint.Advise(SinkHelper, out Cookie);
				SinkHelper.m_dwCookie = Cookie;
				SinkHelper.m_ChangeDelegate = Handler;
				m_aEventSinkHelpers.Add(SinkHelper);
			}
		}

		/// <summary>
		/// Only the first sink whose Change delegate equals Handler is removed. Emptying the list
		/// releases the point.
		/// </summary>
		public void remove_Change(MaskEdBoxEvents_ChangeEventHandler Handler)
		{
			lock (this) 
			{		
				if (m_aEventSinkHelpers == null)
					return;

				int Count = m_aEventSinkHelpers.Count;

				for (int Index = 0; Index < Count; Index++) 
				{
					MaskEdBoxEvents_SinkHelper SinkHelper = (MaskEdBoxEvents_SinkHelper)m_aEventSinkHelpers [Index];

					if (SinkHelper.m_ChangeDelegate != null && SinkHelper.m_ChangeDelegate.Equals(Handler)) 
					{
						// We found the sink so unadvise it from the connection point and 
						// remove it from the list.
						m_aEventSinkHelpers.RemoveAt(Index);
						m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

						if (Count == 1) 
						{
							// Since we just removed the final a sink off the list,
							// we need to release the connection point and null it out so 
							// that it can initialized again when a new sink gets added to the list. 
							// We should also release the reference to out event source.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}

						break;
					}
				}
			}
		}


		// Sets the connection point container in which to work with.
		public MaskEdBoxEvents_EventProvider(object ConnectionPointContainer)
		{
			// The cast throws if the object is not a connection point container. No connection
			// point is fetched until the first add.
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)ConnectionPointContainer;
		}
		// Release unmanaged and managed resources used.
		public void Dispose()
		{
			// The cleanup runs explicitly here.
			typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
			// SuppressFinalize keeps the finalizer from running the cleanup a second time.
			GC.SuppressFinalize (this);
		}
	}
	#endregion

	#endregion
}
