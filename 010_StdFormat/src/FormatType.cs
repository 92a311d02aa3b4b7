/*
 * Codes the kind of format applied to a value, from general (0) through bytes (6).
 */
using System;
using System.Runtime.InteropServices;

namespace StdFormat
{

	[Guid("D23CBFF0-9010-11D0-9484-00A0C91110ED")]
	public enum FormatType
	{
		fmtGeneral = 0,
		fmtCustom = 1,
		fmtPicture = 2,
		fmtObject = 3,
		fmtCheckbox = 4,
		fmtBoolean = 5,
		fmtBytes = 6,
	}
}
