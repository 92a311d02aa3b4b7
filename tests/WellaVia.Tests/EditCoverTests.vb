Public Class EditCoverTests

    <Fact>
    Public Sub OkStoresTheEditedCover()
        Start("User")
        m_FilePrintOption.DrowCorp = New String("x"c, 50)
        Dim d As EditCover = EditCover.DefInstance
        d.Show()
        Assert.Equal(40, d.txtDrowCorp.Text.Length)
        d.txtDrowCorp.Text = "Sender Works"
        d.txtDrowSect.Text = "Service" & vbCrLf & "Field team"
        d.txtDrowZip.Text = "100-0001"
        d.txtUserTitle(2).Text = "Ms."
        d.txtUserName(2).Text = "Cora"
        d.txtUserAdr(0).Text = "1 Road" & vbCrLf & "Town"
        d.txtGreeting.Text = "Hello," & vbCrLf & "regards"
        d.cmdOK.PerformClick()
        With m_FilePrintOption
            Assert.Equal("Sender Works", .DrowCorp)
            Assert.Equal("Service" & vbCrLf & "Field team", .DrowSect)
            Assert.Equal("100-0001", .DrowZip)
            Assert.Equal("Ms.", .User(2).UserTitle)
            Assert.Equal("Cora", .User(2).UserName)
            Assert.Equal("1 Road" & vbCrLf & "Town", .User(0).UserAdr)
            Assert.Equal("Hello," & vbCrLf & "regards", .Greeting)
            Assert.Equal(2S, .GreetingCnt)
        End With
        Assert.False(d.Visible)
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
