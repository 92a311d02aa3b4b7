Imports DataDynamics.ActiveReports.Document

''' <summary>
''' Each test builds its state through TestEnv.Start, which gives it a fresh temp folder and the
''' default print options, and then runs or inspects an rptWellaVia report; the tests change shared
''' module state, so they rely on test parallelisation being turned off.
''' </summary>
Public Class ReportTests

    ''' <summary>
    ''' Builds and runs the report for one module from its sample data file; pass fresh = False
    ''' after calling Start and setting options yourself, since calling Start again would reset the
    ''' print options to their defaults.
    ''' </summary>
    Private Function RunReport(ByVal strModule As String, Optional ByVal fresh As Boolean = True) As rptWellaVia
        If fresh Then Start(strModule)
        CopyData(strModule & ".tmp", strModule & ".tmp")
        ' Only these four modules get a header copied; any other module name runs the report
        ' without CopyHeader.
        Select Case strModule
            Case "User" : CopyHeader(m_FilePrintOption.UserHeader)
            Case "Trace" : CopyHeader(m_FilePrintOption.TraceHeader)
            Case "UserCompare" : CopyHeader(m_FilePrintOption.UserCompareHeader)
            Case "ReplacerResult" : CopyHeader(m_FilePrintOption.ReplacerResultHeader)
        End Select
        Dim r As New rptWellaVia()
        r.Run(True)
        Return r
    End Function

    ''' <summary>
    ''' Joins the non-empty text items of page n with "|", so a check such as "|Access level|"
    ''' matches an item whose whole text is that string, while the last item has no trailing "|", so
    ''' that EndsWith checks the final item, the footer.
    ''' </summary>
    Private Shared Function PageText(ByVal r As rptWellaVia, ByVal n As Integer) As String
        Dim texts As New System.Collections.Generic.List(Of String)
        For Each item As PageItem In r.Document.Pages(n).Items
            If item.Text <> "" Then texts.Add(item.Text)
        Next
        Return String.Join("|", texts.ToArray())
    End Function

    <Fact>
    Public Sub UserReportListsTheParametersUnderItsHeader()
        Dim r As rptWellaVia = RunReport("User")
        Assert.Equal(1, r.Document.Pages.Count)
        Dim text As String = PageText(r, 0)
        Assert.Contains("|Access level|", text)
        Assert.Contains("Drive model DM-200", text)
        Assert.Contains("File name: drive1.prm", text)
        Assert.Contains("Print date: ", text)
        Assert.Contains("Terminal functions", text)
        Assert.EndsWith("Page 1 / 1", text)
    End Sub

    <Fact>
    Public Sub HeaderAndFooterFollowTheOptions()
        ' Start comes first so that the header flags set below survive; RunReport is then called
        ' with fresh = False.
        Start("UserCompare")
        With m_FilePrintOption.UserCompareHeader
            .Title = 0 : .Type = 0 : .PrnDate = 0 : .FileName = 1 : .Page = 0
        End With
        Dim text As String = PageText(RunReport("UserCompare", False), 0)
        Assert.DoesNotContain("Drive model DM-200", text)
        Assert.DoesNotContain("Print date", text)
        Assert.DoesNotContain("Page 1", text)
        Assert.Contains("File name: drive1.prm", text)
        Assert.Contains("|Drive value|", text)
        Assert.Contains("|Maximum output frequency|", text)
    End Sub

    <Fact>
    Public Sub LongReportsGoOnToMorePagesWithPageNumbers()
        Start("ReplacerResult")
        Dim lines As New System.Collections.Generic.List(Of String)(File.ReadAllLines(DataPath("ReplacerResult.tmp")))
        ' Drops every existing ReplacerResult line, so the count line added next matches exactly
        ' the 60 generated rows.
        lines.RemoveAll(Function(l) l.StartsWith("ReplacerResult"))
        lines.Add("ReplacerResultNum,60")
        For i As Integer = 1 To 60
            lines.Add("ReplacerResultValue,Replaced,P" & i & ",1,P" & i & ",1,")
        Next
        ' Written under the program's own file name in the temp folder, so no CopyData call is
        ' needed here.
        File.WriteAllLines(m_strPathTMP & conFileReplacerResult, lines)
        CopyHeader(m_FilePrintOption.ReplacerResultHeader)
        Dim r As New rptWellaVia()
        r.Run(True)
        Assert.True(r.Document.Pages.Count >= 2)
        ' The footer counts every page, so the second page must end with "Page 2 / " followed by
        ' the total.
        Assert.EndsWith("Page 2 / " & r.Document.Pages.Count, PageText(r, 1))
        Assert.Contains("|P60|", PageText(r, r.Document.Pages.Count - 1))
    End Sub

    <Fact>
    Public Sub TextWiderThanItsCellGrowsTheRow()
        Start("ReplacerResult")
        ' Lengthens the "No target" text so it no longer fits its cell.
        File.WriteAllText(m_strPathTMP & conFileReplacerResult, File.ReadAllText(DataPath("ReplacerResult.tmp")).Replace(",No target", ",Missing in target at the second step"))
        CopyHeader(m_FilePrintOption.ReplacerResultHeader)
        Dim r As New rptWellaVia()
        r.Run(True)
        Dim items As System.Collections.Generic.List(Of PageItem) = r.Document.Pages(0).Items
        Dim other As PageItem = items.Find(Function(i) i.Text IsNot Nothing AndAlso i.Text.StartsWith("Missing"))
        Dim oneLine As PageItem = items.Find(Function(i) i.Text = "Replaced")
        ' The wrapped cell must be taller than a cell on one line, and its text must hold a line
        ' break.
        Assert.True(other.Bounds.Height > oneLine.Bounds.Height)
        Assert.Contains(vbCrLf, other.Text)
        ' the row's other cells take the same height
        Assert.Equal(other.Bounds.Height, items.Find(Function(i) i.Text = "Not replaced").Bounds.Height)
        ' Turns the line breaks back into spaces and splits on spaces and "|", so the word check
        ' below proves that wrapping lost no word.
        Dim words As String() = PageText(r, 0).Replace(vbCrLf, " ").Split(" "c, "|"c)
        For Each word As String In "Missing in target at the second step".Split(" "c)
            Assert.Contains(word, words)
        Next
    End Sub

    <Fact>
    Public Sub CoverPageComesFirstWithTheChosenRecipient()
        Start("User")
        With m_FilePrintOption
            ' Turns the cover on. In this test, SelectCover = 2 is expected to show the company of
            ' User(1).
            .Cover = 1
            .SelectCover = 2
            .User(1).UserCorp = "Second Co."
            .DrowName = "Anna Sender"
            .Greeting = "Please find the list attached."
        End With
        ' fresh = False keeps the cover options set above.
        Dim r As rptWellaVia = RunReport("User", False)
        Assert.Equal(2, r.Document.Pages.Count)
        Dim cover As String = PageText(r, 0)
        Assert.Contains("Second Co.", cover)
        Assert.Contains("Anna Sender", cover)
        Assert.Contains("|Please find the list attached.|", cover)
        Assert.DoesNotContain("Access level", cover)
        ' The cover has no page-number text, yet it counts as a page, as the "Page 2 / 2" footer
        ' on the next page shows.
        Assert.DoesNotContain("Page 1", cover)
        Assert.Contains("|Access level|", PageText(r, 1))
        Assert.EndsWith("Page 2 / 2", PageText(r, 1))
    End Sub

    <Fact>
    Public Sub TraceGraphIsTheColourOneWhenColourIsChosen()
        Start("Trace")
        ' Copies the sample under the program's trace file name instead of its own name.
        CopyData("Trace.tmp", conFileTrace)
        ' Removes the PNG that CopyData brought in, so an image seen in the colour run cannot be
        ' that copied file.
        File.Delete(m_strPathTMP & "TraceGraph.png")
        CopyHeader(m_FilePrintOption.TraceHeader)
        m_FilePrintOption.ColorType = 0
        Dim r As New rptWellaVia()
        r.Run(True)
        Assert.DoesNotContain(r.Document.Pages(0).Items, Function(i) i.Image IsNot Nothing)
        ' The same temp data and options are reused, and only the colour type changes between the
        ' two runs.
        m_FilePrintOption.ColorType = 1
        r = New rptWellaVia()
        r.Run(True)
        Assert.Contains(r.Document.Pages(0).Items, Function(i) i.Image IsNot Nothing)
    End Sub

    <Theory>
    <InlineData("User", 1, 0, "rptUserPrm|rptUserSwitch")>
    <InlineData("User", 0, 1, "rptUserPrm|rptUserComment")>
    <InlineData("Trace", 1, 0, "rptTraceGraph|rptTraceObject|rptTraceObjrctOverlap|rptTraceTrigger|rptDataDate|rptUserComment")>
    <InlineData("Trace", 0, 1, "rptTraceGraph|rptTraceObject|rptTraceTrigger|rptDataDate|rptUserPrm")>
    <InlineData("UserCompare", 1, 1, "rptUserComparePrm")>
    <InlineData("ReplacerResult", 1, 1, "rptReplacerResult")>
    Public Sub BlocksFollowTheModuleAndTheOptions(ByVal strModule As String, ByVal first As Short, ByVal second As Short, ByVal blocks As String)
        Start(strModule)
        ' Fills the buffer from the sample file, which SetDataTbl_Trace or SetDataTbl_User then
        ' turns into tables before SetBlocks reads the options.
        Load(strModule & ".tmp")
        If strModule = "Trace" Then
            SetDataTbl_Trace()
            ' first: overlap data and comment; second: parameters and their switches
            With m_FilePrintOption.TraceOption
                .OverlapData = first : .Comment = first : .UserPrm = second : .Switch = second
            End With
        Else
            SetDataTbl_User()
            ' first: switches; second: comment
            m_FilePrintOption.UserOption.Switch = first
            m_FilePrintOption.UserOption.Comment = second
        End If
        Dim r As New rptWellaVia()
        r.SetBlocks()
        Dim names(m_nRptCnt - 1) As String
        ' Takes only the first m_nRptCnt names, since m_strObjTbl can be longer than the blocks in
        ' use.
        Array.Copy(m_strObjTbl, names, m_nRptCnt)
        Assert.Equal(blocks, String.Join("|", names))
    End Sub

    <Theory>
    <InlineData("User", 1, 1, 1, "85|86|87|88|89")>
    <InlineData("User", 0, 1, 0, "85|87|88")>
    <InlineData("User", 0, 0, 0, "85|87")>
    <InlineData("Trace", 1, 0, 1, "85|86|87|89")>
    Public Sub ParameterColumnsFollowTheOptions(ByVal strModule As String, ByVal name As Short, ByVal unit As Short, ByVal def As Short, ByVal cols As String)
        Start(strModule)
        m_FilePrintOption.UserOption.Name = name : m_FilePrintOption.UserOption.Unit = unit : m_FilePrintOption.UserOption.Default = def
        m_FilePrintOption.TraceOption.Name = name : m_FilePrintOption.TraceOption.Unit = unit : m_FilePrintOption.TraceOption.Default = def
        ' Flips the Name flag of the module not under test, so the result shows that only the
        ' current module's options decide the columns.
        If strModule = "User" Then m_FilePrintOption.TraceOption.Name = 1 - name Else m_FilePrintOption.UserOption.Name = 1 - name
        ' Traced through the rows above: Name 0 drops 86, Unit 0 drops 88 and Default 0 drops 89,
        ' while 85 and 87 always stay.
        Assert.Equal(cols, String.Join("|", Array.ConvertAll(New rptWellaVia().PrmColumns(), Function(c) c.ToString())))
    End Sub
End Class
