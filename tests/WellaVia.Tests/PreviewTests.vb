''' <summary>
''' Shows the preview form over a copied data file and checks that it builds the report and replaces
''' the viewer's tools. It also checks that the Setup tool hands control over to PrintSetting
''' through m_objDispForm.
''' </summary>
Public Class PreviewTests

    <Fact>
    Public Sub PreviewShowsTheReportUnderItsTools()
        Start("User")
        CopyData("User.tmp", conFileUser)
        m_FilePrintOption.UserHeader.TitleName = "My parameters"
        ' m_objDispForm is set here and is expected back as Nothing once the preview has shown.
        m_objDispForm = m_PreviewInstance
        Dim p As PrintPreview = m_PreviewInstance
        p.Show()
        Application.DoEvents()
        Assert.Equal("My parameters", m_BaseHeader.TitleName)
        Assert.Null(m_objDispForm)
        Assert.Equal(1, p.ActRpViewer.Document.Pages.Count)
        With p.ActRpViewer.Toolbar.Tools
            Assert.False(.Item(0).Visible)
            Assert.Equal(&H14D, .Item(2).Id)
            Assert.Equal("Setup", .ToolById(999).Caption)
        End With
        p.Close()
    End Sub

    <Fact>
    Public Sub SetupToolGoesBackToPrintSetting()
        Start("UserCompare")
        CopyData("UserCompare.tmp", conFileUserCompare)
        Dim p As PrintPreview = m_PreviewInstance
        p.Show()
        Application.DoEvents()
        Dim strip As ToolStrip = p.ActRpViewer.Controls.OfType(Of ToolStrip)().First()
        ' The viewer's ToolStrip holds one button per tool, with the caption as its text, so
        ' clicking Setup raises the viewer's ToolClick.
        strip.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Setup").PerformClick()
        Assert.Same(PrintSetting.DefInstance, m_objDispForm)
        Assert.False(p.Visible)
        PrintSetting.DefInstance.Dispose()
    End Sub
End Class
