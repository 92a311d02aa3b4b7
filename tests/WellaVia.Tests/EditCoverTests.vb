''' <summary>
''' Drives the EditCover and EditCoverJP dialogs against the shared m_FilePrintOption record after
''' Start("User"). OK must copy the boxes into the record, and Cancel must leave the record
''' unchanged. A save followed by a fresh read of the print option file must return what OK stored.
''' Line breaks typed as LF alone come back from the file as CRLF.
''' </summary>
Public Class EditCoverTests

    <Fact>
    Public Sub OkStoresTheEditedCoverWithItsLinesThroughTheFile()
        Start("User")
        ' Fifty characters go in, but the box is expected to hold 40, so showing the dialog cuts
        ' the stored text to the box's limit.
        m_FilePrintOption.DrowCorp = New String("x"c, 50)
        Dim d As EditCover = EditCover.DefInstance
        d.Show()
        Assert.Equal(40, d.txtDrowCorp.Text.Length)
        ' Lines as a multi-line box's Enter leaves them here: LF alone.
        d.txtDrowCorp.Text = "Sender Works"
        d.txtDrowSect.Text = "Service" & vbLf & "Field team"
        d.txtDrowZip.Text = "100-0001"
        d.txtUserTitle(2).Text = "Ms."
        d.txtUserName(2).Text = "Cora"
        d.txtUserAdr(0).Text = "1 Road" & vbLf & "Town" & vbLf & "Land"
        d.txtGreeting.Text = "Hello," & vbLf & "regards"
        d.cmdOK.PerformClick()
        Assert.False(d.Visible)
        ' Three lines as the check counts them: the Department's limit of 2 refuses them.
        Assert.Equal(3S, GetLineCnt(d.txtUserAdr(0).Text, 60))
        ' The two lines of the greeting give a GreetingCnt of 2, counted when OK is pressed.
        Assert.Equal(2S, m_FilePrintOption.GreetingCnt)

        Assert.NotEqual(0, SavePrintOption(m_strPathTMP & conFilePrintOption))
        ' The record is reset to its initial values here, so each assertion below can pass only
        ' through what the saved file gives back.
        Private_("InitialPrintOption")
        m_nTotal = ReadFile(m_strPathTMP & conFilePrintOption)
        Assert.NotEqual(0, SetDataTbl_PrintOption())
        With m_FilePrintOption
            Assert.Equal("Sender Works", .DrowCorp)
            Assert.Equal("Service" & vbCrLf & "Field team", .DrowSect)
            Assert.Equal("100-0001", .DrowZip)
            Assert.Equal("Ms.", .User(2).UserTitle)
            Assert.Equal("Cora", .User(2).UserName)
            Assert.Equal("1 Road" & vbCrLf & "Town" & vbCrLf & "Land", .User(0).UserAdr)
            Assert.Equal("Hello," & vbCrLf & "regards", .Greeting)
            Assert.Equal(2S, .GreetingCnt)
        End With
    End Sub

    <Fact>
    Public Sub CancelLeavesTheCoverAsItWas()
        Start("User")
        m_FilePrintOption.User(1).UserCorp = "Second Co."
        Dim d As EditCover = EditCover.DefInstance
        d.Show()
        Assert.Equal("Second Co.", d.txtUserCorp(1).Text)
        d.txtUserCorp(1).Text = "Changed"
        d.cmdCancel.PerformClick()
        Assert.Equal("Second Co.", m_FilePrintOption.User(1).UserCorp)
    End Sub

    <Fact>
    Public Sub JapaneseDialogPutsThePostalCodeBeforeTheAddress()
        Start("User")
        Dim d As EditCover = EditCover.DefInstance
        Dim jp As EditCoverJP = EditCoverJP.DefInstance
        ' The English dialog puts the address above the postal code and the title above the name;
        ' the Japanese one reverses both orders.
        Assert.True(d.txtDrowAdr.Top < d.txtDrowZip.Top)
        Assert.True(jp.txtDrowZip.Top < jp.txtDrowAdr.Top)
        Assert.True(d.txtUserTitle(0).Top < d.txtUserName(0).Top)
        Assert.True(jp.txtUserName(0).Top < jp.txtUserTitle(0).Top)
        jp.Show()
        jp.txtDrowName.Text = "Sato"
        jp.cmdOK.PerformClick()
        Assert.Equal("Sato", m_FilePrintOption.DrowName)
        d.Dispose()
    End Sub
End Class
