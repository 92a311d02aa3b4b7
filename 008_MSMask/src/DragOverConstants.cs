/*
 * Named states for a drag-over notification: entering, leaving, or moving over the target.
 */
using System;
using System.Runtime.InteropServices;

namespace MSMask
{
	#region DragOverConstants
	[Guid("D8898464-742F-11CF-8AEA-00AA00C00905")]
	public enum DragOverConstants
	{
		mskEnter = 0,
		mskLeave = 1,
		mskOver = 2
	}
	#endregion
}
