using System;
using System.Collections;
using System.Runtime.InteropServices;
namespace StdFormat
{
	/// <summary>
	/// Base of IStdDataFormatDisp. StdDataFormatClass implements no member of it beyond those of
	/// IStdDataFormatDisp, so none is declared.
	/// </summary>
	[InterfaceType(ComInterfaceType.InterfaceIsDual)]
	public interface	IDataFormatDisp
	{
	};
	/// <summary>
	/// Base of IStdDataFormatsDisp, which redeclares these members with its own slots.
	/// </summary>
	[InterfaceType(ComInterfaceType.InterfaceIsDual)]
	public interface	IDataFormatsDisp
	{
		string _ItemField(object Field);
		void      Add(DataFormat pFormat, object Index);
		void      Remove(object Index);
		void      Clear();
	};
	/// <summary>
	/// A format that a formats collection holds.
	/// </summary>
	public interface	DataFormat  : IDataFormatDisp
	{
	};
	/// <summary>
	/// Coclass interfaces: each is its default interface, created as its class.
	/// </summary>
	[Guid("6C51B910-900B-11D0-9484-00A0C91110ED")]
	[CoClass(typeof(StdDataFormatClass))]
	[ComImport]
	public interface	StdDataFormat  : IStdDataFormatDisp, IStdDataFormatEvents_Event
	{
	};
	[Guid("99FF4676-FFC3-11D0-BD02-00C04FC2FB86")]
	[CoClass(typeof(StdDataFormatsClass))]
	[ComImport]
	public interface	StdDataFormats  : IStdDataFormatsDisp
	{
	};
	[Guid("5DE7A180-91B1-11D0-9484-00A0C91110ED")]
	[CoClass(typeof(StdDataValueClass))]
	[ComImport]
	public interface	StdDataValue  : IStdDataValueDisp
	{
	};
	/// <summary>
	/// The events of IStdDataFormatEvents as .NET events, carried by the event provider.
	/// </summary>
	[ComEventInterface(typeof(IStdDataFormatEvents), typeof(IStdDataFormatEvents_EventProvider))]
	[ComVisible(false)]
	public interface	IStdDataFormatEvents_Event
	{
		event IStdDataFormatEvents_ChangedEventHandler Changed;
		event IStdDataFormatEvents_FormatEventHandler Format;
		event IStdDataFormatEvents_UnFormatEventHandler UnFormat;
	};
}
