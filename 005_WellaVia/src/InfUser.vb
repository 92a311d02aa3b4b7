' Lets the user choose which header, footer and item fields are printed by reading and writing the
' shared m_FilePrintOption settings directly. On Load the control sets its fonts and captions from
' m_strStringRes, copies each stored setting into its check boxes and title box, and then sets
' nInitialed so the change handlers start writing back. Each handler maps one box, or one index of
' a box array, to one field of UserHeader or UserOption, so each edit takes effect at once with no
' separate save step.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility.VB6
Friend Class InfUser
	Inherits System.Windows.Forms.UserControl
	
	'-------------------------------------------------
	' 汎用ダイアログ     １０_User_Option.frm
	'-------------------------------------------------

	Private nInitialed As Boolean = False

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private Sub txtTitle_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTitle.TextChanged
		If nInitialed = False Then Exit Sub
		
		' The title is copied only when ChkChrCnt, called with 40 and the box, returns nonzero; on
		' zero the shared TitleName keeps its previous text while the box shows the new one.
		If ChkChrCnt(40, txtTitle) <> 0 Then
			m_FilePrintOption.UserHeader.TitleName = txtTitle.Text
		End If
	End Sub
	
	Private Sub UserControl_Show(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		SetFont()
		SetControlString()

		'--- UserHeader
		chkHeader(0).CheckState = m_FilePrintOption.UserHeader.Title
		txtTitle.Text = m_FilePrintOption.UserHeader.TitleName
		chkHeader(1).CheckState = m_FilePrintOption.UserHeader.Type
		chkHeader(2).CheckState = m_FilePrintOption.UserHeader.PrnDate
		chkHeader(3).CheckState = m_FilePrintOption.UserHeader.FileName
		chkFooter.CheckState = m_FilePrintOption.UserHeader.Page

		'--- UserItem
		chkItemUser(0).CheckState = m_FilePrintOption.UserOption.Name
		chkItemUser(1).CheckState = m_FilePrintOption.UserOption.Switch
		chkItemUser(2).CheckState = m_FilePrintOption.UserOption.Unit
		chkItemUser(3).CheckState = m_FilePrintOption.UserOption.Default
		chkItemEtc.CheckState = m_FilePrintOption.UserOption.Comment

		nInitialed = True

		' This call is made by hand after the flag is set so that txtTitle.Enabled matches the
		' loaded Title box, because the event raised by the assignment above ran while the flag
		' was False and did nothing. It also rewrites Title with the value it already holds.
		chkHeader_CheckStateChanged(chkHeader(0), e)
	End Sub

	''' <summary>
	''' Captions are looked up in m_strStringRes by fixed index, so the resource table must hold a
	''' string at every index used here.
	''' </summary>
	Private Sub SetControlString()
		SSTab1.TabPages.Item(0).Text = m_strStringRes(18) 'ヘッダー項目
		Label2.Text = m_strStringRes(20) '表題
		chkHeader(0).Text = m_strStringRes(21) 'Title
		chkHeader(1).Text = m_strStringRes(22) '入力元
		chkHeader(2).Text = m_strStringRes(23) '作成日
		chkHeader(3).Text = m_strStringRes(24) 'File Name
		Label3.Text = m_strStringRes(25) 'ページ番号
		chkFooter.Text = m_strStringRes(26) 'Page番号

		SSTab1.TabPages.Item(1).Text = m_strStringRes(19) '出力項目
		Label4.Text = m_strStringRes(32) '名称
		chkItemUser(0).Text = m_strStringRes(33) '測定範囲
		chkItemUser(1).Text = m_strStringRes(46) '分解能
		chkItemUser(2).Text = m_strStringRes(35)  '単位
		chkItemUser(3).Text = m_strStringRes(36) '設定値
		Label1.Text = m_strStringRes(37) '説明
		chkItemEtc.Text = m_strStringRes(38) 'コメント
	End Sub
	
	''' <summary>
	''' Runs two passes over the same controls: first the font name from resource 140, then the size
	''' from resource 141. Each size call starts from the font the name pass produced. CDec raises
	''' an error if resource 141 does not hold a decimal number.
	''' </summary>
	Private Sub SetFont()
		Dim i As Short

		'****** 言語別変換 *****
		Me.Font = FontChangeName((Me.Font), m_strStringRes(140))   '言語別フォント名取得
		chkFooter.font = FontChangeName((chkFooter.Font), m_strStringRes(140))   '言語別フォント名取得
		' Both control arrays are walked over indices 0 to 3, matching the four boxes that Load
		' and the handlers address.
		For i = 0 To 3
			chkHeader(i).font = FontChangeName((chkHeader(i).Font), m_strStringRes(140))   '言語別フォント名取得
		Next i
		chkItemEtc.font = FontChangeName((chkItemEtc.Font), m_strStringRes(140))   '言語別フォント名取得
		For i = 0 To 3
			chkItemUser(i).font = FontChangeName((chkItemUser(i).Font), m_strStringRes(140))   '言語別フォント名取得
		Next i
		Label1.font = FontChangeName((Label1.Font), m_strStringRes(140))   '言語別フォント名取得
		Label2.font = FontChangeName((Label2.Font), m_strStringRes(140))   '言語別フォント名取得
		Label3.font = FontChangeName((Label3.Font), m_strStringRes(140))   '言語別フォント名取得
		Label4.font = FontChangeName((Label4.Font), m_strStringRes(140))   '言語別フォント名取得

		SSTab1.font = FontChangeName((SSTab1.Font), m_strStringRes(140))   '言語別フォント名取得

		txtTitle.font = FontChangeName((txtTitle.Font), m_strStringRes(140))   '言語別フォント名取得

		Me.Font = FontChangeSize((Me.Font), CDec(m_strStringRes(141)))   '言語別フォントサイズ取得
		chkFooter.font = FontChangeSize((chkFooter.font), CDec(m_strStringRes(141)))   '言語別フォントサイズ取得
		For i = 0 To 3
			chkHeader(i).font = FontChangeSize((chkHeader(i).Font), CDec(m_strStringRes(141)))   '言語別フォントサイズ取得
		Next i
		chkItemEtc.font = FontChangeSize((chkItemEtc.font), CDec(m_strStringRes(141)))   '言語別フォントサイズ取得
		For i = 0 To 3
			chkItemUser(i).font = FontChangeSize((chkItemUser(i).Font), CDec(m_strStringRes(141)))   '言語別フォントサイズ取得
		Next i
		Label1.font = FontChangeSize((Label1.Font), CDec(m_strStringRes(141)))   '言語別フォントサイズ取得
		Label2.font = FontChangeSize((Label2.Font), CDec(m_strStringRes(141)))   '言語別フォントサイズ取得
		Label3.font = FontChangeSize((Label3.Font), CDec(m_strStringRes(141)))   '言語別フォントサイズ取得
		Label4.font = FontChangeSize((Label4.Font), CDec(m_strStringRes(141)))   '言語別フォントサイズ取得

		SSTab1.font = FontChangeSize((SSTab1.Font), CDec(m_strStringRes(141)))   '言語別フォントサイズ取得

		txtTitle.font = FontChangeSize((txtTitle.Font), CDec(m_strStringRes(141)))   '言語別フォントサイズ取得
		'***********************
	End Sub
	''' <summary>
	''' Stores the state of the box that changed in the field that Load reads it from.
	''' </summary>
	Private Sub chkHeader_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkHeader.CheckStateChanged
		If nInitialed = False Then Exit Sub
		' GetIndex maps the sending box back to its array index; any other index falls through
		' with no change.
		Select Case chkHeader.GetIndex(eventSender)
			Case 0
				m_FilePrintOption.UserHeader.Title = chkHeader(0).CheckState
				' The title box is enabled for Checked and Indeterminate alike, and only Unchecked
				' disables it. For example, a Title stored unchecked leaves txtTitle greyed out
				' after Load.
				txtTitle.Enabled = (chkHeader(0).CheckState <> System.Windows.Forms.CheckState.Unchecked)
			Case 1
				m_FilePrintOption.UserHeader.Type = chkHeader(1).CheckState
			Case 2
				m_FilePrintOption.UserHeader.PrnDate = chkHeader(2).CheckState
			Case 3
				m_FilePrintOption.UserHeader.FileName = chkHeader(3).CheckState
		End Select
	End Sub

	Private Sub chkFooter_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkFooter.CheckStateChanged
		' There is a single footer box, so no index lookup is needed before storing Page.
		If nInitialed = False Then Exit Sub
		m_FilePrintOption.UserHeader.Page = chkFooter.CheckState
	End Sub

	''' <summary>
	''' Stores the state of the box that changed in the field that Load reads it from.
	''' </summary>
	Private Sub chkItemUser_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkItemUser.CheckStateChanged
		If nInitialed = False Then Exit Sub
		' Uses the same index-to-field mapping as the header handler but over UserOption, and no
		' box here enables or disables another control.
		Select Case chkItemUser.GetIndex(eventSender)
			Case 0
				m_FilePrintOption.UserOption.Name = chkItemUser(0).CheckState
			Case 1
				m_FilePrintOption.UserOption.Switch = chkItemUser(1).CheckState
			Case 2
				m_FilePrintOption.UserOption.Unit = chkItemUser(2).CheckState
			Case 3
				m_FilePrintOption.UserOption.Default = chkItemUser(3).CheckState
		End Select
	End Sub

	Private Sub chkItemEtc_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkItemEtc.CheckStateChanged
		' The same load guard applies before storing Comment.
		If nInitialed = False Then Exit Sub
		m_FilePrintOption.UserOption.Comment = chkItemEtc.CheckState
	End Sub
End Class
