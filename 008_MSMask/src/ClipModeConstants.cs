/*
 * Two values that choose whether literal characters are included or excluded when text is clipped.
 */
using System;
using System.Runtime.InteropServices;

namespace MSMask
{
	#region ClipModeConstants
	[Guid("C932BA93-4374-101B-A56C-00AA003668DC")]
	public enum ClipModeConstants
	{
		mskIncludeLiterals = 0,
		mskExcludeLiterals = 1
	}
	#endregion
}
