Option Strict Off
Option Explicit On
''' <summary>
''' Edits the cover sheet: the sender (the Drow* fields and the logo), three recipients (User(0) to
''' User(2)) and the greeting of m_FilePrintOption. OK checks every field against its limit and
''' stores them; Cancel leaves them as they were.
''' </summary>
Friend Class EditCover
	Inherits System.Windows.Forms.Form

#Region "アップグレード ウィザードのサポート コード"
	Private Shared m_vb6FormDefInstance As EditCover
	Private Shared m_InitializingDefInstance As Boolean

	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing AndAlso m_InitializingDefInstance Then
			m_vb6FormDefInstance = Me
		End If
		InitializeComponent()
		Call SetFont()
		Call SetControlString()
	End Sub

	Public Shared Property DefInstance() As EditCover
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New EditCover()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As EditCover)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

	' Limits in Shift_JIS bytes, and in lines for the boxes of several lines.
	Protected Const conCorpLen As Short = 40
	Protected Const conNameLen As Short = 40
	Protected Const conSectLen As Short = 40
	Protected Const conSectLines As Short = 2
	Protected Const conAdrLen As Short = 60
	Protected Const conAdrLines As Short = 3
	Protected Const conZipLen As Short = 10
	Protected Const conTelLen As Short = 20
	Protected Const conEmailLen As Short = 40
	Protected Const conLogoLen As Short = 255
	Protected Const conTitleLen As Short = 20
	Protected Const conGreetingLen As Short = 80
	Protected Const conGreetingLines As Short = 10

	''' <summary>
	''' Fills the boxes from m_FilePrintOption each time the dialog is shown; a stored value longer
	''' than its box allows is cut to the limit.
	''' </summary>
	Private Sub EditCover_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
		If Not Me.Visible Then Exit Sub
		With m_FilePrintOption
			txtDrowCorp.Text = CutString(.DrowCorp, conCorpLen)
			txtDrowSect.Text = CutString(.DrowSect, conSectLen * conSectLines)
			txtDrowName.Text = CutString(.DrowName, conNameLen)
			txtDrowAdr.Text = CutString(.DrowAdr, conAdrLen * conAdrLines)
			txtDrowZip.Text = CutString(.DrowZip, conZipLen)
			txtDrowTEL.Text = CutString(.DrowTEL, conTelLen)
			txtDrowFAX.Text = CutString(.DrowFAX, conTelLen)
			txtDrowEmail.Text = CutString(.DrowEmail, conEmailLen)
			txtDrowLogo.Text = CutString(.DrowLogo, conLogoLen)
			For i As Short = 0 To 2
				txtUserTitle(i).Text = CutString(.User(i).UserTitle, conTitleLen)
				txtUserCorp(i).Text = CutString(.User(i).UserCorp, conCorpLen)
				txtUserSect(i).Text = CutString(.User(i).UserSect, conSectLen * conSectLines)
				txtUserName(i).Text = CutString(.User(i).UserName, conNameLen)
				txtUserAdr(i).Text = CutString(.User(i).UserAdr, conAdrLen * conAdrLines)
			Next
			txtGreeting.Text = CutString(.Greeting, conGreetingLen * conGreetingLines)
		End With
		tabCover.SelectedIndex = 0
	End Sub

	''' <summary>
	''' Checks every box; the first one over its limit shows the message, gets the focus and keeps
	''' its text for correction. Otherwise the boxes are stored and the dialog closes.
	''' </summary>
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		If Not ChkFields() Then Exit Sub
		With m_FilePrintOption
			.DrowCorp = txtDrowCorp.Text
			.DrowSect = txtDrowSect.Text
			.DrowName = txtDrowName.Text
			.DrowAdr = txtDrowAdr.Text
			.DrowZip = txtDrowZip.Text
			.DrowTEL = txtDrowTEL.Text
			.DrowFAX = txtDrowFAX.Text
			.DrowEmail = txtDrowEmail.Text
			.DrowLogo = txtDrowLogo.Text
			For i As Short = 0 To 2
				.User(i).UserTitle = txtUserTitle(i).Text
				.User(i).UserCorp = txtUserCorp(i).Text
				.User(i).UserSect = txtUserSect(i).Text
				.User(i).UserName = txtUserName(i).Text
				.User(i).UserAdr = txtUserAdr(i).Text
			Next
			.Greeting = txtGreeting.Text
			' The number of lines of the greeting; none when it is empty.
			If .Greeting = "" Then
				.GreetingCnt = 0
			Else
				.GreetingCnt = GetCRLFCnt(.Greeting) + 1
			End If
		End With
		Me.Close()
	End Sub

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

	Private Function ChkFields() As Boolean
		ChkFields = False
		If Not ChkBox(0, conCorpLen, txtDrowCorp) Then Exit Function
		If Not ChkLines(0, conSectLines, conSectLen, txtDrowSect) Then Exit Function
		If Not ChkBox(0, conNameLen, txtDrowName) Then Exit Function
		If Not ChkLines(0, conAdrLines, conAdrLen, txtDrowAdr) Then Exit Function
		If Not ChkBox(0, conZipLen, txtDrowZip) Then Exit Function
		If Not ChkBox(0, conTelLen, txtDrowTEL) Then Exit Function
		If Not ChkBox(0, conTelLen, txtDrowFAX) Then Exit Function
		If Not ChkBox(0, conEmailLen, txtDrowEmail) Then Exit Function
		If Not ChkBox(0, conLogoLen, txtDrowLogo) Then Exit Function
		For i As Short = 0 To 2
			If Not ChkBox(i + 1, conTitleLen, txtUserTitle(i)) Then Exit Function
			If Not ChkBox(i + 1, conCorpLen, txtUserCorp(i)) Then Exit Function
			If Not ChkLines(i + 1, conSectLines, conSectLen, txtUserSect(i)) Then Exit Function
			If Not ChkBox(i + 1, conNameLen, txtUserName(i)) Then Exit Function
			If Not ChkLines(i + 1, conAdrLines, conAdrLen, txtUserAdr(i)) Then Exit Function
		Next
		If Not ChkLines(4, conGreetingLines, conGreetingLen, txtGreeting) Then Exit Function
		ChkFields = True
	End Function

	Private Function ChkBox(ByVal nTab As Short, ByVal nChrCnt As Short, ByVal objText As System.Windows.Forms.TextBox) As Boolean
		If ChkChrCntInCover(nChrCnt, objText) <> 0 Then Return True
		tabCover.SelectedIndex = nTab
		objText.Focus()
		Return False
	End Function

	''' <summary>
	''' The box's lines are first joined with CR LF, the line break of the line functions and the
	''' file: a multi-line box's Enter may put LF alone into Text.
	''' </summary>
	Private Function ChkLines(ByVal nTab As Short, ByVal nLineCnt As Short, ByVal nChrCnt As Short, ByVal objText As System.Windows.Forms.TextBox) As Boolean
		objText.Text = String.Join(vbCrLf, objText.Lines)
		If ChkLineCnt(nLineCnt, nChrCnt, objText) <> 0 Then Return True
		tabCover.SelectedIndex = nTab
		objText.Focus()
		Return False
	End Function

	Private Sub cmdLogo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLogo.Click
		Using dlg As New System.Windows.Forms.OpenFileDialog()
			dlg.Filter = "Images|*.bmp;*.jpg;*.jpeg;*.gif;*.png|*.*|*.*"
			If dlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
				txtDrowLogo.Text = dlg.FileName
			End If
		End Using
	End Sub

	''' <summary>Shows the logo when its file exists.</summary>
	Private Sub txtDrowLogo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDrowLogo.TextChanged
		picLogo.Image = LoadLogo(txtDrowLogo.Text)
	End Sub

	Private Sub SetControlString()
		Me.Text = m_strStringRes(39)
		For i As Short = 0 To 4
			tabCover.TabPages(i).Text = m_strStringRes(40 + i)
		Next
		lblDrowCorp.Text = m_strStringRes(45)
		lblDrowSect.Text = m_strStringRes(46)
		lblDrowName.Text = m_strStringRes(47)
		lblDrowAdr.Text = m_strStringRes(48)
		lblDrowZip.Text = m_strStringRes(49)
		lblDrowTEL.Text = m_strStringRes(50)
		lblDrowFAX.Text = m_strStringRes(51)
		lblDrowEmail.Text = m_strStringRes(52)
		lblDrowLogo.Text = m_strStringRes(53)
		cmdLogo.Text = m_strStringRes(54)
		lblPicture.Text = m_strStringRes(146)
		For i As Short = 0 To 2
			lblUserTitle(i).Text = m_strStringRes(55 + i * 5)
			lblUserCorp(i).Text = m_strStringRes(56 + i * 5)
			lblUserSect(i).Text = m_strStringRes(57 + i * 5)
			lblUserName(i).Text = m_strStringRes(58 + i * 5)
			lblUserAdr(i).Text = m_strStringRes(59 + i * 5)
		Next
		lblGreeting1.Text = m_strStringRes(70)
		lblGreeting2.Text = m_strStringRes(71)
		cmdOK.Text = m_strStringRes(30)
		cmdCancel.Text = m_strStringRes(31)
	End Sub

	''' <summary>The language's font name (140) and size (141), which every control takes from the form.</summary>
	Private Sub SetFont()
		Me.Font = VB6.FontChangeSize(VB6.FontChangeName(Me.Font, m_strStringRes(140)), CDec(m_strStringRes(141)))
	End Sub
	''' <summary>The picture of a logo file that exists, read without holding the file; else Nothing.</summary>
	Friend Shared Function LoadLogo(ByVal strFileName As String) As System.Drawing.Image
		If strFileName = "" OrElse Not System.IO.File.Exists(strFileName) Then Return Nothing
		Try
			Return System.Drawing.Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(strFileName)))
		Catch
			Return Nothing
		End Try
	End Function
End Class
