' A user control that edits the oscilloscope print settings held in the shared m_FilePrintOption
' structure, in its OscilloHeader and OscilloOption parts. On Load it applies the resource font,
' sets the captions, and copies every stored setting into the check boxes and the title box. Only
' after that does it set nInitialed, which lets the change handlers write the user's edits back
' into the same fields. Before the flag is set, every handler returns at once, so filling the
' controls during Load never writes into the structure.
Option Strict Off
Option Explicit On
Friend Class InfOscilloscope
	Inherits System.Windows.Forms.UserControl
	''' <summary>
	''' False until Load has filled every control. Each handler checks it first, so handlers must
	''' not be run before Load completes.
	''' </summary>
	Dim nInitialed As Boolean = False

	Private Sub txtTitle_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTitle.TextChanged
		Dim nRet As Integer
        ' Assigning txtTitle.Text during Load raises this event, and this guard keeps that
        ' assignment from being processed.
        If nInitialed = False Then Exit Sub

		' The title is stored only when ChkChrCnt, called with 40 and the box, returns nonzero. A
		' zero result leaves the stored title name as it was.
		nRet = MainModule.ChkChrCnt(40, txtTitle)
		If nRet <> 0 Then
			m_FilePrintOption.OscilloHeader.TitleName = txtTitle.Text
		End If
	End Sub

	''' <summary>
	''' Runs on Load despite its name. Fonts and captions are set before values are copied in.
	''' </summary>
	Private Sub UserControl_Show(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		SetFont()
		SetControlString()
		'タイトルを印刷するかしないか
        chkHeader(0).CheckState = m_FilePrintOption.OscilloHeader.Title
		'タイトルの名前
		txtTitle.Text = m_FilePrintOption.OscilloHeader.TitleName
		' Any state other than Unchecked, Indeterminate included, enables the title box. This is
		' the same rule as in the index 0 handler case.
		If chkHeader(0).CheckState <> System.Windows.Forms.CheckState.Unchecked Then
			txtTitle.Enabled = True
		Else
			txtTitle.Enabled = False
		End If
		'機種の印刷
        chkHeader(1).CheckState = m_FilePrintOption.OscilloHeader.Type
		'時間の印刷
        chkHeader(2).CheckState = m_FilePrintOption.OscilloHeader.PrnDate
		'ファイル名の印刷
        chkHeader(3).CheckState = m_FilePrintOption.OscilloHeader.FileName
		'ページの印刷
        chkFooter.CheckState = m_FilePrintOption.OscilloHeader.Page
		'Oscilloscope項目
		'オシロスコープのモニタ情報
        chkItemGraph(0).CheckState = m_FilePrintOption.OscilloOption.MonInfo
		'パラメータ
        chkItemUser(0).CheckState = m_FilePrintOption.OscilloOption.UserPrm
		'機種名を印刷するかどうか
        chkItemUser(1).CheckState = m_FilePrintOption.OscilloOption.Name
		'機種のスイッチを印刷するかどうか
        chkItemUser(2).CheckState = m_FilePrintOption.OscilloOption.Switch
		'単位を印刷するかどうか
        chkItemUser(3).CheckState = m_FilePrintOption.OscilloOption.Unit
		'初期設定値
        chkItemUser(4).CheckState = m_FilePrintOption.OscilloOption.Default
		'コメント
        chkItemEtc.CheckState = m_FilePrintOption.OscilloOption.Comment

		' Set only after all assignments above, because changing a CheckState raises
		' CheckStateChanged and the handlers would otherwise write each value back while loading.
		nInitialed = True
		' Runs the index 0 path now that the flag is set, so the stored Title field and
		' txtTitle.Enabled both come from the box's current state.
		chkHeader_CheckStateChanged(chkHeader.Item(0), e)
	End Sub


	''' <summary>
	''' Each caption comes from a fixed index in m_strStringRes, so changing the resource table
	''' order changes these labels. Tab 0 holds the header and footer boxes and tab 1 the item
	''' boxes.
	''' </summary>
	Private Sub SetControlString()
		SSTab1.TabPages.Item(0).Text = m_strStringRes(18)
		Label2.Text = m_strStringRes(20)
		chkHeader(0).Text = m_strStringRes(21)
		chkHeader(1).Text = m_strStringRes(22)
		chkHeader(2).Text = m_strStringRes(23)
		chkHeader(3).Text = m_strStringRes(24)
		Label3.Text = m_strStringRes(25)
		chkFooter.Text = m_strStringRes(26)

		SSTab1.TabPages.Item(1).Text = m_strStringRes(19)
		Label4.Text = m_strStringRes(126)
		chkItemGraph(0).Text = m_strStringRes(127)
		Label5.Text = m_strStringRes(32)
		chkItemUser(0).Text = m_strStringRes(16)
		chkItemUser(1).Text = m_strStringRes(33)
		chkItemUser(2).Text = m_strStringRes(46)
		chkItemUser(3).Text = m_strStringRes(35)
		chkItemUser(4).Text = m_strStringRes(36)
		Label1.Text = m_strStringRes(37)
		chkItemEtc.Text = m_strStringRes(38)
	End Sub

	Private Sub SetFont()
		Dim nIndex As Short
		' Resource 140 supplies the font name for every control, applied to each one in turn. The
		' loop bounds 0 to 3 and 0 to 4 match the indexes of chkHeader and chkItemUser used
		' everywhere else.
		Me.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeName(Me.Font, m_strStringRes(140))
		Me.chkFooter.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeName(Me.chkFooter.Font, m_strStringRes(140))
		For nIndex = 0 To 3
			Me.chkHeader.Item(nIndex).Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeName(Me.chkHeader.Item(nIndex).Font, m_strStringRes(140))
		Next 
		Me.chkItemEtc.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeName(Me.chkItemEtc.Font, m_strStringRes(140))
		Me.chkItemGraph(0).Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeName(Me.chkItemGraph(0).Font, m_strStringRes(140))
		For nIndex = 0 To 4
			Me.chkItemUser(nIndex).Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeName(Me.chkItemUser(nIndex).Font, m_strStringRes(140))
		Next 
		Me.Label1.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeName(Me.Label1.Font, m_strStringRes(140))
		Me.Label2.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeName(Me.Label2.Font, m_strStringRes(140))
		Me.Label3.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeName(Me.Label3.Font, m_strStringRes(140))
		Me.Label4.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeName(Me.Label4.Font, m_strStringRes(140))
		Me.Label5.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeName(Me.Label5.Font, m_strStringRes(140))
		Me.SSTab1.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeName(Me.SSTab1.Font, m_strStringRes(140))
		Me.txtTitle.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeName(Me.txtTitle.Font, m_strStringRes(140))

		' A second pass sets the size from resource 141 after the names are set. CDec throws if
		' that string is not numeric, which stops Load before any value is shown.
		Me.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeSize(Me.Font, CDec(m_strStringRes(141)))
		Me.chkFooter.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeSize(Me.chkFooter.Font, CDec(m_strStringRes(141)))
		For nIndex = 0 To 3
			Me.chkHeader.Item(nIndex).Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeSize(Me.chkHeader.Item(nIndex).Font, CDec(m_strStringRes(141)))
		Next 
		Me.chkItemEtc.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeSize(Me.chkItemEtc.Font, CDec(m_strStringRes(141)))
		Me.chkItemGraph(0).Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeSize(Me.chkItemGraph(0).Font, CDec(m_strStringRes(141)))
		For nIndex = 0 To 4
			Me.chkItemUser(nIndex).Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeSize(Me.chkItemUser(nIndex).Font, CDec(m_strStringRes(141)))
		Next 
		Me.Label1.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeSize(Me.Label1.Font, CDec(m_strStringRes(141)))
		Me.Label2.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeSize(Me.Label2.Font, CDec(m_strStringRes(141)))
		Me.Label3.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeSize(Me.Label3.Font, CDec(m_strStringRes(141)))
		Me.Label4.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeSize(Me.Label4.Font, CDec(m_strStringRes(141)))
		Me.Label5.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeSize(Me.Label5.Font, CDec(m_strStringRes(141)))
		Me.SSTab1.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeSize(Me.SSTab1.Font, CDec(m_strStringRes(141)))
		Me.txtTitle.Font = Microsoft.VisualBasic.Compatibility.VB6.FontChangeSize(Me.txtTitle.Font, CDec(m_strStringRes(141)))
	End Sub
	''' <summary>
	''' Stores the state of the box that changed in the field that Load reads it from.
	''' </summary>
	Private Sub chkHeader_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkHeader.CheckStateChanged
		If nInitialed = False Then Exit Sub
		' GetIndex turns the sender into its index in the control array, and that index selects
		' which header field receives the state.
		Select Case chkHeader.GetIndex(eventSender)
			Case 0
				m_FilePrintOption.OscilloHeader.Title = chkHeader(0).CheckState
				' Keeps the title box usable whenever the title is not Unchecked.
				txtTitle.Enabled = (chkHeader(0).CheckState <> System.Windows.Forms.CheckState.Unchecked)
			Case 1
				m_FilePrintOption.OscilloHeader.Type = chkHeader(1).CheckState
			Case 2
				m_FilePrintOption.OscilloHeader.PrnDate = chkHeader(2).CheckState
			Case 3
				m_FilePrintOption.OscilloHeader.FileName = chkHeader(3).CheckState
		End Select
	End Sub

	Private Sub chkFooter_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkFooter.CheckStateChanged
		If nInitialed = False Then Exit Sub
		' The page setting is stored in OscilloHeader even though its box is the footer.
		m_FilePrintOption.OscilloHeader.Page = chkFooter.CheckState
	End Sub

	''' <summary>
	''' Stores the state of the box that changed in the field that Load reads it from.
	''' </summary>
	Private Sub chkItemGraph_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkItemGraph.CheckStateChanged
		If nInitialed = False Then Exit Sub
		' Only index 0 exists in this array. A sender with any other index matches no case and
		' stores nothing.
		Select Case chkItemGraph.GetIndex(eventSender)
			Case 0
				m_FilePrintOption.OscilloOption.MonInfo = chkItemGraph(0).CheckState
		End Select
	End Sub

	''' <summary>
	''' Stores the state of the box that changed in the field that Load reads it from.
	''' </summary>
	Private Sub chkItemUser_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkItemUser.CheckStateChanged
		If nInitialed = False Then Exit Sub
		' Indexes 0 to 4 map in order to UserPrm, Name, Switch, Unit and Default, the same order
		' Load uses to fill the boxes.
		Select Case chkItemUser.GetIndex(eventSender)
			Case 0
				m_FilePrintOption.OscilloOption.UserPrm = chkItemUser(0).CheckState
			Case 1
				m_FilePrintOption.OscilloOption.Name = chkItemUser(1).CheckState
			Case 2
				m_FilePrintOption.OscilloOption.Switch = chkItemUser(2).CheckState
			Case 3
				m_FilePrintOption.OscilloOption.Unit = chkItemUser(3).CheckState
			Case 4
				m_FilePrintOption.OscilloOption.Default = chkItemUser(4).CheckState
		End Select
	End Sub

	Private Sub chkItemEtc_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkItemEtc.CheckStateChanged
		If nInitialed = False Then Exit Sub
		' The comment option lives in OscilloOption, alongside the item settings rather than the
		' header ones.
		m_FilePrintOption.OscilloOption.Comment = chkItemEtc.CheckState
	End Sub
End Class
