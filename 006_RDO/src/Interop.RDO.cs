/*
 * Bridges COM connection-point events from a resultset object to .NET delegates, and declares the
 * COM interfaces and constants that go with it. rdoResultsetEvents_EventProvider holds the
 * source's connection-point container. An add_ call made while no connection point is held looks
 * one up. Each add_ call then advises a fresh rdoResultsetEvents_SinkHelper that carries just one
 * delegate, and keeps it in a list together with its cookie. When the source fires an event, COM
 * calls that method on every advised helper, and each helper forwards only to the delegate it
 * holds. The remove_ calls unadvise the first matching helper and release the connection point
 * when the list empties, so a later add_ starts over.
 */
using System;

namespace RDO
{
	/// <summary>
	/// The COM sink object passed to Advise. ClassInterfaceType.None stops the runtime from
	/// generating a class interface, so COM reaches the object only through the event interface it
	/// implements. Each helper is built by one add_ method, which sets exactly one delegate field;
	/// the rest stay null, so the helper answers every event but forwards only one kind.
	/// </summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class rdoResultsetEvents_SinkHelper : RDO.rdoResultsetEvents
	{
		/// <summary>
		/// The cookie returned by Advise for this helper; remove_ passes it to Unadvise, so it must
		/// stay the value the connection point issued. It is 0 until Advise returns.
		/// </summary>
		public int m_dwCookie;
		/// <summary>
		/// One field per event. Only the field set by the add_ call that created the helper is
		/// non-null. Each remove_ method looks only at the field for its own event, so a helper
		/// made by add_WillUpdateRows can be taken out only by remove_WillUpdateRows.
		/// </summary>
		public RDO.rdoResultsetEvents_WillUpdateRowsEventHandler m_WillUpdateRowsDelegate;
		public RDO.rdoResultsetEvents_WillDissociateEventHandler m_WillDissociateDelegate;
		public RDO.rdoResultsetEvents_WillAssociateEventHandler m_WillAssociateDelegate;
		public RDO.rdoResultsetEvents_RowCurrencyChangeEventHandler m_RowCurrencyChangeDelegate;
		public RDO.rdoResultsetEvents_RowStatusChangedEventHandler m_RowStatusChangedDelegate;
		public RDO.rdoResultsetEvents_DissociateEventHandler m_DissociateDelegate;
		public RDO.rdoResultsetEvents_ResultsChangedEventHandler m_ResultsChangedDelegate;
		public RDO.rdoResultsetEvents_AssociateEventHandler m_AssociateDelegate;
		
		
		/// <summary>
		/// Called by the event source. The argument is passed by reference, so any value the
		/// handler writes into it goes back to the source when the call returns; with no handler it
		/// returns unchanged.
		/// </summary>
		public void WillUpdateRows (ref short @a)
		{
			// This field is null on helpers created for other events, which makes the call a no-op
			// for them. Because every advised helper receives every event, this check is what
			// keeps a handler from running for events it was not added for.
			if (m_WillUpdateRowsDelegate != null)
			{
				m_WillUpdateRowsDelegate(ref @a);
			};
		}
		
		/// <summary>
		/// As in WillUpdateRows, the bool is passed by reference and the handler's write is
		/// returned to the source.
		/// </summary>
		public void WillDissociate (ref bool @a)
		{
			if (m_WillDissociateDelegate != null)
			{
				m_WillDissociateDelegate(ref @a);
			};
		}
		
		/// <summary>
		/// The connection is passed by value and only the bool by reference, so a handler can
		/// change the flag seen by the source but not which connection object the source holds.
		/// </summary>
		public void WillAssociate (RDO.rdoConnection @a, ref bool @b)
		{
			if (m_WillAssociateDelegate != null)
			{
				m_WillAssociateDelegate(@a, ref @b);
			};
		}
		
		/// <summary>
		/// The argument-free events below share one shape: test the single delegate field and call
		/// it if set, returning nothing to the source.
		/// </summary>
		public void RowCurrencyChange ()
		{
			if (m_RowCurrencyChangeDelegate != null)
			{
				m_RowCurrencyChangeDelegate();
			};
		}
		
		public void RowStatusChanged ()
		{
			if (m_RowStatusChangedDelegate != null)
			{
				m_RowStatusChangedDelegate();
			};
		}
		
		public void Dissociate ()
		{
			if (m_DissociateDelegate != null)
			{
				m_DissociateDelegate();
			};
		}
		
		public void ResultsChanged ()
		{
			if (m_ResultsChangedDelegate != null)
			{
				m_ResultsChangedDelegate();
			};
		}
		
		public void Associate ()
		{
			if (m_AssociateDelegate != null)
			{
				m_AssociateDelegate();
			};
		}
		
		
		/// <summary>
		/// Internal, so only code in this assembly, such as the add_ methods, creates helpers. The
		/// assignments repeat the defaults the runtime already gives new fields: cookie 0 and no
		/// delegates.
		/// </summary>
		internal rdoResultsetEvents_SinkHelper ()
		{
			m_dwCookie = 0;
			m_WillUpdateRowsDelegate = null;
			m_WillDissociateDelegate = null;
			m_WillAssociateDelegate = null;
			m_RowCurrencyChangeDelegate = null;
			m_RowStatusChangedDelegate = null;
			m_DissociateDelegate = null;
			m_ResultsChangedDelegate = null;
			m_AssociateDelegate = null;
		}
		
	}
	
	
	internal sealed partial class rdoResultsetEvents_EventProvider : rdoResultsetEvents_Event, System.IDisposable
	{
		/// <summary>
		/// Set by the constructor and never replaced; Init needs it to find the connection point.
		/// The cast in the constructor performs a COM interface query and throws
		/// InvalidCastException if the object is not a connection-point container.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Holds one helper per successful add_ call, in the order they were added. It is null
		/// before the first add_ and again after the last helper is removed, and remove_ returns at
		/// once in that state.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Created lazily by Init and released by the remove_ call that takes out the last helper.
		/// A null value here is what tells an add_ method to call Init.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
		
		/// <summary>
		/// Looks up the connection point for the event interface and starts an empty helper list.
		/// The add_ methods call it only while m_ConnectionPoint is null, so a fresh list never
		/// overwrites helpers that are still advised.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
			// The byte form of the identifier of the outgoing interface whose connection point is
			// requested; any helper advised on that point must implement that interface.
			System.Guid g = new System.Guid(new byte[] {
			            191,
			            223,
			            57,
			            139,
			            71,
			            54,
			            207,
			            17,
			            129,
			            74,
			            0,
			            170,
			            0,
			            164,
			            12,
			            37});
			// Runs under the lock of the calling add_. If the container has no such point, the COM
			// failure surfaces as an exception, and neither m_ConnectionPoint nor the list is set,
			// so the next add_ tries Init again.
			m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
			m_ConnectionPoint = pCP;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}
		
		
		/// <summary>
		/// Creates and advises a new helper on every call, even for a delegate that was added
		/// before. Two adds of one delegate give two helpers, two cookies and two calls per event.
		/// Locking on this keeps Init and the list update from interleaving with another add_ or
		/// remove_ on the same provider.
		/// </summary>
		public void add_WillUpdateRows(RDO.rdoResultsetEvents_WillUpdateRowsEventHandler @a)
		{
			lock (this)
			{
				if ((m_ConnectionPoint ==  null))
				{
					Init();
				};
				RDO.rdoResultsetEvents_SinkHelper aSinkHelper = new RDO.rdoResultsetEvents_SinkHelper();
				int dwCookie = 0;
				// Advise registers the helper with the source and returns its cookie. If Advise
				// throws, the helper never reaches the list, so there is nothing left over to
				// unadvise.
				m_ConnectionPoint.Advise(aSinkHelper, out dwCookie);
				aSinkHelper.m_dwCookie = dwCookie;
				aSinkHelper.m_WillUpdateRowsDelegate = @a;
				// The list entry is the only record of this helper and its cookie; without it
				// remove_ could never find the cookie to pass to Unadvise.
				m_aEventSinkHelpers.Add(aSinkHelper);
			};
		}
		
		/// <summary>
		/// Removes only the first helper whose WillUpdateRows delegate equals the argument.
		/// Delegate.Equals compares targets and methods, so a new delegate over the same object and
		/// method still matches. A delegate that was never added changes nothing.
		/// </summary>
		public void remove_WillUpdateRows(RDO.rdoResultsetEvents_WillUpdateRowsEventHandler @a)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null) return;
				// The count is read once before the loop. This works because the loop breaks right
				// after RemoveAt, so it never indexes into the shortened list.
				int cnt = m_aEventSinkHelpers.Count;
				for (int i = 0; (i < cnt); i++)
				{
					RDO.rdoResultsetEvents_SinkHelper aSinkHelper = ((RDO.rdoResultsetEvents_SinkHelper) (m_aEventSinkHelpers[i]));
					if (((aSinkHelper.m_WillUpdateRowsDelegate != null) 
								&& aSinkHelper.m_WillUpdateRowsDelegate.Equals(@a)))
					{
						// The helper leaves the list before Unadvise runs; if Unadvise throws, a
						// later remove_ will not find this helper again.
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
						// cnt is the count before removal, so 1 means the list is now empty.
						// Example: add A, add B, then remove A sees cnt 2 and keeps the point;
						// remove B then sees cnt 1, releases the point and nulls both fields, and
						// the next add_ calls Init again.
						if ((cnt == 1))
						{
							// Releases the runtime callable wrapper's reference to the connection
							// point; the two fields are nulled right after so no later call
							// touches the released wrapper.
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						};
						break;
					};
				};
			};
		}
		/// <summary>
		/// Helpers for all events share one list and one connection point, so adding a
		/// WillDissociate handler while other events are hooked reuses the existing point without
		/// calling Init.
		/// </summary>
		public void add_WillDissociate(RDO.rdoResultsetEvents_WillDissociateEventHandler @a)
		{
			lock (this)
			{
				if ((m_ConnectionPoint ==  null))
				{
					Init();
				};
				RDO.rdoResultsetEvents_SinkHelper aSinkHelper = new RDO.rdoResultsetEvents_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(aSinkHelper, out dwCookie);
				aSinkHelper.m_dwCookie = dwCookie;
				aSinkHelper.m_WillDissociateDelegate = @a;
				m_aEventSinkHelpers.Add(aSinkHelper);
			};
		}
		
		/// <summary>
		/// Helpers whose WillDissociate field is null are skipped even if another of their fields
		/// equals the argument. The point is released only when the removed helper was the last one
		/// for any event, not just the last for this event.
		/// </summary>
		public void remove_WillDissociate(RDO.rdoResultsetEvents_WillDissociateEventHandler @a)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null) return;
				int cnt = m_aEventSinkHelpers.Count;
				for (int i = 0; (i < cnt); i++)
				{
					RDO.rdoResultsetEvents_SinkHelper aSinkHelper = ((RDO.rdoResultsetEvents_SinkHelper) (m_aEventSinkHelpers[i]));
					if (((aSinkHelper.m_WillDissociateDelegate != null) 
								&& aSinkHelper.m_WillDissociateDelegate.Equals(@a)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
						if ((cnt == 1))
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						};
						break;
					};
				};
			};
		}
		/// <summary>
		/// The stored delegate receives both the connection and the by-reference flag that
		/// WillAssociate on the sink forwards to it.
		/// </summary>
		public void add_WillAssociate(RDO.rdoResultsetEvents_WillAssociateEventHandler @a)
		{
			lock (this)
			{
				if ((m_ConnectionPoint ==  null))
				{
					Init();
				};
				RDO.rdoResultsetEvents_SinkHelper aSinkHelper = new RDO.rdoResultsetEvents_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(aSinkHelper, out dwCookie);
				aSinkHelper.m_dwCookie = dwCookie;
				aSinkHelper.m_WillAssociateDelegate = @a;
				m_aEventSinkHelpers.Add(aSinkHelper);
			};
		}
		
		/// <summary>
		/// Matches only on the WillAssociate field; the connection the handler was called with
		/// plays no part in finding it.
		/// </summary>
		public void remove_WillAssociate(RDO.rdoResultsetEvents_WillAssociateEventHandler @a)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null) return;
				int cnt = m_aEventSinkHelpers.Count;
				for (int i = 0; (i < cnt); i++)
				{
					RDO.rdoResultsetEvents_SinkHelper aSinkHelper = ((RDO.rdoResultsetEvents_SinkHelper) (m_aEventSinkHelpers[i]));
					if (((aSinkHelper.m_WillAssociateDelegate != null) 
								&& aSinkHelper.m_WillAssociateDelegate.Equals(@a)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
						if ((cnt == 1))
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						};
						break;
					};
				};
			};
		}
		/// <summary>
		/// The argument-free events use the same add path; only the field written after Advise
		/// differs.
		/// </summary>
		public void add_RowCurrencyChange(RDO.rdoResultsetEvents_RowCurrencyChangeEventHandler @a)
		{
			lock (this)
			{
				if ((m_ConnectionPoint ==  null))
				{
					Init();
				};
				RDO.rdoResultsetEvents_SinkHelper aSinkHelper = new RDO.rdoResultsetEvents_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(aSinkHelper, out dwCookie);
				aSinkHelper.m_dwCookie = dwCookie;
				aSinkHelper.m_RowCurrencyChangeDelegate = @a;
				m_aEventSinkHelpers.Add(aSinkHelper);
			};
		}
		
		/// <summary>
		/// Each remove_ touches only helpers of its own event, so removing a RowCurrencyChange
		/// handler leaves helpers for other events advised.
		/// </summary>
		public void remove_RowCurrencyChange(RDO.rdoResultsetEvents_RowCurrencyChangeEventHandler @a)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null) return;
				int cnt = m_aEventSinkHelpers.Count;
				for (int i = 0; (i < cnt); i++)
				{
					RDO.rdoResultsetEvents_SinkHelper aSinkHelper = ((RDO.rdoResultsetEvents_SinkHelper) (m_aEventSinkHelpers[i]));
					if (((aSinkHelper.m_RowCurrencyChangeDelegate != null) 
								&& aSinkHelper.m_RowCurrencyChangeDelegate.Equals(@a)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
						if ((cnt == 1))
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						};
						break;
					};
				};
			};
		}
		/// <summary>
		/// The new helper is appended, so the helpers for one event stay in the order their
		/// handlers were added, and remove_ searches from the front.
		/// </summary>
		public void add_RowStatusChanged(RDO.rdoResultsetEvents_RowStatusChangedEventHandler @a)
		{
			lock (this)
			{
				if ((m_ConnectionPoint ==  null))
				{
					Init();
				};
				RDO.rdoResultsetEvents_SinkHelper aSinkHelper = new RDO.rdoResultsetEvents_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(aSinkHelper, out dwCookie);
				aSinkHelper.m_dwCookie = dwCookie;
				aSinkHelper.m_RowStatusChangedDelegate = @a;
				m_aEventSinkHelpers.Add(aSinkHelper);
			};
		}
		
		/// <summary>
		/// If the same delegate was added twice, one call removes one helper and the other stays
		/// advised; a second call removes it.
		/// </summary>
		public void remove_RowStatusChanged(RDO.rdoResultsetEvents_RowStatusChangedEventHandler @a)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null) return;
				int cnt = m_aEventSinkHelpers.Count;
				for (int i = 0; (i < cnt); i++)
				{
					RDO.rdoResultsetEvents_SinkHelper aSinkHelper = ((RDO.rdoResultsetEvents_SinkHelper) (m_aEventSinkHelpers[i]));
					if (((aSinkHelper.m_RowStatusChangedDelegate != null) 
								&& aSinkHelper.m_RowStatusChangedDelegate.Equals(@a)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
						if ((cnt == 1))
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						};
						break;
					};
				};
			};
		}
		/// <summary>
		/// Dissociate carries no arguments, so the handler learns only that the event occurred.
		/// </summary>
		public void add_Dissociate(RDO.rdoResultsetEvents_DissociateEventHandler @a)
		{
			lock (this)
			{
				if ((m_ConnectionPoint ==  null))
				{
					Init();
				};
				RDO.rdoResultsetEvents_SinkHelper aSinkHelper = new RDO.rdoResultsetEvents_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(aSinkHelper, out dwCookie);
				aSinkHelper.m_dwCookie = dwCookie;
				aSinkHelper.m_DissociateDelegate = @a;
				m_aEventSinkHelpers.Add(aSinkHelper);
			};
		}
		
		/// <summary>
		/// Before any add_, and after the last helper of any event is removed, the list is null and
		/// this returns without touching the connection point.
		/// </summary>
		public void remove_Dissociate(RDO.rdoResultsetEvents_DissociateEventHandler @a)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null) return;
				int cnt = m_aEventSinkHelpers.Count;
				for (int i = 0; (i < cnt); i++)
				{
					RDO.rdoResultsetEvents_SinkHelper aSinkHelper = ((RDO.rdoResultsetEvents_SinkHelper) (m_aEventSinkHelpers[i]));
					if (((aSinkHelper.m_DissociateDelegate != null) 
								&& aSinkHelper.m_DissociateDelegate.Equals(@a)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
						if ((cnt == 1))
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						};
						break;
					};
				};
			};
		}
		/// <summary>
		/// The lock is held across Advise, so a slow Advise call holds up every other add_ and
		/// remove_ on this provider.
		/// </summary>
		public void add_ResultsChanged(RDO.rdoResultsetEvents_ResultsChangedEventHandler @a)
		{
			lock (this)
			{
				if ((m_ConnectionPoint ==  null))
				{
					Init();
				};
				RDO.rdoResultsetEvents_SinkHelper aSinkHelper = new RDO.rdoResultsetEvents_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(aSinkHelper, out dwCookie);
				aSinkHelper.m_dwCookie = dwCookie;
				aSinkHelper.m_ResultsChangedDelegate = @a;
				m_aEventSinkHelpers.Add(aSinkHelper);
			};
		}
		
		/// <summary>
		/// A null argument matches nothing, since a delegate's Equals(null) is false, so removing
		/// null is a no-op.
		/// </summary>
		public void remove_ResultsChanged(RDO.rdoResultsetEvents_ResultsChangedEventHandler @a)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null) return;
				int cnt = m_aEventSinkHelpers.Count;
				for (int i = 0; (i < cnt); i++)
				{
					RDO.rdoResultsetEvents_SinkHelper aSinkHelper = ((RDO.rdoResultsetEvents_SinkHelper) (m_aEventSinkHelpers[i]));
					if (((aSinkHelper.m_ResultsChangedDelegate != null) 
								&& aSinkHelper.m_ResultsChangedDelegate.Equals(@a)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
						if ((cnt == 1))
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						};
						break;
					};
				};
			};
		}
		/// <summary>
		/// The Associate delegate takes no arguments, unlike WillAssociate, whose handler receives
		/// the connection.
		/// </summary>
		public void add_Associate(RDO.rdoResultsetEvents_AssociateEventHandler @a)
		{
			lock (this)
			{
				if ((m_ConnectionPoint ==  null))
				{
					Init();
				};
				RDO.rdoResultsetEvents_SinkHelper aSinkHelper = new RDO.rdoResultsetEvents_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(aSinkHelper, out dwCookie);
				aSinkHelper.m_dwCookie = dwCookie;
				aSinkHelper.m_AssociateDelegate = @a;
				m_aEventSinkHelpers.Add(aSinkHelper);
			};
		}
		
		public void remove_Associate(RDO.rdoResultsetEvents_AssociateEventHandler @a)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null) return;
				int cnt = m_aEventSinkHelpers.Count;
				for (int i = 0; (i < cnt); i++)
				{
					RDO.rdoResultsetEvents_SinkHelper aSinkHelper = ((RDO.rdoResultsetEvents_SinkHelper) (m_aEventSinkHelpers[i]));
					if (((aSinkHelper.m_AssociateDelegate != null) 
								&& aSinkHelper.m_AssociateDelegate.Equals(@a)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
						if ((cnt == 1))
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						};
						break;
					};
				};
			};
		}
		
		/// <summary>
		/// Takes the event source object. Nothing is looked up here; the connection point is found
		/// on the first add_ call.
		/// </summary>
		public rdoResultsetEvents_EventProvider(object a)
		{
			m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer) (a));
		}
		
		public void Dispose()
		{
			// C# code cannot call Finalize directly, so it is reached through reflection on this
			// instance. SuppressFinalize then tells the runtime not to finalize this instance
			// again.
			typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
			System.GC.SuppressFinalize(this);
		}
		
	}
	
	
	/// <summary>
	/// Each value is a distinct power of two, so values can be combined with OR and tested with
	/// AND. For example, rdAutoIncrColumn | rdUpdatableColumn is 48, and 48 &amp; 32 is nonzero.
	/// Without a Flags attribute, ToString on 48 prints the number. No member is 0.
	/// </summary>
	[System.Runtime.InteropServices.GuidAttribute("B8F4259B-AB49-11CE-9296-08002B369A33")]
	public enum AttributeConstants
	{
		rdFixedColumn = 1,
		rdVariableColumn = 2,
		rdAutoIncrColumn = 16,
		rdUpdatableColumn = 32,
		rdTimestampColumn = 64,
	}
	
	
	/// <summary>
	/// 0 is rdColUnmodified, so a field of this type that was never set reads as unmodified.
	/// </summary>
	[System.Runtime.InteropServices.GuidAttribute("DAC898B3-A9FA-11CF-817E-00AA00A40C25")]
	public enum ColumnStatusConstants
	{
		rdColUnmodified = 0,
		rdColModified = 1,
	}
	
	
	/// <summary>
	/// The values run consecutively from 0; a default-initialized value is rdUseIfNeeded.
	/// </summary>
	[System.Runtime.InteropServices.GuidAttribute("B8F42591-AB49-11CE-9296-08002B369A33")]
	public enum CursorDriverConstants
	{
		rdUseIfNeeded = 0,
		rdUseOdbc = 1,
		rdUseServer = 2,
		rdUseClientBatch = 3,
		rdUseNone = 4,
	}
	
	
	/// <summary>
	/// The numbers match the ODBC SQL type codes, with negative codes for the extended types, so
	/// any storage for them must stay signed; no member is 0.
	/// </summary>
	[System.Runtime.InteropServices.GuidAttribute("B8F4259D-AB49-11CE-9296-08002B369A33")]
	public enum DataTypeConstants
	{
		rdTypeCHAR = 1,
		rdTypeNUMERIC = 2,
		rdTypeDECIMAL = 3,
		rdTypeINTEGER = 4,
		rdTypeSMALLINT = 5,
		rdTypeFLOAT = 6,
		rdTypeREAL = 7,
		rdTypeDOUBLE = 8,
		rdTypeDATE = 9,
		rdTypeTIME = 10,
		rdTypeTIMESTAMP = 11,
		rdTypeVARCHAR = 12,
		rdTypeLONGVARCHAR = -1,
		rdTypeBINARY = -2,
		rdTypeVARBINARY = -3,
		rdTypeLONGVARBINARY = -4,
		rdTypeBIGINT = -5,
		rdTypeTINYINT = -6,
		rdTypeBIT = -7,
		rdTypeWCHAR = -8,
		rdTypeWVARCHAR = -9,
		rdTypeWLONGVARCHAR = -10,
		rdTypeGUID = -11,
	}
	
	
	/// <summary>
	/// 0 is rdParamInput, so a default-initialized direction means input.
	/// </summary>
	[System.Runtime.InteropServices.GuidAttribute("B8F4259E-AB49-11CE-9296-08002B369A33")]
	public enum DirectionConstants
	{
		rdParamInput = 0,
		rdParamInputOutput = 1,
		rdParamOutput = 2,
		rdParamReturnValue = 3,
	}
	
	
	/// <summary>
	/// A dual interface. Each DispId is the dispatch id used by late-bound calls, and, as with any
	/// ComImport interface, declaration order fixes the vtable slots, so members must not be
	/// reordered, inserted or removed.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.GuidAttribute("64949F43-67B6-11CE-9216-08002B369A33")]
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
	
	public interface DualCollection : System.Collections.IEnumerable
	{
		[System.Runtime.InteropServices.DispIdAttribute(1)]
		int Count
		{
			// InternalCall marks the accessor as carried out by the runtime's COM interop rather
			// than by managed code.
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(1)]
			get;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(2)]
		bool Editable
		{
			// The getter and the [In] setter are both restricted and hidden in the type library,
			// under the same id 2.
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(2)]
			[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
			get;
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
			[System.Runtime.InteropServices.DispIdAttribute(2)]
			[param: System.Runtime.InteropServices.In]
			set;
		}
		
		/// <summary>
		/// The item is marshaled as a VARIANT, which is what UnmanagedType.Struct means for object,
		/// so any value the runtime can convert to a VARIANT can be passed.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
		[System.Runtime.InteropServices.DispIdAttribute(5)]
		
		void Remove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ItemToRemove);
		
		/// <summary>
		/// The item goes across as an IDispatch pointer, so the object passed must be exposable
		/// through IDispatch, or marshaling fails.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(6)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
		
		void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pItem);
		
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
		[System.Runtime.InteropServices.DispIdAttribute(7)]
		
		void Refresh();
		
		/// <summary>
		/// DispId 0 is the standard default-member id, so late-bound callers reach this indexer
		/// without naming it; the item comes back as IDispatch.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(0)]
		
		object this[[System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index]
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
			[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
			[System.Runtime.InteropServices.DispIdAttribute(0)]
			get;
		}
		/// <summary>
		/// DispId -4 is the standard id for a new enumerator. The custom marshaler wraps the
		/// returned COM enumerator as an IEnumerator so that foreach works; its assembly is named
		/// by full strong name and must load at run time.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(-4)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cus"+
			"tomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d"+
			"50a3a")]
		System.Collections.IEnumerator GetEnumerator();
		
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
		[System.Runtime.InteropServices.DispIdAttribute(9)]
		void Clear();
			
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
		[System.Runtime.InteropServices.DispIdAttribute(25)]
		void RemoveA([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ItemToRemove);
		
		/// <summary>
		/// Declared as a plain method with SpecialName and DispId 20, not as a C# indexer, so
		/// callers invoke get_ItemA(index) directly.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
		[System.Runtime.CompilerServices.SpecialName()]
		[System.Runtime.InteropServices.DispIdAttribute(20)]
		object get_ItemA([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index);
		
		/// <summary>
		/// By their signatures, these four walk the collection by position. GetHeadPos yields a
		/// starting int; GetNext and GetPrev take a position by reference, return an item and write
		/// back a position; GetItem takes an int index.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
		[System.Runtime.InteropServices.DispIdAttribute(30)]
		void Fox_GetHeadPos(out int pPos);
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
		[System.Runtime.InteropServices.DispIdAttribute(31)]
		
		void Fox_GetNext([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pPos, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] out object lplpItem);
		
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
		[System.Runtime.InteropServices.DispIdAttribute(32)]
		void Fox_GetPrev([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pPos, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] out object lplpItem);
		
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
		[System.Runtime.InteropServices.DispIdAttribute(33)]
		void Fox_GetItem([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] out object lplpItem);
	}
	
	
	[System.Runtime.InteropServices.GuidAttribute("B8F42593-AB49-11CE-9296-08002B369A33")]
	public enum EditModeConstants
	{
		rdEditNone = 0,
		rdEditInProgress = 1,
		rdEditAdd = 2,
	}
	
	
	/// <summary>
	/// An IUnknown-only interface, so calls go straight through the vtable in declaration order,
	/// with no dispatch ids and no late binding.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FRestricted | System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
	[System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
	[System.Runtime.InteropServices.GuidAttribute("499109E4-1E20-11CF-8146-00AA00A40C25")]
	[System.Runtime.InteropServices.ComConversionLossAttribute()]
	
	public interface IPrivColGetRows
	{
		
		/// <summary>
		/// pColData is a raw address that the runtime passes through without copying, so the caller
		/// owns that memory and must keep it allocated while the callee may use it; pdataLen is
		/// passed by reference.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void BindColumn([System.Runtime.InteropServices.In] short DataType, [System.Runtime.InteropServices.In] System.IntPtr pColData, [System.Runtime.InteropServices.In] int MaxDataLen, [System.Runtime.InteropServices.In] ref int pdataLen);
		
		/// <summary>
		/// Takes the same four parameters, with the same memory ownership, as BindColumn.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetData([System.Runtime.InteropServices.In] short DataType, [System.Runtime.InteropServices.In] System.IntPtr pColData, [System.Runtime.InteropServices.In] int MaxDataLen, [System.Runtime.InteropServices.In] ref int pdataLen);
	}
	
	
	/// <summary>
	/// Also IUnknown-based. The get_ members here are ordinary methods, not properties, and the
	/// vtable follows declaration order.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.GuidAttribute("499109E5-1E20-11CF-8146-00AA00A40C25")]
	[System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FRestricted | System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
	
	public interface IPrivRsGetRows
	{
		
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Initiallize();
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		
		void CanGetDataBlock([System.Runtime.InteropServices.In] ref bool pfCanGetDatablock);
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		
		void SetRowsetSize([System.Runtime.InteropServices.In] int dwNumRows);
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		
		void SetRowLen([System.Runtime.InteropServices.In] int dwRowLen);
		/// <summary>
		/// Returns its row count and status through out parameters; the method itself returns
		/// nothing.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		
		void GetRows([System.Runtime.InteropServices.In] int lRow, [System.Runtime.InteropServices.In] short dwFetchType, out int pudwNomRows, out short pudwStatus);
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		
		bool get_DaoBOF();
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		
		bool get_DaoEOF();
		/// <summary>
		/// The VARIANT result is converted to a managed object.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
		object get_DaoBookmark();
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		
		void MoveTo([System.Runtime.InteropServices.In] int Index);
		/// <summary>
		/// Hands back three ints through out parameters in a single call.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		
		void get_DaoRowsetPos(out int lpRowSetPos, out int lpRowsInBuf, out int lpRowIndex);
	}
	
	
	/// <summary>
	/// Numbered 1 to 5 with no zero member, so default(LockTypeConstants) matches no named value.
	/// </summary>
	[System.Runtime.InteropServices.GuidAttribute("B8F42595-AB49-11CE-9296-08002B369A33")]
	public enum LockTypeConstants
	{
		rdConcurReadOnly = 1,
		rdConcurLock = 2,
		rdConcurRowVer = 3,
		rdConcurValues = 4,
		rdConcurBatch = 5,
	}
}
