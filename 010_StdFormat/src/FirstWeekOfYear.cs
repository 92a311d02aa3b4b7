/*
 * Codes which week counts as the first of a year, with 0 deferring to the system setting.
 */
using System;
using System.Runtime.InteropServices;

namespace StdFormat
{

	[Guid("91F625B1-9C13-11D0-9484-00A0C91110ED")]
	public enum FirstWeekOfYear
	{
		fmtWeekUseSystem = 0,
		fmtFirstJan1 = 1,
		fmtFirstFourDays = 2,
		fmtFirstFullWeek = 3,
	}
}
