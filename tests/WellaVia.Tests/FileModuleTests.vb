''' <summary>
''' Feeds sample files and hand-made lines to the readers SetDataTbl_User, SetDataTbl_Trace,
''' SetDataTbl_UserCompare, SetDataTbl_ReplacerResult and SetLocalize_PrnExe. On good input a reader
''' returns nonzero and fills its global record; on malformed lines it returns 0.
''' </summary>
Public Class FileModuleTests

    <Fact>
    Public Sub ReadersAcceptTheirFiles()
        Load("User.tmp")
        Assert.NotEqual(0, SetDataTbl_User())
        Assert.Equal("Drive model DM-200", m_FileHeader.MechaInfo)
        Assert.Equal(3S, m_FileUserPrm.UserNum)
        ' Index 2 is the last of the three parameters counted by UserNum, and the Comment lines
        ' are joined with CRLF.
        Assert.Equal("Acceleration time 1", m_FileUserPrm.UserPrm(2).UserName.Name)
        Assert.Equal("s", m_FileUserPrm.UserPrm(2).UserValue.Unit)
        Assert.Equal("Reverse run", m_FileUserPrm.SwitchPrm(0).Switch1Value.Name)
        Assert.Equal("Settings for line 3." & vbCrLf & "Checked on site.", m_FileUserPrm.Comment)

        Load("Trace.tmp")
        Assert.NotEqual(0, SetDataTbl_Trace())
        Assert.Equal("Speed [min-1]", m_FileTrace.CursolInfo2.Name)
        Assert.Equal("340.0", m_FileTrace.CursolInfo2.CurB)
        Assert.Equal("Rising", m_FileTrace.EdgeType.Value)
        Assert.Equal("2026/12/02 14:29:58", m_strGetDataDate)

        Load("UserCompare.tmp")
        Assert.NotEqual(0, SetDataTbl_UserCompare())
        Assert.Equal("Drive value", m_FileUserCompare.Header.DriveValue)
        Assert.Equal("50.0", m_FileUserCompare.ComparePrm(1).CompareValue.DriveValue)

        Load("ReplacerResult.tmp")
        Assert.NotEqual(0, SetDataTbl_ReplacerResult())
        Assert.Equal("Vector", m_FileReplacerResult.HEADER_DRIVEINFO.strTarget5)
        Assert.Equal("No target", m_FileReplacerResult.ReplacerResultData(1).Data.strOther)
    End Sub

    ''' <summary>
    ''' The cases give a File-Spec line alone, a UserName before any UserNum, a second parameter
    ''' after UserNum 1, a Switch before any SwitchNum, a third switch line after SwitchNum 1, and
    ''' an unknown key; both readers must refuse each one.
    ''' </summary>
    <Theory>
    <InlineData("File-Spec,2")>
    <InlineData("UserName,A1-01,Access")>
    <InlineData("UserNum,1|UserName,A1-01,Access|UserValue,1,1,|UserName,A1-02,More")>
    <InlineData("Switch,F1-01,0,0,Name")>
    <InlineData("SwitchNum,1|Switch,F1-01,0,0,A|Switch3,3,1,0,0,B|Switch,F1-02,0,0,C")>
    <InlineData("Unknown,1")>
    Public Sub UserAndTraceReadersRejectMalformedFiles(ByVal lines As String)
        ' The lines are loaded afresh for each reader, so the second read starts from the same
        ' input as the first.
        LoadLines(lines.Split("|"c))
        Assert.Equal(0, SetDataTbl_User())
        LoadLines(lines.Split("|"c))
        Assert.Equal(0, SetDataTbl_Trace())
    End Sub

    <Theory>
    <InlineData("UserName,A1-01,Access")>
    <InlineData("UserNum,1|UserName,A,B|UserValue,1,s|CompareValue,2,s|UserName,C,D")>
    <InlineData("File,a|Comment,x")>
    Public Sub CompareReaderRejectsMalformedFiles(ByVal lines As String)
        LoadLines(lines.Split("|"c))
        Assert.Equal(0, SetDataTbl_UserCompare())
    End Sub

    <Theory>
    <InlineData("ReplacerResultValue,a,b,c,d,e,f")>
    <InlineData("ReplacerResultNum,1|ReplacerResultValue,a,b,c,d,e,f|ReplacerResultValue,g,h,i,j,k,l")>
    <InlineData("Unknown,1")>
    Public Sub ReplacerReaderRejectsMalformedFiles(ByVal lines As String)
        LoadLines(lines.Split("|"c))
        Assert.Equal(0, SetDataTbl_ReplacerResult())
    End Sub

    <Fact>
    Public Sub TraceReaderClearsWhatTheFileLacks()
        ' The full trace file is read first, so EdgeType and CursolInfo2 hold values. The second
        ' file lacks their lines, and they must come back empty, while CursolInfo1 takes its new
        ' name.
        Load("Trace.tmp")
        SetDataTbl_Trace()
        LoadLines("File-Spec,3", "CursolSelect,1", "CursolInfo1,1,2,1,Time", "CursolInfo3,3,4,1,Speed")
        Assert.NotEqual(0, SetDataTbl_Trace())
        Assert.Equal("", m_FileTrace.EdgeType.Value)
        Assert.Equal("", m_FileTrace.CursolInfo2.Name)
        Assert.Equal("", m_FileTrace.CursolInfo3.Name)
        Assert.Equal("Time", m_FileTrace.CursolInfo1.Name)
    End Sub

    <Fact>
    Public Sub LocalizeReaderKeepsOnlyIdsWithinTheCount()
        ' The id 1 line given before ResCnt does not survive, and ids 3 and 0, outside 1 to 2, are
        ' dropped. The array ends at index 2, element 0 stays Nothing, and "two,with comma" keeps
        ' its own comma, so only the leading fields are split off.
        LoadLines("ResString,1,before", "ResCnt,2", "ResString,1,one", "ResString,2,two,with comma", "ResString,3,three", "ResString,0,zero")
        Assert.NotEqual(0, SetLocalize_PrnExe())
        Assert.Equal(2, UBound(m_strStringRes))
        Assert.Equal("one", m_strStringRes(1))
        Assert.Equal("two,with comma", m_strStringRes(2))
        Assert.Null(m_strStringRes(0))
    End Sub
End Class
