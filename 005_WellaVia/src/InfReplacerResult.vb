' A user control that edits the header and footer print options for replacer results, kept in the
' shared m_FilePrintOption.ReplacerResultHeader. On Load it applies the font name and size from
' string resources 140 and 141 and sets captions from other resource strings. It then copies the
' stored values into the controls. Each later checkbox or title edit writes straight back to the
' same fields. The nInitialed flag stays False until that copy ends, so change events raised while
' loading write nothing back.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class InfReplacerResult
	Inherits System.Windows.Forms.UserControl
	''' <summary>
	''' Gate checked by every change handler. It is set True only at the end of Load and never
	''' reset.
	''' </summary>
	Private nInitialed As Boolean = False

	Public Sub New()
		MyBase.New()
		InitializeComponent()
		AddHandler chkFooter.CheckStateChanged, AddressOf chkFooter_CheckStateChanged
		AddHandler chkHeader.CheckStateChanged, AddressOf chkHeader_CheckStateChanged
	End Sub
	
	Private Sub txtTitle_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTitle.TextChanged
		If nInitialed = False Then Exit Sub
		' The title is stored only when ChkChrCnt(40, txtTitle) returns True. Otherwise TitleName
		' keeps its previous value.
		If ChkChrCnt(40, txtTitle) Then
			m_FilePrintOption.ReplacerResultHeader.TitleName = txtTitle.Text
		End If
	End Sub
	
	Private Sub UserControl_Show(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Call SetFont()
		Call SetControlString()
		
		chkHeader.Item(0).CheckState = m_FilePrintOption.ReplacerResultHeader.Title
        txtTitle.Text = m_FilePrintOption.ReplacerResultHeader.TitleName
		
		' CheckState converts to Boolean here: Unchecked (0) is False, and Checked or
		' Indeterminate is True. This matches the handler's test against Unchecked.
		If chkHeader.Item(0).CheckState Then
			txtTitle.Enabled = True
		Else
			txtTitle.Enabled = False
		End If
		
		chkHeader.Item(1).CheckState = m_FilePrintOption.ReplacerResultHeader.Type
		chkHeader.Item(2).CheckState = m_FilePrintOption.ReplacerResultHeader.PrnDate
		chkHeader.Item(3).CheckState = m_FilePrintOption.ReplacerResultHeader.FileName
		chkFooter.CheckState = m_FilePrintOption.ReplacerResultHeader.Page
		nInitialed = True
		' This runs after nInitialed is True so the handler does not exit early. It stores Title
		' again and sets txtTitle.Enabled by the handler's own rule.
		Call chkHeader_CheckStateChanged(chkHeader.Item(0), New System.EventArgs())
	End Sub
	
	Private Sub SetControlString()
		SSTab1.TabPages.Item(0).Text = m_strStringRes(18)
		Label2.Text = m_strStringRes(20)
		chkHeader.Item(0).Text = m_strStringRes(21)
		chkHeader.Item(1).Text = m_strStringRes(22)
		chkHeader.Item(2).Text = m_strStringRes(23)
		chkHeader.Item(3).Text = m_strStringRes(24)
		Label3.Text = m_strStringRes(25)
		chkFooter.Text = m_strStringRes(26)
	End Sub
	
	Private Sub SetFont()
		Me.Font = VB6.FontChangeName(Me.Font, m_strStringRes(140))
		chkFooter.Font = VB6.FontChangeName(chkFooter.Font, m_strStringRes(140))
		Dim I As Short
		' Indices 0 to 3 cover the four header boxes, the same indices the handler's Select Case
		' maps to fields.
		For I = 0 To 3
			chkHeader.Item(I).Font = VB6.FontChangeName(chkHeader.Item(I).Font, m_strStringRes(140))
		Next 
		Label2.Font = VB6.FontChangeName(Label2.Font, m_strStringRes(140))
		Label3.Font = VB6.FontChangeName(Label3.Font, m_strStringRes(140))
		SSTab1.Font = VB6.FontChangeName(SSTab1.Font, m_strStringRes(140))
		txtTitle.Font = VB6.FontChangeName(txtTitle.Font, m_strStringRes(140))
		Me.Font = VB6.FontChangeSize(Me.Font, CDec(m_strStringRes(141)))
		chkFooter.Font = VB6.FontChangeSize(chkFooter.Font, CDec(m_strStringRes(141)))
		For I = 0 To 3
			chkHeader.Item(I).Font = VB6.FontChangeSize(chkHeader.Item(I).Font, CDec(m_strStringRes(141)))
		Next 
		Label2.Font = VB6.FontChangeSize(Label2.Font, CDec(m_strStringRes(141)))
		Label3.Font = VB6.FontChangeSize(Label3.Font, CDec(m_strStringRes(141)))
		SSTab1.Font = VB6.FontChangeSize(SSTab1.Font, CDec(m_strStringRes(141)))
		txtTitle.Font = VB6.FontChangeSize(txtTitle.Font, CDec(m_strStringRes(141)))
	End Sub
	''' <summary>
	''' Stores the state of the box that changed in the field that Load reads it from.
	''' </summary>
	Private Sub chkHeader_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If nInitialed = False Then Exit Sub
		' The sender is mapped to its array index; for example, index 2 writes PrnDate. An index
		' without a case changes nothing.
		Select Case chkHeader.GetIndex(eventSender)
			Case 0
				m_FilePrintOption.ReplacerResultHeader.Title = chkHeader(0).CheckState
				txtTitle.Enabled = (chkHeader(0).CheckState <> System.Windows.Forms.CheckState.Unchecked)
			Case 1
				m_FilePrintOption.ReplacerResultHeader.Type = chkHeader(1).CheckState
			Case 2
				m_FilePrintOption.ReplacerResultHeader.PrnDate = chkHeader(2).CheckState
			Case 3
				m_FilePrintOption.ReplacerResultHeader.FileName = chkHeader(3).CheckState
		End Select
	End Sub

	Private Sub chkFooter_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If nInitialed = False Then Exit Sub
		' The single footer box controls only the Page field.
		m_FilePrintOption.ReplacerResultHeader.Page = chkFooter.CheckState
	End Sub
End Class
