/*
 * Named values for whether a control draws no border or a fixed single border.
 */
using System;
using System.Runtime.InteropServices;

namespace MSMask
{
	#region BorderStyleConstants
	[Guid("C932BA92-4374-101B-A56C-00AA003668DC")]
	public enum BorderStyleConstants
	{
		mskNone = 0,
		mskFixedSingle = 1
	}
	#endregion
}
