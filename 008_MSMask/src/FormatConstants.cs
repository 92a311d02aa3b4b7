/*
 * Preset display-format codes for numbers, dates and times; TypeLibType(0x10) marks the enum
 * hidden in the type library, so browsers leave it out.
 */
using System;
using System.Runtime.InteropServices;

namespace MSMask
{
    #region FormatConstants
    [Guid("C932BA95-4374-101B-A56C-00AA003668DC"), TypeLibType(0x10)]
    public enum FormatConstants
    {
        mskDefaultFormat = 0,
        mskZero = 1,
        mskFloatInteger = 2,
        mskPercent = 3,
        mskExponential = 4,
        mskc = 5,
        mskdddddd = 6,
        mskddmmyy = 7,
        mskddddd = 8,
        mskttttt = 9,
        mskhhmmAMPM = 10,
        mskhhmm = 11
    }
    #endregion
}
