' Lets the user set print options (whether a cover page is used, which of three cover layouts, and
' the color type) and saves them to a file in the temp folder. Load copies the shared
' m_FilePrintOption into the controls, applies the font and captions from m_strStringRes, then
' fills and selects the function combo. The change handlers write each choice straight back into
' m_FilePrintOption, and OK stamps the date and time and saves it to PrintOption.ToT. The form is
' reached through DefInstance, which keeps one shared instance of the class.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class PrintSetting
	Inherits System.Windows.Forms.Form
	
#Region "アップグレード ウィザードのサポート コード"
	''' <summary>
	''' Shared default instance returned by DefInstance; the constructor fills it in while
	''' DefInstance is creating it or when this form is the start-up form.
	''' </summary>
	Private Shared m_vb6FormDefInstance As PrintSetting
	''' <summary>
	''' True only while the DefInstance getter runs New, so the constructor stores that new object
	''' as the default instance.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Assembly.EntryPoint can be Nothing, for example in a library, so the Try
				' swallows the resulting error and no default instance is recorded.
				Try 
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	
	Public Shared Property DefInstance() As PrintSetting
		Get
			' A closed (disposed) form is replaced on the next access, so callers always get a
			' usable instance.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New PrintSetting()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	
    Private Sub chkCover_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCover.CheckStateChanged

		' Unchecked (0) gives False; Checked (1) and Indeterminate (2) both convert to True under
		' Option Strict Off, enabling the cover controls.
		DspCover(chkCover.CheckState)
		If chkCover.CheckState Then
			m_FilePrintOption.Cover = 1
			' SelectCover is 1-based with 0 meaning none; checking optDrow(0) raises
			' optDrow_CheckedChanged, which fills the grid from User(0).
			If m_FilePrintOption.SelectCover = 0 Then
				m_FilePrintOption.SelectCover = 1
				optDrow(0).Checked = True
			End If
		Else
			m_FilePrintOption.Cover = 0
			m_FilePrintOption.SelectCover = 0
			optDrow(0).Checked = False
			optDrow(1).Checked = False
			optDrow(2).Checked = False
			' Mode 0 blanks the four grid cells, so no earlier layout stays on screen.
			Call DrawSpread(0, 0)
		End If

	End Sub
	
	Private Sub cmbFunc_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbFunc.SelectedIndexChanged

        Dim nType As Short
		
		' Only the "100" version of this application switches panels. Indexes 0 to 3 show User,
		' UserCompare, ReplacerResult and Trace in that order; InfOscilloscope is always hidden.
		If m_application = conDriveWizardID And m_strVersion = "100" Then
			Select Case cmbFunc.SelectedIndex
				Case 0
					InfUser.Visible = True
					InfUserCompare.Visible = False
					InfOscilloscope.Visible = False
					InfReplacerResult.Visible = False
					InfTrace.Visible = False
				Case 1
					InfUser.Visible = False
					InfUserCompare.Visible = True
					InfOscilloscope.Visible = False
					InfReplacerResult.Visible = False
					InfTrace.Visible = False
				Case 2
					InfUser.Visible = False
					InfUserCompare.Visible = False
					InfOscilloscope.Visible = False
					InfReplacerResult.Visible = True
					InfTrace.Visible = False
				Case 3
					InfUser.Visible = False
					InfUserCompare.Visible = False
					InfOscilloscope.Visible = False
					InfReplacerResult.Visible = False
					InfTrace.Visible = True

			End Select
		Else
			nType = 1
			Call DspError(nType)
		End If
		
	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

		EndPG()
		
	End Sub
	
	Private Sub cmdEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEdit.Click

		' Language ID 17 opens EditCoverJP; any other ID opens EditCover.
		If m_nLangID = 17 Then
			EditCoverJP.DefInstance.ShowDialog()
		Else
			EditCover.DefInstance.ShowDialog()
		End If
		' Re-running the handler for the selected layout redraws the grid with data the dialog may
		' have edited; SelectCover - 1 maps the 1-based setting to the 0-based button array.
		If m_FilePrintOption.SelectCover Then
			Call optDrow_CheckedChanged(optDrow.Item(m_FilePrintOption.SelectCover - 1), New System.EventArgs())
		End If
		
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

		Dim strFileName As String
		
		' Stored as the date, a space, then the time, in the VB6 Format patterns shown.
		m_FilePrintOption.DateTime = VB6.Format(Today, "yyyy/mm/dd ") & VB6.Format(TimeOfDay, "hh:mm:ss")
		
		strFileName = m_strPathTMP & "PrintOption.ToT"
		Call SavePrintOption(strFileName)
        ' Started as the stand-alone "PrnSetting" module, the program ends after saving; otherwise
        ' only this form closes and the preview becomes the displayed form again.
        If (m_strExecModule = "PrnSetting") = True Then
            Call EndPG()
        Else
            Me.Close()
            m_objDispForm = m_PreviewInstance
        End If

	End Sub
	
	Private Sub PrintSetting_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim nType As Short
		
		If m_strPathHELP <> vbNullString Then
			HelpProv.HelpNamespace = m_strPathHELP
			HelpProv.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Index)
			HelpProv.SetShowHelp(Me, True)
		End If
		
		' Cleared while this form is open; cmdOK_Click sets it back to the preview instance.
		m_objDispForm = Nothing
		If m_FilePrintOption.Cover Then
			' Setting CheckState raises chkCover_CheckStateChanged, which enables the cover
			' controls.
			chkCover.CheckState = 1
			If m_FilePrintOption.SelectCover > 0 Then
				' Checking the button raises optDrow_CheckedChanged, which draws that layout's
				' user data into the grid.
				optDrow(m_FilePrintOption.SelectCover - 1).Checked = True
			End If
		Else
			chkCover.CheckState = 0
		End If
		' Fonts and captions come before InitialCombo, and the combo is filled before its
		' SelectedIndex is set below, because that raises cmbFunc_SelectedIndexChanged.
		Call SetFont()
		Call SetControlString()
		Call InitialCombo()
		If m_application = conDriveWizardID Then
			' Each module name picks its combo entry and locks the combo; only "PrnSetting" leaves
			' the function choice open to the user.
			Select Case m_strExecModule
				Case "User"
					cmbFunc.SelectedIndex = 0
					cmbFunc.Enabled = False
				Case "PrnSetting"
					cmbFunc.SelectedIndex = 0
				Case "UserCompare"
					cmbFunc.SelectedIndex = 1
					cmbFunc.Enabled = False
				Case "ReplacerResult"
					cmbFunc.SelectedIndex = 2
					cmbFunc.Enabled = False
				Case "Trace"
					cmbFunc.SelectedIndex = 3
					cmbFunc.Enabled = False
					
				Case Else
					nType = 1
					Call DspError(nType)
			End Select
		Else
			nType = 1
			Call DspError(nType)
		End If
		m_IdxTbl_Startflag = True
		m_IdxTbl_Endflag = True
		' ColorType is the index of the color button (0 or 1); checking it raises
		' optColor_CheckedChanged, which writes the same index back.
		optColor(m_FilePrintOption.ColorType).Checked = True
		
	End Sub
	
	''' <summary>
	''' Enables or disables every control that belongs to the cover page as a group.
	''' </summary>
	Private Sub DspCover(ByVal blFlg As Boolean)
				
		cmdEdit.Enabled = blFlg
		lblCover1.Enabled = blFlg
		Dim i As Object
		For i = 0 To 2
			optDrow(i).Enabled = blFlg
		Next 
		Grid.Enabled = blFlg
	End Sub
	
	''' <summary>
	''' Expects SelectCover to be 1 to 3 whenever Cover is 1.
	''' </summary>
	Private Sub SetData()
				
		If m_FilePrintOption.Cover = 1 Then
			optDrow(m_FilePrintOption.SelectCover - 1).Checked = True
		End If
	End Sub
	
	Private Sub optColor_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optColor.CheckedChanged
		
		' The event fires for the button being cleared as well as for the one being checked, so
		' only the checked one is recorded.
		If eventSender.Checked Then
			Dim index As Short = optColor.GetIndex(eventSender)
			m_FilePrintOption.ColorType = index
		End If
		
	End Sub
	
	Private Sub optDrow_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optDrow.CheckedChanged
		
		If eventSender.Checked Then
			Dim index As Short = optDrow.GetIndex(eventSender)
			Call DrawSpread(1, index)
			' Stored as index + 1 because 0 is reserved for no selection; the second button (index
			' 1) gives SelectCover 2.
			m_FilePrintOption.SelectCover = index + 1
		End If
		
	End Sub
	
	''' <summary>
	''' Column 1, rows 1 to 4, hold title, company, section and name; column 0 holds the labels from
	''' SetControlString. Any mode other than 0 copies User(Index).
	''' </summary>
	Private Sub DrawSpread(ByRef mode As Short, ByRef Index As Short)
		
		Dim usertmp As SEND_USER
		
		If mode = 0 Then
			usertmp.UserTitle = ""
			usertmp.UserCorp = ""
			usertmp.UserSect = ""
			usertmp.UserName = ""
		Else
			usertmp.UserTitle = m_FilePrintOption.User(Index).UserTitle
			usertmp.UserCorp = m_FilePrintOption.User(Index).UserCorp
			usertmp.UserSect = m_FilePrintOption.User(Index).UserSect
			usertmp.UserName = m_FilePrintOption.User(Index).UserName
		End If
		
		Grid.Col = 1
		Grid.Row = 1
		Grid.Text = usertmp.UserTitle
		Grid.Row = 2
		Grid.Text = usertmp.UserCorp
		Grid.Row = 3
		' Line breaks in the section become spaces so the text fits one grid cell.
		Grid.Text = ChgCRLFToSpace(usertmp.UserSect)
		Grid.Row = 4
		Grid.Text = usertmp.UserName
		
	End Sub
	
	Private Sub InitialCombo()
		
		Dim strList As Object
		Dim i As Short
		Dim nType As Short

		cmbFunc.Items.Clear()
		If m_application = conDriveWizardID And m_strVersion = "100" Then
			' Resource strings 16, 17, 143 and 144 fill combo indexes 0 to 3, in the order
			' cmbFunc_SelectedIndexChanged expects.
			strList = New Object() {m_strStringRes(16), m_strStringRes(17), m_strStringRes(143), m_strStringRes(144)}
		Else
			nType = 1
			Call DspError(nType)
		End If
		For i = 0 To UBound(strList)
            cmbFunc.Items.Insert(i, strList(i))
		Next 
		
	End Sub
	
	Private Sub SetControlString()
		
		DefInstance.Text = m_strStringRes(1)
		Frame1.Text = m_strStringRes(2)
		chkCover.Text = m_strStringRes(3)
		cmdEdit.Text = m_strStringRes(4)
		lblCover1.Text = m_strStringRes(5)
		optDrow(0).Text = m_strStringRes(6)
		optDrow(1).Text = m_strStringRes(7)
		optDrow(2).Text = m_strStringRes(8)
		' Row 0 and column 0 are header cells; the data cells are filled by DrawSpread.
		Grid.Row = 0
		Grid.Col = 0
		Grid.Text = m_strStringRes(9)
		Grid.Col = 1
		Grid.Text = m_strStringRes(10)
		Grid.Col = 0
		Grid.Row = 1
		Grid.Text = m_strStringRes(11)
		Grid.Row = 2
		Grid.Text = m_strStringRes(12)
		Grid.Row = 3
		Grid.Text = m_strStringRes(13)
		Grid.Row = 4
		Grid.Text = m_strStringRes(14)
		Frame2.Text = m_strStringRes(15)
		Frame3.Text = m_strStringRes(27)
		optColor(0).Text = m_strStringRes(28)
		optColor(1).Text = m_strStringRes(29)
		cmdOK.Text = m_strStringRes(30)
		cmdCancel.Text = m_strStringRes(31)
		
	End Sub
	
	Private Sub SetFont()
		
		Dim i As Short
		
		' Resource string 140 holds the font name and 141 the size, converted with CDec. Names are
		' applied to every control first, then sizes.
		Me.Font = VB6.FontChangeName(Me.Font, m_strStringRes(140))
		chkCover.Font = VB6.FontChangeName(chkCover.Font, m_strStringRes(140))
		cmbFunc.Font = VB6.FontChangeName(cmbFunc.Font, m_strStringRes(140))
		cmdCancel.Font = VB6.FontChangeName(cmdCancel.Font, m_strStringRes(140))
		cmdEdit.Font = VB6.FontChangeName(cmdEdit.Font, m_strStringRes(140))
		cmdOK.Font = VB6.FontChangeName(cmdOK.Font, m_strStringRes(140))
		Frame1.Font = VB6.FontChangeName(Frame1.Font, m_strStringRes(140))
		Frame2.Font = VB6.FontChangeName(Frame2.Font, m_strStringRes(140))
		Frame3.Font = VB6.FontChangeName(Frame3.Font, m_strStringRes(140))
		lblCover1.Font = VB6.FontChangeName(lblCover1.Font, m_strStringRes(140))
		
		For i = 0 To 1
			optColor(i).Font = VB6.FontChangeName(optColor(i).Font, m_strStringRes(140))
		Next 
		For i = 0 To 2
			optDrow(i).Font = VB6.FontChangeName(optDrow(i).Font, m_strStringRes(140))
		Next 
		
		Grid.FontName = m_strStringRes(140)
		
		Me.Font = VB6.FontChangeSize(Me.Font, CDec(m_strStringRes(141)))
		chkCover.Font = VB6.FontChangeSize(chkCover.Font, CDec(m_strStringRes(141)))
		cmbFunc.Font = VB6.FontChangeSize(cmbFunc.Font, CDec(m_strStringRes(141)))
		cmdCancel.Font = VB6.FontChangeSize(cmdCancel.Font, CDec(m_strStringRes(141)))
		cmdEdit.Font = VB6.FontChangeSize(cmdEdit.Font, CDec(m_strStringRes(141)))
		cmdOK.Font = VB6.FontChangeSize(cmdOK.Font, CDec(m_strStringRes(141)))
		Frame1.Font = VB6.FontChangeSize(Frame1.Font, CDec(m_strStringRes(141)))
		Frame2.Font = VB6.FontChangeSize(Frame2.Font, CDec(m_strStringRes(141)))
		Frame3.Font = VB6.FontChangeSize(Frame3.Font, CDec(m_strStringRes(141)))
		lblCover1.Font = VB6.FontChangeSize(lblCover1.Font, CDec(m_strStringRes(141)))
		
		For i = 0 To 1
			optColor(i).Font = VB6.FontChangeSize(optColor(i).Font, CDec(m_strStringRes(141)))
		Next 
		For i = 0 To 2
			optDrow(i).Font = VB6.FontChangeSize(optDrow(i).Font, CDec(m_strStringRes(141)))
		Next 
		Grid.FontSize = CDec(m_strStringRes(141))
		
	End Sub
End Class
