' This user control lets the user pick which header items and footer page item a user-compare
' printout includes, and keeps those choices in the shared m_FilePrintOption.UserCompareHeader.
' Load applies fonts and resource captions, copies the stored values into the check boxes and
' title text, and only then sets nInitialed. Every change handler returns early until that flag is
' set, so the load-time assignments cannot write back over the stored options.
Option Strict Off
Option Explicit On
Friend Class InfUserCompare
	Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' False while Load fills the controls, so change events raised by those assignments are
    ''' ignored.
    ''' </summary>
    Dim nInitialed As Boolean = False
    Private Sub txtTitle_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTitle.TextChanged
        If nInitialed = False Then Exit Sub
        With m_FilePrintOption
            ' The title is stored only when ChkChrCnt(40, txtTitle) returns true. Otherwise the
            ' stored title keeps its previous value.
            If ChkChrCnt(40, txtTitle) Then .UserCompareHeader.TitleName = txtTitle.Text
        End With
    End Sub
    Private Sub UserControl_Show(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetFont()
        Call SetControlString()
        With m_FilePrintOption
            chkHeader(0).CheckState = .UserCompareHeader.Title
            txtTitle.Text = .UserCompareHeader.TitleName
            ' Only state 1 (Checked) enables the title box here. The handler call at the end of
            ' Load re-evaluates this.
            If chkHeader(0).CheckState = 1 Then
                txtTitle.Enabled = True
            Else
                txtTitle.Enabled = False
            End If
            chkHeader(1).CheckState = .UserCompareHeader.Type
            chkHeader(2).CheckState = .UserCompareHeader.PrnDate
            chkHeader(3).CheckState = .UserCompareHeader.FileName
            chkFooter.CheckState = .UserCompareHeader.Page
        End With
        nInitialed = True
        ' Called directly after the flag is set so box 0 is processed once. It writes Title back
        ' and recomputes Enabled as "not Unchecked". For example, a stored Indeterminate (2) is
        ' disabled by the check above but enabled here.
        chkHeader_CheckStateChanged(chkHeader.Item(0), e)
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
        ' Font name comes from resource 140 and size from resource 141, applied to every control
        ' on the tab.
        Me.Font = VB6.FontChangeName(Me.Font, m_strStringRes(140))
        chkFooter.Font = VB6.FontChangeName(chkFooter.Font, m_strStringRes(140))
        Dim j As Short
        For j = 0 To 3
            chkHeader.Item(j).Font = VB6.FontChangeName(chkHeader.Item(j).Font, m_strStringRes(140))
        Next
        Label2.Font = VB6.FontChangeName(Label2.Font, m_strStringRes(140))
        Label3.Font = VB6.FontChangeName(Label3.Font, m_strStringRes(140))
        SSTab1.Font = VB6.FontChangeName(SSTab1.Font, m_strStringRes(140))
        txtTitle.Font = VB6.FontChangeName(txtTitle.Font, m_strStringRes(140))

        ' CDec throws if resource 141 is not numeric text, so Load would fail before any values
        ' are shown.
        Me.Font = VB6.FontChangeSize(Me.Font, CDec(m_strStringRes(141)))
        chkFooter.Font = VB6.FontChangeSize(chkFooter.Font, CDec(m_strStringRes(141)))
        For j = 0 To 3
            chkHeader.Item(j).Font = VB6.FontChangeSize(chkHeader.Item(j).Font, CDec(m_strStringRes(141)))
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
		' The sender's array index chooses the field to update. An index outside 0 to 3 matches no
		' case and nothing is stored.
		Select Case chkHeader.GetIndex(eventSender)
			Case 0
				m_FilePrintOption.UserCompareHeader.Title = chkHeader(0).CheckState
				txtTitle.Enabled = (chkHeader(0).CheckState <> System.Windows.Forms.CheckState.Unchecked)
			Case 1
				m_FilePrintOption.UserCompareHeader.Type = chkHeader(1).CheckState
			Case 2
				m_FilePrintOption.UserCompareHeader.PrnDate = chkHeader(2).CheckState
			Case 3
				m_FilePrintOption.UserCompareHeader.FileName = chkHeader(3).CheckState
		End Select
	End Sub

	''' <summary>
	''' The footer box has a single field, Page, so it needs no index lookup.
	''' </summary>
	Private Sub chkFooter_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If nInitialed = False Then Exit Sub
		m_FilePrintOption.UserCompareHeader.Page = chkFooter.CheckState
	End Sub
End Class
