/*
 * Clipboard data-format codes covering text, bitmap, metafile, palette, file-list and rich-text
 * data.
 */
using System;
using System.Runtime.InteropServices;

namespace MSMask
{
	#region ClipBoardConstants
	[Guid("D8898462-742F-11CF-8AEA-00AA00C00905")]
	public enum ClipBoardConstants
	{
		mskCFText = 1,
		mskCFBitmap = 2,
		mskCFMetafile = 3,
		mskCFDIB = 8,
		mskCFPalette = 9,
		mskCFEMetafile = 14,
		mskCFFiles = 15,
		mskCFRTF = -16639
	}
	#endregion
}
