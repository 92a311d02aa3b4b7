/*
 * Named values for a control's appearance setting, flat or three-dimensional.
 */
using System;
using System.Runtime.InteropServices;

namespace MSMask
{
	#region AppearanceConstants
	[Guid("48C44820-71B7-11CE-9575-0020AF039CA3")]
	public enum AppearanceConstants
	{
		mskFlat = 0,
		mskThreeD = 1
	}
	#endregion
}
