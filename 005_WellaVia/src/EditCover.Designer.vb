Option Strict Off
Option Explicit On
Partial Class EditCover
	Inherits System.Windows.Forms.Form

	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	Private components As System.ComponentModel.IContainer
	Public WithEvents tabCover As System.Windows.Forms.TabControl
	Public WithEvents txtDrowCorp As System.Windows.Forms.TextBox
	Public WithEvents txtDrowSect As System.Windows.Forms.TextBox
	Public WithEvents txtDrowName As System.Windows.Forms.TextBox
	Public WithEvents txtDrowAdr As System.Windows.Forms.TextBox
	Public WithEvents txtDrowZip As System.Windows.Forms.TextBox
	Public WithEvents txtDrowTEL As System.Windows.Forms.TextBox
	Public WithEvents txtDrowFAX As System.Windows.Forms.TextBox
	Public WithEvents txtDrowEmail As System.Windows.Forms.TextBox
	Public WithEvents txtDrowLogo As System.Windows.Forms.TextBox
	Public WithEvents cmdLogo As System.Windows.Forms.Button
	Public WithEvents picLogo As System.Windows.Forms.PictureBox
	Public lblDrowCorp, lblDrowSect, lblDrowName, lblDrowAdr, lblDrowZip, lblDrowTEL, lblDrowFAX, lblDrowEmail, lblDrowLogo, lblPicture As System.Windows.Forms.Label
	Public txtUserTitle(2), txtUserCorp(2), txtUserSect(2), txtUserName(2), txtUserAdr(2) As System.Windows.Forms.TextBox
	Public lblUserTitle(2), lblUserCorp(2), lblUserSect(2), lblUserName(2), lblUserAdr(2) As System.Windows.Forms.Label
	Public WithEvents txtGreeting As System.Windows.Forms.TextBox
	Public lblGreeting1, lblGreeting2 As System.Windows.Forms.Label
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button

	''' <summary>
	''' The sender's rows in the order they stand on the first tab: 0 company, 1 department,
	''' 2 name, 3 address, 4 postal code, 5 telephone, 6 fax, 7 e-mail.
	''' </summary>
	Protected Overridable Function SenderOrder() As Integer()
		Return New Integer() {0, 1, 2, 3, 4, 5, 6, 7}
	End Function

	''' <summary>
	''' A recipient's rows in the order they stand on its tab: 0 title, 1 company, 2 department,
	''' 3 name, 4 address.
	''' </summary>
	Protected Overridable Function RecipientOrder() As Integer()
		Return New Integer() {0, 1, 2, 3, 4}
	End Function

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.tabCover = New System.Windows.Forms.TabControl
		Me.SuspendLayout()
		Dim pages(4) As System.Windows.Forms.TabPage
		For i As Integer = 0 To 4
			pages(i) = New System.Windows.Forms.TabPage
			Me.tabCover.TabPages.Add(pages(i))
		Next
		Me.tabCover.Location = New System.Drawing.Point(8, 8)
		Me.tabCover.Size = New System.Drawing.Size(472, 430)
		Me.tabCover.TabIndex = 0

		Dim sender(7) As System.Windows.Forms.TextBox, senderLbl(7) As System.Windows.Forms.Label
		Dim lines() As Integer = {1, 2, 1, 3, 1, 1, 1, 1}
		For i As Integer = 0 To 7
			senderLbl(i) = New System.Windows.Forms.Label
			sender(i) = NewBox(lines(i))
		Next
		Me.lblDrowCorp = senderLbl(0) : Me.txtDrowCorp = sender(0)
		Me.lblDrowSect = senderLbl(1) : Me.txtDrowSect = sender(1)
		Me.lblDrowName = senderLbl(2) : Me.txtDrowName = sender(2)
		Me.lblDrowAdr = senderLbl(3) : Me.txtDrowAdr = sender(3)
		Me.lblDrowZip = senderLbl(4) : Me.txtDrowZip = sender(4)
		Me.lblDrowTEL = senderLbl(5) : Me.txtDrowTEL = sender(5)
		Me.lblDrowFAX = senderLbl(6) : Me.txtDrowFAX = sender(6)
		Me.lblDrowEmail = senderLbl(7) : Me.txtDrowEmail = sender(7)
		Dim top As Integer = 8
		For Each i As Integer In SenderOrder()
			top = PlaceRow(pages(0), senderLbl(i), sender(i), top, 300)
		Next
		Me.lblDrowLogo = New System.Windows.Forms.Label
		Me.txtDrowLogo = NewBox(1)
		top = PlaceRow(pages(0), Me.lblDrowLogo, Me.txtDrowLogo, top, 216)
		Me.cmdLogo = New System.Windows.Forms.Button
		Me.cmdLogo.Location = New System.Drawing.Point(360, top - 26)
		Me.cmdLogo.Size = New System.Drawing.Size(80, 22)
		pages(0).Controls.Add(Me.cmdLogo)
		Me.lblPicture = New System.Windows.Forms.Label
		Me.lblPicture.Location = New System.Drawing.Point(8, top)
		Me.lblPicture.Size = New System.Drawing.Size(128, 20)
		Me.picLogo = New System.Windows.Forms.PictureBox
		Me.picLogo.Location = New System.Drawing.Point(140, top)
		Me.picLogo.Size = New System.Drawing.Size(160, 60)
		Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.picLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		pages(0).Controls.Add(Me.lblPicture)
		pages(0).Controls.Add(Me.picLogo)

		For n As Integer = 0 To 2
			Dim boxes() As System.Windows.Forms.TextBox = {NewBox(1), NewBox(1), NewBox(2), NewBox(1), NewBox(3)}
			Dim labels(4) As System.Windows.Forms.Label
			For i As Integer = 0 To 4
				labels(i) = New System.Windows.Forms.Label
			Next
			Me.txtUserTitle(n) = boxes(0) : Me.lblUserTitle(n) = labels(0)
			Me.txtUserCorp(n) = boxes(1) : Me.lblUserCorp(n) = labels(1)
			Me.txtUserSect(n) = boxes(2) : Me.lblUserSect(n) = labels(2)
			Me.txtUserName(n) = boxes(3) : Me.lblUserName(n) = labels(3)
			Me.txtUserAdr(n) = boxes(4) : Me.lblUserAdr(n) = labels(4)
			top = 8
			For Each i As Integer In RecipientOrder()
				top = PlaceRow(pages(n + 1), labels(i), boxes(i), top, 300)
			Next
		Next

		Me.lblGreeting1 = New System.Windows.Forms.Label
		Me.lblGreeting1.Location = New System.Drawing.Point(8, 8)
		Me.lblGreeting1.Size = New System.Drawing.Size(440, 18)
		Me.lblGreeting2 = New System.Windows.Forms.Label
		Me.lblGreeting2.Location = New System.Drawing.Point(8, 28)
		Me.lblGreeting2.Size = New System.Drawing.Size(440, 18)
		Me.txtGreeting = NewBox(10)
		Me.txtGreeting.Location = New System.Drawing.Point(8, 50)
		Me.txtGreeting.Size = New System.Drawing.Size(448, 330)
		Me.txtGreeting.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		pages(4).Controls.Add(Me.lblGreeting1)
		pages(4).Controls.Add(Me.lblGreeting2)
		pages(4).Controls.Add(Me.txtGreeting)

		Me.cmdOK = New System.Windows.Forms.Button
		Me.cmdOK.Location = New System.Drawing.Point(304, 446)
		Me.cmdOK.Size = New System.Drawing.Size(84, 26)
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdCancel.Location = New System.Drawing.Point(396, 446)
		Me.cmdCancel.Size = New System.Drawing.Size(84, 26)

		Me.AcceptButton = Nothing
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(488, 480)
		Me.Controls.Add(Me.tabCover)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCancel)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Name = "EditCover"
		Me.ResumeLayout(False)
	End Sub

	Private Shared Function NewBox(ByVal nLines As Integer) As System.Windows.Forms.TextBox
		Dim box As New System.Windows.Forms.TextBox
		box.Multiline = nLines > 1
		box.AcceptsReturn = nLines > 1
		box.Size = New System.Drawing.Size(300, 4 + 16 * nLines)
		Return box
	End Function

	Private Shared Function PlaceRow(ByVal page As System.Windows.Forms.TabPage, ByVal lbl As System.Windows.Forms.Label, ByVal box As System.Windows.Forms.TextBox, ByVal top As Integer, ByVal width As Integer) As Integer
		lbl.Location = New System.Drawing.Point(8, top + 3)
		lbl.Size = New System.Drawing.Size(128, 18)
		box.Location = New System.Drawing.Point(140, top)
		box.Width = width
		box.TabIndex = page.Controls.Count
		page.Controls.Add(lbl)
		page.Controls.Add(box)
		Return top + box.Height + 6
	End Function
End Class
