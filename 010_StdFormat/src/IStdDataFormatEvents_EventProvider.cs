/*
 * Connects managed handlers to a COM object's connection point for the events in
 * IStdDataFormatEvents. The constructor stores the object as a connection point container, and the
 * first handler added calls Init, which looks up the connection point and creates the list of sink
 * helpers. Each add, for any of the three events, advises one new sink helper that holds only that
 * delegate and its cookie. Each remove finds the first helper whose matching delegate equals the
 * handler, unadvises it, and releases the connection point once it was the last helper. All adds
 * and removes lock on the provider itself.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.InteropServices;
using StdFormat;

namespace StdFormat
{
	internal sealed partial class IStdDataFormatEvents_EventProvider : IStdDataFormatEvents_Event, IDisposable
	{
		/// <summary>
		/// Set once by the constructor and kept, so Init can look the connection point up again
		/// after it has been released.
		/// </summary>
		UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// One helper per added handler, in add order; null before the first add and again after
		/// the last remove.
		/// </summary>
		ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null until Init runs and again after the last helper is removed; add treats null as the
		/// signal to call Init.
		/// </summary>
		UCOMIConnectionPoint m_ConnectionPoint;
	
		/// <summary>
		/// Runs under the add accessor's lock whenever the connection point is null; it replaces
		/// the helper list with a new empty one.
		/// </summary>
		void Init()
		{
			UCOMIConnectionPoint tmp=null;
			// The event interface ID is built from these bytes and passed by ref to
			// FindConnectionPoint, which returns the point for that interface.
			Guid g = new Guid(new byte[16] {	0xd0, 0x3e, 0xf1, 0xc2, 
					0xb0, 0x91, 0xd0, 0x11, 
					0x94, 0x84, 0x0, 0xa0, 
					0xc9, 0x11, 0x10, 0xed } );
			
			m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmp);
			m_ConnectionPoint=tmp;
			m_aEventSinkHelpers = new ArrayList();
		}
		
		public event IStdDataFormatEvents_ChangedEventHandler Changed {
			add {
				lock(this){
					// The first add, or the first one after everything was removed, looks up the
					// connection point again.
					if (null == m_ConnectionPoint) Init();
					IStdDataFormatEvents_SinkHelper helper = new IStdDataFormatEvents_SinkHelper();
					int cookie=0;
					// Advise registers the helper as a sink and returns the cookie Unadvise needs
					// later; if Advise throws, nothing is added to the list.
					m_ConnectionPoint.Advise(helper, out cookie);
					helper.m_dwCookie=cookie;
					// Only this event's delegate is set, so the helper forwards just this event
					// and leaves the other two null.
					helper.m_ChangedDelegate=value;
					m_aEventSinkHelpers.Add(helper);
				}
			}
			remove {
				lock(this){
					// Nothing was ever added, or everything was already removed, so removing does
					// nothing.
					if (m_aEventSinkHelpers == null) return;
					int size = m_aEventSinkHelpers.Count;
					for(int i=0; i<size; i++){
						IStdDataFormatEvents_SinkHelper helper=(IStdDataFormatEvents_SinkHelper)(m_aEventSinkHelpers[i]);
						// The first helper whose Changed delegate equals the handler is removed; a
						// handler that matches none leaves everything unchanged.
						if((null != helper.m_ChangedDelegate) && (helper.m_ChangedDelegate.Equals(value))){
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							// size was counted before RemoveAt, so 1 means the list is now empty;
							// releasing the point and nulling both fields makes the next add run
							// Init again.
							if (size == 1){
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
							}
							// Stops after one match, so a handler added twice needs two removes,
							// and the loop never reads past the shortened list.
							break;
						}
					}	
				}
			}
		}
		/// <summary>
		/// Same add and remove logic as Changed, keyed on the UnFormat delegate.
		/// </summary>
		public event IStdDataFormatEvents_UnFormatEventHandler UnFormat {
			add {
				lock(this){
					if (null == m_ConnectionPoint) Init();
					IStdDataFormatEvents_SinkHelper helper = new IStdDataFormatEvents_SinkHelper();
					int cookie=0;
					m_ConnectionPoint.Advise(helper, out cookie);
					helper.m_dwCookie=cookie;
					helper.m_UnFormatDelegate=value;
					m_aEventSinkHelpers.Add(helper);
				}
			}
			remove {
				lock(this){
					if (m_aEventSinkHelpers == null) return;
					int size = m_aEventSinkHelpers.Count;
					for(int i=0; i<size; i++){
						IStdDataFormatEvents_SinkHelper helper=(IStdDataFormatEvents_SinkHelper)(m_aEventSinkHelpers[i]);
						if((null != helper.m_UnFormatDelegate) && (helper.m_UnFormatDelegate.Equals(value))){
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (size == 1){
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
							}
							break;
						}
					}	
				}
			}
		}
		/// <summary>
		/// Same add and remove logic as Changed, keyed on the Format delegate.
		/// </summary>
		public event IStdDataFormatEvents_FormatEventHandler Format {
			add {
				lock(this){
					if (null == m_ConnectionPoint) Init();
					IStdDataFormatEvents_SinkHelper helper = new IStdDataFormatEvents_SinkHelper();
					int cookie=0;
					m_ConnectionPoint.Advise(helper, out cookie);
					helper.m_dwCookie=cookie;
					helper.m_FormatDelegate=value;
					m_aEventSinkHelpers.Add(helper);
				}
			}
			remove {
				lock(this){
					if (m_aEventSinkHelpers == null) return;
					int size = m_aEventSinkHelpers.Count;
					for(int i=0; i<size; i++){
						IStdDataFormatEvents_SinkHelper helper=(IStdDataFormatEvents_SinkHelper)(m_aEventSinkHelpers[i]);
						if((null != helper.m_FormatDelegate) && (helper.m_FormatDelegate.Equals(value))){
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (size == 1){
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
							}
							break;
						}
					}	
				}
			}
		}
		/// <summary>
		/// The cast throws InvalidCastException if the object is not a connection point container;
		/// no connection is made until the first add.
		/// </summary>
		public IStdDataFormatEvents_EventProvider(object m)
		{
			m_ConnectionPointContainer=(UCOMIConnectionPointContainer)m;
		}
		
		#region IDisposable Members

		public void Dispose()
		{
			typeof(object).GetMethod("Finalize", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(this, null);
			GC.SuppressFinalize(this);
		}
		#endregion
	}
}
