/*
 * Codes the first day of the week for formatting: Sunday is 1 through Saturday 7, and 0 defers to
 * the system setting.
 */
using System;
using System.Runtime.InteropServices;

namespace StdFormat
{

	[Guid("91F625B0-9C13-11D0-9484-00A0C91110ED")]
	public enum FirstDayOfWeek
	{
		fmtDayUseSystem = 0,
		fmtSunday = 1,
		fmtMonday = 2,
		fmtTuesday = 3,
		fmtWednesday = 4,
		fmtThursday = 5,
		fmtFriday = 6,
		fmtSaturday = 7,
	}
}
