''' <summary>
''' Exercises the PrintSetting form and its InfUser, InfUserCompare, InfReplacerResult and InfTrace
''' panels. The module given to Start picks the panel, and each check box or text box writes at once
''' into m_FilePrintOption. xUnit makes a new instance for each test and calls Dispose after it,
''' which disposes the shared DefInstance form.
''' </summary>
Public Class PrintSettingTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        PrintSetting.DefInstance.Dispose()
    End Sub

    ''' <summary>
    ''' Starts the module, shows the shared form and pumps pending messages before any checks run.
    ''' </summary>
    Private Function Show(ByVal strModule As String) As PrintSetting
        Start(strModule)
        Dim f As PrintSetting = PrintSetting.DefInstance
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Each module fixes the combo to its panel index. Only PrnSetting leaves the combo enabled,
    ''' and then choosing index 3 swaps in the Trace panel.
    ''' </summary>
    <Theory>
    <InlineData("User", 0, False)>
    <InlineData("UserCompare", 1, False)>
    <InlineData("ReplacerResult", 2, False)>
    <InlineData("Trace", 3, False)>
    <InlineData("PrnSetting", 0, True)>
    Public Sub EachModuleShowsItsPanel(ByVal strModule As String, ByVal index As Integer, ByVal canSwitch As Boolean)
        Dim f As PrintSetting = Show(strModule)
        Assert.Equal(index, f.cmbFunc.SelectedIndex)
        Assert.Equal(canSwitch, f.cmbFunc.Enabled)
        Dim panels() As Control = {f.InfUser, f.InfUserCompare, f.InfReplacerResult, f.InfTrace}
        For i As Integer = 0 To 3
            Assert.Equal(i = index, panels(i).Visible)
        Next
        If canSwitch Then
            f.cmbFunc.SelectedIndex = 3
            Assert.True(f.InfTrace.Visible)
            Assert.False(f.InfUser.Visible)
        End If
    End Sub

    <Fact>
    Public Sub GridShowsTheChosenRecipientWhileTheCoverIsOn()
        Start("User")
        m_FilePrintOption.User(1).UserTitle = "Ms."
        m_FilePrintOption.User(1).UserCorp = "Second Co."
        m_FilePrintOption.User(1).UserSect = "Plant" & vbCrLf & "Maintenance"
        m_FilePrintOption.User(1).UserName = "Cora"
        m_FilePrintOption.User(0).UserName = "Ben"
        Dim f As PrintSetting = PrintSetting.DefInstance
        f.Show()
        ' Row 0 of column 0 holds the heading and row 4 holds the name label; column 1 holds the
        ' chosen recipient.
        Assert.Equal("Item", GridCell(f.Grid, 0, 0))
        Assert.Equal("Name", GridCell(f.Grid, 4, 0))

        ' Turning the cover on sets Cover and SelectCover to 1, which shows User(0). optDrow(1)
        ' then gives SelectCover 2 and so User(1), so SelectCover is both the option index plus
        ' one and the User index plus one.
        f.chkCover.CheckState = CheckState.Checked
        Assert.Equal(CheckState.Checked, f.chkCover.CheckState)
        Assert.Equal(1S, m_FilePrintOption.Cover)
        Assert.Equal(1S, m_FilePrintOption.SelectCover)
        Assert.Equal("Ben", GridCell(f.Grid, 4, 1))
        Assert.True(f.Grid.Enabled)

        f.optDrow(1).Checked = True
        Assert.Equal(2S, m_FilePrintOption.SelectCover)
        Assert.Equal("Ms.", GridCell(f.Grid, 1, 1))
        Assert.Equal("Second Co.", GridCell(f.Grid, 2, 1))
        ' The two department lines show on one row, with the CRLF replaced by a space.
        Assert.Equal("Plant Maintenance", GridCell(f.Grid, 3, 1))
        Assert.Equal("Cora", GridCell(f.Grid, 4, 1))

        ' With the cover off again, both values fall to 0, the name cell clears and the grid is
        ' disabled.
        f.chkCover.CheckState = CheckState.Unchecked
        Assert.Equal(0S, m_FilePrintOption.Cover)
        Assert.Equal(0S, m_FilePrintOption.SelectCover)
        Assert.Equal("", GridCell(f.Grid, 4, 1))
        Assert.False(f.Grid.Enabled)
    End Sub

    <Fact>
    Public Sub ColourOptionIsStored()
        Dim f As PrintSetting = Show("User")
        ' The chosen option's index is stored as ColorType.
        f.optColor(1).Checked = True
        Assert.Equal(1S, m_FilePrintOption.ColorType)
        f.optColor(0).Checked = True
        Assert.Equal(0S, m_FilePrintOption.ColorType)
    End Sub

    <Fact>
    Public Sub OkSavesTheOptionsAndGoesOnToThePreview()
        Dim f As PrintSetting = Show("User")
        f.InfUser.chkItemEtc.CheckState = CheckState.Checked
        ' OK makes the preview the next form. Resetting the record drops Comment to 0, and
        ' ReadPrintOption brings back 1, which shows that OK saved the file.
        f.cmdOK.PerformClick()
        Assert.Same(m_PreviewInstance, m_objDispForm)
        Private_("InitialPrintOption")
        Assert.Equal(0S, m_FilePrintOption.UserOption.Comment)
        Assert.NotEqual(0, Private_("ReadPrintOption"))
        Assert.Equal(1S, m_FilePrintOption.UserOption.Comment)
    End Sub

    <Fact>
    Public Sub UserPanelStoresEachBox()
        Dim f As PrintSetting = Show("User")
        Dim p As InfUser = f.InfUser
        ' chkHeader(0) drives Title and enables the title box, and chkHeader(3) drives FileName.
        ' chkFooter drives Page, and chkItemUser(2) drives Unit while Default stays 1.
        p.chkHeader(0).CheckState = CheckState.Unchecked
        Assert.Equal(0S, m_FilePrintOption.UserHeader.Title)
        Assert.False(p.txtTitle.Enabled)
        p.chkHeader(0).CheckState = CheckState.Checked
        Assert.True(p.txtTitle.Enabled)
        p.chkHeader(3).CheckState = CheckState.Unchecked
        Assert.Equal(0S, m_FilePrintOption.UserHeader.FileName)
        p.chkFooter.CheckState = CheckState.Unchecked
        Assert.Equal(0S, m_FilePrintOption.UserHeader.Page)
        p.chkItemUser(2).CheckState = CheckState.Unchecked
        Assert.Equal(0S, m_FilePrintOption.UserOption.Unit)
        Assert.Equal(1S, m_FilePrintOption.UserOption.Default)
        p.txtTitle.Text = "Short title"
        Assert.Equal("Short title", m_FilePrintOption.UserHeader.TitleName)
    End Sub

    <Fact>
    Public Sub TracePanelStoresEachBoxAndTheParametersGoTogether()
        Start("Trace")
        CopyData("Trace.tmp", conFileTrace)
        Dim f As PrintSetting = PrintSetting.DefInstance
        f.Show()
        Dim p As InfTrace = f.InfTrace
        Assert.True(p.chkItemOverlap.Enabled)
        p.chkItemOverlap.CheckState = CheckState.Unchecked
        Assert.Equal(0S, m_FilePrintOption.TraceOption.OverlapData)
        ' chkItemGraph(1) drives DataDate without touching Trigger. The parameter boxes stay
        ' disabled until chkItemUser(0) sets UserPrm to 1.
        p.chkItemGraph(1).CheckState = CheckState.Unchecked
        Assert.Equal(0S, m_FilePrintOption.TraceOption.DataDate)
        Assert.Equal(1S, m_FilePrintOption.TraceOption.Trigger)
        Assert.False(p.chkItemUser(1).Enabled)
        p.chkItemUser(0).CheckState = CheckState.Checked
        Assert.Equal(1S, m_FilePrintOption.TraceOption.UserPrm)
        Assert.True(p.chkItemUser(4).Enabled)
        p.chkItemUser(4).CheckState = CheckState.Checked
        Assert.Equal(1S, m_FilePrintOption.TraceOption.Default)
        p.chkItemEtc.CheckState = CheckState.Unchecked
        Assert.Equal(0S, m_FilePrintOption.TraceOption.Comment)
    End Sub

    <Fact>
    Public Sub OtherPanelsStoreTheirHeaderAndFooter()
        Dim f As PrintSetting = Show("PrnSetting")
        ' With PrnSetting the User panel is the one shown, yet boxes on the other panels still
        ' write. ReplacerResult's chkHeader(2) drives PrnDate and its footer drives Page;
        ' UserCompare's chkHeader(1) drives Type.
        f.InfReplacerResult.chkHeader(2).CheckState = CheckState.Unchecked
        f.InfReplacerResult.chkFooter.CheckState = CheckState.Unchecked
        Assert.Equal(0S, m_FilePrintOption.ReplacerResultHeader.PrnDate)
        Assert.Equal(0S, m_FilePrintOption.ReplacerResultHeader.Page)
        f.InfUserCompare.chkHeader(1).CheckState = CheckState.Unchecked
        Assert.Equal(0S, m_FilePrintOption.UserCompareHeader.Type)
    End Sub

    <Fact>
    Public Sub PanelStoresNothingBeforeItsLoad()
        Start("User")
        ' A panel built with New and not yet loaded writes nothing: the values stay at 1 after its
        ' boxes change.
        Dim p As New InfUser()
        p.chkFooter.CheckState = CheckState.Unchecked
        p.chkHeader(1).CheckState = CheckState.Unchecked
        Assert.Equal(1S, m_FilePrintOption.UserHeader.Page)
        Assert.Equal(1S, m_FilePrintOption.UserHeader.Type)
        Dim o As New InfOscilloscope()
        o.chkItemGraph(0).CheckState = CheckState.Unchecked
        Assert.Equal(1S, m_FilePrintOption.OscilloOption.MonInfo)
    End Sub
End Class
