/*
 * Numeric error codes the control can report, covering invalid property values and calls,
 * unsupported get or set, clipboard format mismatches and data-object drag-and-drop failures.
 */
using System;
using System.Runtime.InteropServices;

namespace MSMask
{
	#region ErrorConstants
	[Guid("AF756AC1-C499-11CF-8E6D-00A0C90F26F8")]
	public enum ErrorConstants
	{
		mskInvalidPropertyValue = 380,
		mskGetNotSupported = 394,
		mskSetNotSupported = 383,
		mskInvalidProcedureCall = 5,
		mskInvalidObjectUse = 425,
		mskWrongClipboardFormat = 461,
		mskDataObjectLocked = 672,
		mskExpectedAnArgument = 673,
		mskRecursiveOleDrag = 674,
		mskFormatNotByteArray = 675,
		mskDataNotSetForFormat = 676
	}
	#endregion
}
