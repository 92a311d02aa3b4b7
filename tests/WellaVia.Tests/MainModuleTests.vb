''' <summary>
''' Checks the main module's shared helpers: command-line splitting, the byte and line limits on
''' text boxes, line and CRLF counting, cutting text to a byte length, and the report table size. It
''' also checks a save and read round trip of the print options and the language strings loaded by
''' Start.
''' </summary>
Public Class MainModuleTests

    <Fact>
    Public Sub GetCommandLineSplitsArgumentsFromIndexOneUpToTheLimit()
        ' The argument count varies under a test runner, so only the entries the result holds are
        ' compared, from index 1; index 0 stays Nothing.
        Dim args() As String = Environment.GetCommandLineArgs()
        Dim result As Object = Private_("GetCommandLine", 2)
        Assert.True(UBound(result) <= 2)
        Assert.Null(result(0))
        For i As Integer = 1 To UBound(result)
            Assert.Equal(args(i), result(i))
        Next
    End Sub

    <Fact>
    Public Sub ChecksWithinTheLimitAcceptTheText()
        Dim box As New TextBox()
        box.Text = "日本ab"
        ' "日本ab" counts 2+2+1+1 = 6 bytes, exactly the limit of 6, and the check also sets the
        ' box's MaxLength to 6.
        Assert.NotEqual(0, ChkChrCnt(6, box))
        Assert.Equal(6, box.MaxLength)
        Assert.NotEqual(0, ChkChrCntInCover(6, box))
        box.Text = "a" & vbCrLf & "bb"
        ' "a", CRLF, "bb" makes two lines, each under 10 wide, so the text stays within the limit
        ' of 2 lines.
        Assert.NotEqual(0, ChkLineCnt(2, 10, box))
    End Sub

    ''' <summary>
    ''' Worked cases: 25 characters at width 10 wrap to 3 lines, and exactly 10 characters fill 1
    ''' line. Empty text has 0 lines. Six characters that count two each make 12, and so 2 lines.
    ''' </summary>
    <Theory>
    <InlineData("abc", 10, 1)>
    <InlineData("", 10, 0)>
    <InlineData("0123456789012345678901234", 10, 3)>
    <InlineData("0123456789", 10, 1)>
    <InlineData("ab" & vbCrLf & "cd" & vbCrLf & "ef", 10, 3)>
    <InlineData("日本語日本語", 10, 2)>
    Public Sub GetLineCntCountsWrappedLines(ByVal text As String, ByVal width As Short, ByVal lines As Short)
        Assert.Equal(lines, GetLineCnt(text, width))
    End Sub

    <Fact>
    Public Sub GetCRLFCntCountsLineBreaks()
        Assert.Equal(0S, GetCRLFCnt("abc"))
        Assert.Equal(2S, GetCRLFCnt("a" & vbCrLf & "b" & vbCrLf))
    End Sub

    <Fact>
    Public Sub CutStringCutsToShiftJISBytes()
        Assert.Equal("abc", CutString("abc", 5))
        Assert.Equal("abcde", CutString("abcdefg", 5))
        ' Each of these characters takes two bytes, so a limit of 4 bytes keeps two of them.
        Assert.Equal("日本", CutString("日本語", 4))
        Assert.Equal("", CutString("", 5))
    End Sub

    <Fact>
    Public Sub SetDataCntKeepsTheTableUnlessTheCountIsZero()
        ' Growing the count from 2 to 3 keeps entry 0; only a count of 0 empties the table.
        SetDataCnt(2)
        SetObjTbl(0, "a")
        SetDataCnt(3)
        Assert.Equal("a", m_strObjTbl(0))
        Assert.Equal(3S, m_nRptCnt)
        SetDataCnt(0)
        Assert.Null(m_strObjTbl(0))
    End Sub

    <Fact>
    Public Sub SavedPrintOptionsReadBackTheSame()
        Start("User")
        With m_FilePrintOption
            .Cover = 1
            .SelectCover = 3
            .DrowSect = "Plant" & vbCrLf & "Service"
            .User(0).UserAdr = "1 Road" & vbCrLf & "Town"
            .User(2).UserName = "Cora"
            .Greeting = "Hello," & vbCrLf & "regards"
            .GreetingCnt = 2
            .UserHeader.TitleName = "My title"
            .UserOption.Comment = 1
            .TraceOption.OverlapData = 0
            .TraceOption.UserPrm = 1
            .ColorType = 1
        End With
        ' The values are copied before the save so the multi-line ones can be compared with what
        ' the read gives back.
        Dim saved As OPTION_FILE = m_FilePrintOption
        Assert.NotEqual(0, SavePrintOption(m_strPathTMP & conFilePrintOption))

        Private_("InitialPrintOption")
        m_nTotal = ReadFile(m_strPathTMP & conFilePrintOption)
        Assert.NotEqual(0, SetDataTbl_PrintOption())
        With m_FilePrintOption
            Assert.Equal(1S, .Cover)
            Assert.Equal(3S, .SelectCover)
            Assert.Equal(saved.DrowSect, .DrowSect)
            Assert.Equal(saved.User(0).UserAdr, .User(0).UserAdr)
            Assert.Equal("Cora", .User(2).UserName)
            Assert.Equal(saved.Greeting, .Greeting)
            Assert.Equal(2S, .GreetingCnt)
            Assert.Equal("My title", .UserHeader.TitleName)
            Assert.Equal(1S, .UserOption.Comment)
            Assert.Equal(0S, .TraceOption.OverlapData)
            Assert.Equal(1S, .TraceOption.UserPrm)
            Assert.Equal(1S, .ColorType)
        End With
    End Sub

    <Fact>
    Public Sub LanguageFileHoldsEveryString()
        Start("User")
        ' Ids 1 to 204 must all be filled after Start, and the font size string must parse as a
        ' number.
        For i As Integer = 1 To 204
            Assert.False(String.IsNullOrEmpty(m_strStringRes(i)), "string " & i)
        Next
        Assert.Equal("Print Settings", m_strStringRes(IDS_PRNEXE_SET_DLG_TITLE))
        Assert.True(IsNumeric(m_strStringRes(IDS_PRNEXE_PRINT_FONT_SIZE)))
    End Sub
End Class
