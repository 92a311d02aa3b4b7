/*
 * Receives calls from the COM event source and forwards each one to the single delegate the event
 * provider stored on it; a method whose delegate is null does nothing.
 */
using System.Runtime.InteropServices;
using StdFormat;

namespace StdFormat
{
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class IStdDataFormatEvents_SinkHelper: IStdDataFormatEvents 
	{
		public IStdDataFormatEvents_ChangedEventHandler m_ChangedDelegate;
		public IStdDataFormatEvents_UnFormatEventHandler m_UnFormatDelegate;
		public IStdDataFormatEvents_FormatEventHandler m_FormatDelegate;
		/// <summary>
		/// Cookie returned by Advise; the provider passes it back to Unadvise when the handler is
		/// removed.
		/// </summary>
		public int m_dwCookie;

		public void Changed()
		{
			if (m_ChangedDelegate != null) 
				m_ChangedDelegate();
		}

		
		public void UnFormat(StdDataValue dataValue)
		{
			if (m_UnFormatDelegate != null) 
				m_UnFormatDelegate(dataValue);
		}
		
		public void Format(StdDataValue dataValue)
		{
			if (m_FormatDelegate != null) 
				m_FormatDelegate(dataValue);
		}
		internal IStdDataFormatEvents_SinkHelper()
		{
			m_dwCookie=0;
			m_ChangedDelegate=null;
			m_UnFormatDelegate=null;
			m_FormatDelegate=null;
		}
	}
}
