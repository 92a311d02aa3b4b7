Option Strict Off
Option Explicit On

Imports DataDynamics.ActiveReports

''' <summary>
''' The report of the module's data. ReportStart reads the module's temp file, chooses the blocks
''' to print (m_strObjTbl) from the module and the options, and lays out their rows; FetchData
''' fills the detail with one row at a time. A cover page comes first when the cover is on. The
''' page header and footer follow m_BaseHeader.
''' </summary>
Public Class rptWellaVia
	Inherits DataDynamics.ActiveReports.ActiveReport3

#Region " Windows フォーム デザイナの生成したコード "

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	''' <summary>
	''' PageHeader and PageFooter are WithEvents so their Format handlers below can hide them page
	''' by page. Detail needs no handler of its own because FetchData fills it.
	''' </summary>
	Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
	Private Detail As DataDynamics.ActiveReports.Detail
	Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
	Private lblHdrTitle As DataDynamics.ActiveReports.Label
	Private lblHdrType As DataDynamics.ActiveReports.Label
	Private lblHdrDate As DataDynamics.ActiveReports.Label
	Private lblHdrFile As DataDynamics.ActiveReports.Label
	Private lblTitle As DataDynamics.ActiveReports.Label
	''' <summary>
	''' The six text boxes are reused as the cells of every row. ShowRow places and sizes them again
	''' for each row, so a row can hold at most six cells.
	''' </summary>
	Private txtCol0 As DataDynamics.ActiveReports.TextBox
	Private txtCol1 As DataDynamics.ActiveReports.TextBox
	Private txtCol2 As DataDynamics.ActiveReports.TextBox
	Private txtCol3 As DataDynamics.ActiveReports.TextBox
	Private txtCol4 As DataDynamics.ActiveReports.TextBox
	Private txtCol5 As DataDynamics.ActiveReports.TextBox
	Private picImage As DataDynamics.ActiveReports.Picture
	Private lblPage As DataDynamics.ActiveReports.Label

	Private Sub InitializeComponent()
		Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
		Me.Detail = New DataDynamics.ActiveReports.Detail
		Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
		Me.lblHdrTitle = New DataDynamics.ActiveReports.Label
		Me.lblHdrType = New DataDynamics.ActiveReports.Label
		Me.lblHdrDate = New DataDynamics.ActiveReports.Label
		Me.lblHdrFile = New DataDynamics.ActiveReports.Label
		Me.lblTitle = New DataDynamics.ActiveReports.Label
		Me.txtCol0 = New DataDynamics.ActiveReports.TextBox
		Me.txtCol1 = New DataDynamics.ActiveReports.TextBox
		Me.txtCol2 = New DataDynamics.ActiveReports.TextBox
		Me.txtCol3 = New DataDynamics.ActiveReports.TextBox
		Me.txtCol4 = New DataDynamics.ActiveReports.TextBox
		Me.txtCol5 = New DataDynamics.ActiveReports.TextBox
		Me.picImage = New DataDynamics.ActiveReports.Picture
		Me.lblPage = New DataDynamics.ActiveReports.Label
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PageHeader, DataDynamics.ActiveReports.Section).Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblHdrTitle, Me.lblHdrType, Me.lblHdrDate, Me.lblHdrFile})
		CType(Me.PageHeader, DataDynamics.ActiveReports.Section).Height = 0.85!
		CType(Me.PageHeader, DataDynamics.ActiveReports.Section).Name = "PageHeader"
		CType(Me.lblHdrTitle, DataDynamics.ActiveReports.ARControl).Left = 0.0!
		CType(Me.lblHdrTitle, DataDynamics.ActiveReports.ARControl).Top = 0.0!
		CType(Me.lblHdrTitle, DataDynamics.ActiveReports.ARControl).Width = 6.27!
		CType(Me.lblHdrTitle, DataDynamics.ActiveReports.ARControl).Height = 0.3!
		CType(Me.lblHdrTitle, DataDynamics.ActiveReports.ARControl).Name = "lblHdrTitle"
		Me.lblHdrTitle.Style = "text-align: center; font-weight: bold; font-size: 14pt; "
		CType(Me.lblHdrType, DataDynamics.ActiveReports.ARControl).Left = 0.0!
		CType(Me.lblHdrType, DataDynamics.ActiveReports.ARControl).Top = 0.35!
		CType(Me.lblHdrType, DataDynamics.ActiveReports.ARControl).Width = 3.1!
		CType(Me.lblHdrType, DataDynamics.ActiveReports.ARControl).Height = 0.2!
		CType(Me.lblHdrType, DataDynamics.ActiveReports.ARControl).Name = "lblHdrType"
		CType(Me.lblHdrDate, DataDynamics.ActiveReports.ARControl).Left = 3.17!
		CType(Me.lblHdrDate, DataDynamics.ActiveReports.ARControl).Top = 0.35!
		CType(Me.lblHdrDate, DataDynamics.ActiveReports.ARControl).Width = 3.1!
		CType(Me.lblHdrDate, DataDynamics.ActiveReports.ARControl).Height = 0.2!
		CType(Me.lblHdrDate, DataDynamics.ActiveReports.ARControl).Name = "lblHdrDate"
		Me.lblHdrDate.Style = "text-align: right; "
		CType(Me.lblHdrFile, DataDynamics.ActiveReports.ARControl).Left = 0.0!
		CType(Me.lblHdrFile, DataDynamics.ActiveReports.ARControl).Top = 0.57!
		CType(Me.lblHdrFile, DataDynamics.ActiveReports.ARControl).Width = 6.27!
		CType(Me.lblHdrFile, DataDynamics.ActiveReports.ARControl).Height = 0.2!
		CType(Me.lblHdrFile, DataDynamics.ActiveReports.ARControl).Name = "lblHdrFile"
		CType(Me.lblHdrFile, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.Detail, DataDynamics.ActiveReports.Section).Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblTitle, Me.txtCol0, Me.txtCol1, Me.txtCol2, Me.txtCol3, Me.txtCol4, Me.txtCol5, Me.picImage})
		CType(Me.Detail, DataDynamics.ActiveReports.Section).Height = conRowHeight
		CType(Me.Detail, DataDynamics.ActiveReports.Section).Name = "Detail"
		Me.Detail.ColumnSpacing = 0.0!
		CType(Me.lblTitle, DataDynamics.ActiveReports.ARControl).Name = "lblTitle"
		CType(Me.lblTitle, DataDynamics.ActiveReports.ARControl).Top = 0.08!
		CType(Me.lblTitle, DataDynamics.ActiveReports.ARControl).Width = 6.27!
		CType(Me.lblTitle, DataDynamics.ActiveReports.ARControl).Height = 0.25!
		Me.txtCol0.Name = "txtCol0"
		Me.txtCol1.Name = "txtCol1"
		Me.txtCol2.Name = "txtCol2"
		Me.txtCol3.Name = "txtCol3"
		Me.txtCol4.Name = "txtCol4"
		Me.txtCol5.Name = "txtCol5"
		CType(Me.picImage, DataDynamics.ActiveReports.ARControl).Name = "picImage"
		Me.picImage.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
		CType(Me.PageFooter, DataDynamics.ActiveReports.Section).Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblPage})
		CType(Me.PageFooter, DataDynamics.ActiveReports.Section).Height = 0.3!
		CType(Me.PageFooter, DataDynamics.ActiveReports.Section).Name = "PageFooter"
		CType(Me.lblPage, DataDynamics.ActiveReports.ARControl).Left = 0.0!
		CType(Me.lblPage, DataDynamics.ActiveReports.ARControl).Top = 0.05!
		CType(Me.lblPage, DataDynamics.ActiveReports.ARControl).Width = 6.27!
		CType(Me.lblPage, DataDynamics.ActiveReports.ARControl).Height = 0.2!
		CType(Me.lblPage, DataDynamics.ActiveReports.ARControl).Name = "lblPage"
		Me.lblPage.Style = "text-align: center; "
		Me.MasterReport = False
		Me.PageSettings.PaperHeight = 11.69!
		Me.PageSettings.PaperWidth = 8.27!
		Me.PrintWidth = 6.27!
		Me.ScriptLanguage = "VB.NET"
		Me.Sections.Add(Me.PageHeader)
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.PageFooter)
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
	End Sub

#End Region

	''' <summary>
	''' Heights are in inches: a text row is 0.22 per line, a title 0.4, a space row half a text
	''' row, and an image at most 4.5. conCommentChars is the wrap length passed to CutString.
	''' </summary>
	Private Const conRowHeight As Single = 0.22!
	Private Const conTitleHeight As Single = 0.4!
	Private Const conMaxImageHeight As Single = 4.5!
	Private Const conCommentChars As Short = 90

	''' <summary>
	''' The kind decides which controls ShowRow shows: the title label for Title, the picture for
	''' Image, the text boxes for Header, Data and Text, and nothing for Space.
	''' </summary>
	Private Enum RowKind
		Title
		Header
		Data
		Text
		Image
		Space
	End Enum

	''' <summary>One detail row: its cells and their widths in inches, or an image.</summary>
	Private Class RptRow
		Public Kind As RowKind
		''' <summary>
		''' These start empty, so Space and Image rows, which set no cells, have an upper bound of
		''' -1, and ShowRow hides all six boxes for them.
		''' </summary>
		Public Cells() As String = New String() {}
		Public Widths() As Single = New Single() {}
		Public Image As System.Drawing.Image
		''' <summary>
		''' This is set only on the cover's last row, where ShowRow turns it into a page break after
		''' the detail.
		''' </summary>
		Public NewPage As Boolean
	End Class

	''' <summary>
	''' m_Rows is the whole body, built in ReportStart. m_nRow is the index of the next row
	''' FetchData hands out.
	''' </summary>
	Private m_Rows As New System.Collections.Generic.List(Of RptRow)
	Private m_nRow As Integer
	Private m_bCoverPage As Boolean
	''' <summary>
	''' The date is taken once per run, so every page's header shows the same time.
	''' </summary>
	Private m_strPrintDate As String

	Private Sub ActiveReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
		' Both are reset so a second run of the report starts at row 0 and doesn't append to the
		' rows of the first run.
		m_nRow = 0
		m_Rows.Clear()
		m_strPrintDate = VB6.Format(Now, "yyyy/mm/dd hh:mm")
		Call SetFont()
		' The data must be read before SetBlocks, which tests counts such as SwitchNum and
		' OverlapMode, and before the blocks are laid out from it.
		Call ReadData()
		Call SetBlocks()
		' The cover needs both the Cover switch and a chosen recipient. SelectCover is 1-based, so
		' 0 means no recipient and AddCover is skipped.
		m_bCoverPage = (m_FilePrintOption.Cover <> 0 And m_FilePrintOption.SelectCover > 0)
		If m_bCoverPage Then Call AddCover()
		' Blocks are laid out in the order SetBlocks chose, and each one ends in a space row.
		For i As Short = 0 To m_nRptCnt - 1
			Call AddBlock(m_strObjTbl(i))
		Next
		' The header label texts are set once and are the same on every page; only the section's
		' visibility changes per page.
		Call SetFormString()
	End Sub

	Private Sub ActiveReport_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport3.FetchEventArgs) Handles MyBase.FetchData
		' With no rows, the first call already ends the data, so the report has no detail.
		If m_nRow >= m_Rows.Count Then
			eArgs.EOF = True
			Exit Sub
		End If
		' Each call formats the detail for one row before the engine prints it, so the control
		' layout is set per row.
		Call ShowRow(m_Rows(m_nRow))
		m_nRow = m_nRow + 1
		eArgs.EOF = False
	End Sub

	''' <summary>
	''' The header and footer of each page, after the body is laid out: none on the cover page.
	''' </summary>
	Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
		' The cover is page 1 only when it is on; every other page gets the header.
		PageHeader.Visible = Not (m_bCoverPage And Me.PageNumber = 1)
	End Sub

	Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
		' The footer is hidden when m_BaseHeader.Page is 0, and on the cover page.
		PageFooter.Visible = m_BaseHeader.Page <> 0 And Not (m_bCoverPage And Me.PageNumber = 1)
		lblPage.Text = m_strStringRes(100) & " " & Me.PageNumber & " " & m_strStringRes(101) & " " & Me.Document.Pages.Count
	End Sub

	''' <summary>
	''' Reads the module's temp file with its reader; a file that can't be read, or that its reader
	''' rejects, ends the program with that file's message.
	''' </summary>
	Friend Sub ReadData()
		' Any other module value reads nothing, and SetBlocks then chooses no blocks, so the
		' report is empty.
		Select Case m_strExecModule
			Case "User"
				m_nTotal = ReadFile(m_strPathTMP & conFileUser)
				' A negative count from ReadFile, or a zero from the table setter, calls DspError
				' with the module's own number. OrElse skips the setter when the read has already
				' failed.
				If m_nTotal < 0 OrElse SetDataTbl_User() = 0 Then Call DspError(2)
			Case "Trace"
				m_nTotal = ReadFile(m_strPathTMP & conFileTrace)
				If m_nTotal < 0 OrElse SetDataTbl_Trace() = 0 Then Call DspError(3)
			Case "UserCompare"
				m_nTotal = ReadFile(m_strPathTMP & conFileUserCompare)
				If m_nTotal < 0 OrElse SetDataTbl_UserCompare() = 0 Then Call DspError(4)
			Case "ReplacerResult"
				m_nTotal = ReadFile(m_strPathTMP & conFileReplacerResult)
				If m_nTotal < 0 OrElse SetDataTbl_ReplacerResult() = 0 Then Call DspError(5)
		End Select
	End Sub

	''' <summary>
	''' Chooses the blocks to print, by module and options, into m_strObjTbl (m_nRptCnt of them).
	''' </summary>
	Friend Sub SetBlocks()
		' The order of the Add calls is the print order.
		Dim blocks As New System.Collections.Generic.List(Of String)
		With m_FilePrintOption
			Select Case m_strExecModule
				Case "User"
					blocks.Add(conRptUserPrm)
					' The switch table is added only when there are switches, so a table with a
					' header and no rows is never printed.
					If .UserOption.Switch <> 0 And m_FileUserPrm.SwitchNum > 0 Then blocks.Add(conRptUserSwitch)
					If .UserOption.Comment <> 0 Then blocks.Add(conRptUserComment)
				Case "Trace"
					blocks.Add(conRptTraceGraph)
					blocks.Add(conRptTraceObject)
					If .TraceOption.OverlapData <> 0 And m_FileTrace.OverlapMode <> 0 Then blocks.Add(conRptTraceObjectOverlap)
					If .TraceOption.Trigger <> 0 Then blocks.Add(conRptTraceTrigger)
					If .TraceOption.DataDate <> 0 Then blocks.Add(conRptDataDate)
					' In a trace, the switch table also depends on the parameter list being
					' chosen, so it never prints without it.
					If .TraceOption.UserPrm <> 0 Then
						blocks.Add(conRptUserPrm)
						If .TraceOption.Switch <> 0 And m_FileUserPrm.SwitchNum > 0 Then blocks.Add(conRptUserSwitch)
					End If
					If .TraceOption.Comment <> 0 Then blocks.Add(conRptUserComment)
				Case "UserCompare"
					blocks.Add(conRptUserCompare)
				Case "ReplacerResult"
					blocks.Add(conRptReplacerResult)
			End Select
		End With
		Call SetDataCnt(0)
		Call SetDataCnt(blocks.Count)
		For i As Short = 0 To blocks.Count - 1
			Call SetObjTbl(i, blocks(i))
		Next
	End Sub

	''' <summary>
	''' The parameter list's columns: No, then Name, the setting value, Unit and Default as the
	''' module's options say (UserOption, or TraceOption for a trace).
	''' </summary>
	Friend Function PrmColumns() As Short()
		' A trace reads TraceOption and every other module reads UserOption, so a User report and
		' a Trace report can show different columns.
		Dim bName, bUnit, bDefault As Boolean
		If m_strExecModule = "Trace" Then
			bName = m_FilePrintOption.TraceOption.Name <> 0
			bUnit = m_FilePrintOption.TraceOption.Unit <> 0
			bDefault = m_FilePrintOption.TraceOption.Default <> 0
		Else
			bName = m_FilePrintOption.UserOption.Name <> 0
			bUnit = m_FilePrintOption.UserOption.Unit <> 0
			bDefault = m_FilePrintOption.UserOption.Default <> 0
		End If
		' No and the setting value are always present. This order is the order of both the header
		' and every data cell, since AddBlock fills cells by walking this same array; with only
		' Unit on, the columns are No, setting value, Unit.
		Dim cols As New System.Collections.Generic.List(Of Short)
		cols.Add(IDS_PRNEXE_FRM_PRMLIST_NO)
		If bName Then cols.Add(IDS_PRNEXE_FRM_PRMLIST_NAME)
		cols.Add(IDS_PRNEXE_FRM_PRMLIST_SETTINGVALUE)
		If bUnit Then cols.Add(IDS_PRNEXE_FRM_PRMLIST_UNIT)
		If bDefault Then cols.Add(IDS_PRNEXE_FRM_PRMLIST_DEFAULT)
		Return cols.ToArray()
	End Function

	''' <summary>
	''' Lays out one block as rows in m_Rows: a title, a header row, data rows and a trailing space
	''' row. Every fixed width set below sums to the 6.27-inch print width.
	''' </summary>
	Private Sub AddBlock(ByVal strBlock As String)
		Select Case strBlock
			Case conRptUserPrm
				Dim cols() As Short = PrmColumns()
				' Widths come from the same column list as the header and the cells, so the three
				' stay aligned.
				Dim widths() As Single = ColWidths(cols)
				AddTitle(m_strStringRes(IDS_PRNEXE_FRM_PRMLIST_TITLE))
				AddRow(RowKind.Header, widths, Strings(cols))
				For i As Short = 0 To m_FileUserPrm.UserNum - 1
					With m_FileUserPrm.UserPrm(i)
						Dim cells As New System.Collections.Generic.List(Of String)
						' Cells follow cols rather than a fixed order, so a column that is
						' switched off leaves no gap.
						For Each c As Short In cols
							Select Case c
								Case IDS_PRNEXE_FRM_PRMLIST_NO : cells.Add(.UserName.No)
								Case IDS_PRNEXE_FRM_PRMLIST_NAME : cells.Add(.UserName.Name)
								Case IDS_PRNEXE_FRM_PRMLIST_SETTINGVALUE : cells.Add(.UserValue.Value)
								Case IDS_PRNEXE_FRM_PRMLIST_UNIT : cells.Add(.UserValue.Unit)
								Case IDS_PRNEXE_FRM_PRMLIST_DEFAULT : cells.Add(.UserValue.Default)
							End Select
						Next
						AddRow(RowKind.Data, widths, cells.ToArray())
					End With
				Next
			Case conRptUserSwitch
				' Each switch prints as its own row followed by four rows for its values, with the
				' value names indented by two spaces, so n switches give 5n data rows.
				Dim widths() As Single = {0.8!, 3.47!, 1.0!, 1.0!}
				AddTitle(m_strStringRes(IDS_PRNEXE_SET_FUNC_TAB_PARAM_PI_SWINFO_CHK))
				AddRow(RowKind.Header, widths, Strings(New Short() {IDS_PRNEXE_FRM_PRMLIST_NO, IDS_PRNEXE_FRM_PRMLIST_NAME, IDS_PRNEXE_FRM_PRMLIST_SETTINGVALUE, IDS_PRNEXE_FRM_PRMLIST_DEFAULT}))
				For i As Short = 0 To m_FileUserPrm.SwitchNum - 1
					With m_FileUserPrm.SwitchPrm(i)
						AddRow(RowKind.Data, widths, New String() {.SwitchName.No, .SwitchName.Name, .SwitchName.Value, .SwitchName.Default})
						For Each sw As SWITCH_VALUE In New SWITCH_VALUE() {.Switch0Value, .Switch1Value, .Switch2Value, .Switch3Value}
							AddRow(RowKind.Data, widths, New String() {sw.pos, "  " & sw.Name, sw.Value, sw.Default})
						Next
					End With
				Next
			Case conRptUserComment
				AddTitle(m_strStringRes(IDS_PRNEXE_FRM_COMMENT_TITLE))
				AddLines(m_FileUserPrm.Comment)
			Case conRptTraceGraph
				AddTitle(m_strStringRes(IDS_PRNEXE_PREVIEW_TRACE_GRAPH_LABEL))
				With m_FileTrace
					' ColorType 1 picks the images whose names end in C; any other value picks the
					' plain ones. AddImage skips any of the three whose name is empty or which
					' can't be loaded.
					If m_FilePrintOption.ColorType = 1 Then
						AddImage(.TraceGraphC) : AddImage(.TraceNoteC) : AddImage(.TraceIONoteC)
					Else
						AddImage(.TraceGraph) : AddImage(.TraceNote) : AddImage(.TraceIONote)
					End If
				End With
			Case conRptTraceObject
				Dim widths() As Single = {2.27!, 1.33!, 1.33!, 1.34!}
				AddTitle(m_strStringRes(IDS_PRNEXE_PREVIEW_TRACE_CURSOR_LABEL))
				AddRow(RowKind.Header, widths, Strings(New Short() {IDS_PRNEXE_PREVIEW_TRACE_CURSOR_NAME, IDS_PRNEXE_PREVIEW_TRACE_CURSOR_A, IDS_PRNEXE_PREVIEW_TRACE_CURSOR_B, IDS_PRNEXE_PREVIEW_TRACE_CURSOR_B_A}))
				' At most three cursors exist, so CursolSelect is capped at 3; a value of zero or
				' less prints only the header.
				Dim cursors() As CURSOL = {m_FileTrace.CursolInfo1, m_FileTrace.CursolInfo2, m_FileTrace.CursolInfo3}
				For i As Short = 0 To System.Math.Min(m_FileTrace.CursolSelect, 3) - 1
					AddRow(RowKind.Data, widths, New String() {cursors(i).Name, cursors(i).CurA, cursors(i).CurB, cursors(i).B_A})
				Next
				' A new array is assigned rather than the old one changed, because the rows
				' already added keep a reference to the old array.
				widths = New Single() {3.27!, 1.0!, 2.0!}
				AddTitle(m_strStringRes(IDS_PRNEXE_PREVIEW_TRACE_OBJECT_LABEL))
				AddRow(RowKind.Header, widths, Strings(New Short() {IDS_PRNEXE_PREVIEW_TRACE_OBJECT_NAME, IDS_PRNEXE_PREVIEW_TRACE_OBJECT_UNIT, IDS_PRNEXE_PREVIEW_TRACE_OBJECT_VALUE}))
				With m_FileTrace
					For Each obj As NAME_VAL_UNIT In New NAME_VAL_UNIT() {.DataTrace1, .DataTrace2, .DataTrace3, .IOTrace1, .IOTrace2, .IOTrace3}
						' Objects with an empty name are skipped, so unused trace slots leave no
						' row.
						If obj.Name <> "" Then AddRow(RowKind.Data, widths, New String() {obj.Name, obj.Unit, obj.Value})
					Next
					If .OptionInfo.lSelect <> 0 Then
						' This title comes from the file's own text, not from a string resource.
						AddTitle(.OptionInfo.strName)
						AddRow(RowKind.Data, New Single() {3.27!, 3.0!}, New String() {.OptionInfo.strOpTitle, .OptionInfo.strVal})
					End If
				End With
			Case conRptTraceObjectOverlap
				Dim widths() As Single = {3.27!, 3.0!}
				AddTitle(m_strStringRes(IDS_PRNEXE_PREVIEW_TRACE_OVERLAP_LABEL))
				AddRow(RowKind.Header, widths, Strings(New Short() {IDS_PRNEXE_PREVIEW_TRACE_OVERLAP_NAME, IDS_PRNEXE_PREVIEW_TRACE_OVERLAP_RESULT}))
				' Both counts print as plain numbers through CStr.
				AddRow(RowKind.Data, widths, New String() {m_strStringRes(IDS_PRNEXE_PREVIEW_TRACE_OVERLAP_DATA), CStr(m_FileTrace.OverlapNum)})
				AddRow(RowKind.Data, widths, New String() {m_strStringRes(IDS_PRNEXE_PREVIEW_TRACE_OVERLAP_TARGET), CStr(m_FileTrace.OverlapMode)})
			Case conRptTraceTrigger
				Dim widths() As Single = {3.27!, 3.0!}
				AddTitle(m_strStringRes(IDS_PRNEXE_PREVIEW_TRACE_TRIG_LABEL))
				AddRow(RowKind.Header, widths, Strings(New Short() {IDS_PRNEXE_PREVIEW_TRACE_TRIG_NAME, IDS_PRNEXE_PREVIEW_TRACE_TRIG_VALUE}))
				With m_FileTrace
					For Each trig As NAME_VAL In New NAME_VAL() {.TriggerCond, .TriggerType, .TriggerLevel, .EdgeType, .TriggerType2, .TriggerLevel2, .EdgeType2, .PreTrigger, .SamplingCycle}
						' As with the objects, trigger entries with no name are skipped.
						If trig.Name <> "" Then AddRow(RowKind.Data, widths, New String() {trig.Name, trig.Value})
					Next
				End With
			Case conRptDataDate
				AddTitle(m_strStringRes(IDS_PRNEXE_FRM_DATE_LABEL))
				AddRow(RowKind.Text, New Single() {6.27!}, New String() {m_strGetDataDate})
			Case conRptUserCompare
				Dim widths() As Single = {0.6!, 2.07!, 1.0!, 0.6!, 1.4!, 0.6!}
				AddTitle(m_strStringRes(IDS_PRNEXE_FRM_COMPARE_TITLE))
				With m_FileUserCompare.Header
					' These header texts come from the file, not from string resources.
					AddRow(RowKind.Header, widths, New String() {.Number, .Name, .Value, .Unit, .DriveValue, .DriveUnit})
				End With
				For i As Short = 0 To m_FileUserCompare.CompareNum - 1
					With m_FileUserCompare.ComparePrm(i)
						AddRow(RowKind.Data, widths, New String() {.UserName.No, .UserName.Name, .CompareValue.Value, .CompareValue.Unit, .CompareValue.DriveValue, .CompareValue.DriveUnit})
					End With
				Next
			Case conRptReplacerResult
				Dim widths() As Single = {1.2!, 1.935!, 1.2!, 1.935!}
				AddTitle(m_strStringRes(IDS_PRNEXE_FRM_REPLACE_DRIVE_LABEL))
				' The second and fourth header cells are blank, so each label heads a pair of type
				' and value columns.
				AddRow(RowKind.Header, widths, New String() {m_strStringRes(IDS_PRNEXE_FRM_REPLACE_DRIVE_BASE_INV), "", m_strStringRes(IDS_PRNEXE_FRM_REPLACE_DRIVE_TRGT_INV), ""})
				With m_FileReplacerResult.HEADER_DRIVEINFO
					Dim bases() As String = {.strBase1, .strBase2, .strBase3, .strBase4, .strBase5}
					Dim targets() As String = {.strTarget1, .strTarget2, .strTarget3, .strTarget4, .strTarget5}
					For i As Short = 0 To 4
						' The type labels are read from consecutive resource ids after each base:
						' row i uses base + i, for i from 0 to 4.
						AddRow(RowKind.Data, widths, New String() {m_strStringRes(IDS_PRNEXE_FRM_REPLACE_DRIVE_BASE_TYPE + i), bases(i), m_strStringRes(IDS_PRNEXE_FRM_REPLACE_DRIVE_TRGT_TYPE + i), targets(i)})
					Next
				End With
				widths = New Single() {1.07!, 0.8!, 1.4!, 0.8!, 1.4!, 0.8!}
				AddTitle(m_strStringRes(IDS_PRNEXE_FRM_REPLACE_RESULT_LABEL))
				AddRow(RowKind.Header, widths, Strings(New Short() {IDS_PRNEXE_FRM_REPLACE_RESULT_TITLE, IDS_PRNEXE_FRM_REPLACE_RESULT_BASE_NO, IDS_PRNEXE_FRM_REPLACE_RESULT_BASE_VAL, IDS_PRNEXE_FRM_REPLACE_RESULT_TRGT_NO, IDS_PRNEXE_FRM_REPLACE_RESULT_TRGT_VAL, IDS_PRNEXE_FRM_REPLACE_RESULT_OTHER}))
				For i As Short = 0 To m_FileReplacerResult.ReplacerResultNum - 1
					With m_FileReplacerResult.ReplacerResultData(i).Data
						AddRow(RowKind.Data, widths, New String() {.strResult, .strBaseNo, .strBaseValue, .strTargetNo, .strTargetValue, .strOther})
					End With
				Next
		End Select
		' Every block, even one with no data rows, ends with a half-height space row.
		AddRow(RowKind.Space, New Single() {}, New String() {})
	End Sub

	''' <summary>
	''' The cover page: the recipient chosen in PrintSetting, the sender with the logo, the subject
	''' and the greeting; the body starts on the next page.
	''' </summary>
	Private Sub AddCover()
		Dim widths() As Single = {1.6!, 4.67!}
		With m_FilePrintOption
			' SelectCover is 1-based and is above 0 whenever this runs, so subtracting 1 indexes
			' User from 0.
			Dim user As SEND_USER = .User(.SelectCover - 1)
			' JoinLines drops empty parts, so a recipient with no section prints two lines with no
			' blank one between them. ShowRow then sizes the row by its line count.
			AddRow(RowKind.Data, widths, New String() {m_strStringRes(IDS_PRNEXE_FRM_COVER_SENDTO_CONAME), JoinLines(user.UserCorp, user.UserSect, Trim(user.UserName & " " & user.UserTitle))})
			AddRow(RowKind.Data, widths, New String() {m_strStringRes(IDS_PRNEXE_FRM_COVER_SENDTO_ADDR), JoinLines(user.UserAdr)})
			AddRow(RowKind.Space, New Single() {}, New String() {})
			Dim logo As System.Drawing.Image = EditCover.LoadLogo(.DrowLogo)
			' The logo becomes a full-width image row, added only when LoadLogo returns an image.
			If Not logo Is Nothing Then m_Rows.Add(New RptRow With {.Kind = RowKind.Image, .Image = logo})
			AddRow(RowKind.Data, widths, New String() {m_strStringRes(IDS_PRNEXE_FRM_COVER_FROM_CONAME), JoinLines(.DrowCorp, .DrowSect, .DrowName)})
			AddRow(RowKind.Data, widths, New String() {m_strStringRes(IDS_PRNEXE_FRM_COVER_FROM_ADDR), JoinLines(.DrowZip, .DrowAdr)})
			AddRow(RowKind.Data, widths, New String() {m_strStringRes(IDS_PRNEXE_FRM_COVER_FROM_TEL), .DrowTEL})
			AddRow(RowKind.Data, widths, New String() {m_strStringRes(IDS_PRNEXE_FRM_COVER_FROM_FAX), .DrowFAX})
			AddRow(RowKind.Data, widths, New String() {m_strStringRes(IDS_PRNEXE_FRM_COVER_FROM_EMAIL), .DrowEmail})
			AddRow(RowKind.Space, New Single() {}, New String() {})
			AddRow(RowKind.Data, widths, New String() {m_strStringRes(IDS_PRNEXE_FRM_COVER_SUBJECT), m_BaseHeader.TitleName})
			AddRow(RowKind.Space, New Single() {}, New String() {})
			AddRow(RowKind.Text, New Single() {6.27!}, New String() {m_strStringRes(IDS_PRNEXE_FRM_COVER_DEAR) & " " & Trim(user.UserName & " " & user.UserTitle)})
			AddLines(.Greeting)
			AddRow(RowKind.Space, New Single() {}, New String() {})
			AddRow(RowKind.Text, New Single() {6.27!}, New String() {m_strStringRes(IDS_PRNEXE_FRM_COVER_FOOTER_SINCERELY)})
			AddRow(RowKind.Text, New Single() {6.27!}, New String() {.DrowName})
			AddRow(RowKind.Text, New Single() {6.27!}, New String() {m_strStringRes(IDS_PRNEXE_FRM_COVER_FOOTER_FAX) & " " & .DrowFAX & "    " & m_strStringRes(IDS_PRNEXE_FRM_COVER_FOOTER_EMAIL) & " " & .DrowEmail})
		End With
		' The break after the cover's last row starts the body on page 2, which is why the header
		' and footer handlers test for page 1.
		m_Rows(m_Rows.Count - 1).NewPage = True
	End Sub

	''' <summary>
	''' Joins the non-empty parts with CRLF: ("A", "", "B") gives A, CRLF, B, and all-empty parts
	''' give an empty string.
	''' </summary>
	Private Shared Function JoinLines(ByVal ParamArray parts() As String) As String
		Dim lines As New System.Collections.Generic.List(Of String)
		For Each part As String In parts
			If part <> "" Then lines.Add(part)
		Next
		Return String.Join(vbCrLf, lines.ToArray())
	End Function

	''' <summary>
	''' Maps string ids to their texts one for one, in the same order, for header rows.
	''' </summary>
	Private Function Strings(ByVal ids() As Short) As String()
		Dim result(UBound(ids)) As String
		For i As Integer = 0 To UBound(ids)
			result(i) = m_strStringRes(ids(i))
		Next
		Return result
	End Function

	''' <summary>The widths of the parameter list's columns, filling the print width.</summary>
	Private Function ColWidths(ByVal cols() As Short) As Single()
		' Base widths are 0.7 for No, 2.6 for Name, 0.8 for Unit and 1.2 for any other column;
		' each is then scaled by PrintWidth / total. With all five columns the total is 6.5, so No
		' becomes 0.7 × 6.27 / 6.5 ≈ 0.675. With only No and the setting value the total is 1.9,
		' so No ≈ 2.31 and the value ≈ 3.96.
		Dim result(UBound(cols)) As Single
		Dim total As Single = 0
		For i As Integer = 0 To UBound(cols)
			Select Case cols(i)
				Case IDS_PRNEXE_FRM_PRMLIST_NO : result(i) = 0.7!
				Case IDS_PRNEXE_FRM_PRMLIST_NAME : result(i) = 2.6!
				Case IDS_PRNEXE_FRM_PRMLIST_UNIT : result(i) = 0.8!
				Case Else : result(i) = 1.2!
			End Select
			total = total + result(i)
		Next
		For i As Integer = 0 To UBound(cols)
			result(i) = result(i) * Me.PrintWidth / total
		Next
		Return result
	End Function

	Private Sub AddTitle(ByVal strTitle As String)
		' A title keeps its text in Cells(0), which ShowRow puts into lblTitle while the text
		' boxes stay hidden.
		m_Rows.Add(New RptRow With {.Kind = RowKind.Title, .Cells = New String() {strTitle}, .Widths = New Single() {6.27!}})
	End Sub

	Private Sub AddRow(ByVal kind As RowKind, ByVal widths() As Single, ByVal cells() As String)
		m_Rows.Add(New RptRow With {.Kind = kind, .Cells = cells, .Widths = widths})
	End Sub

	''' <summary>A text of several lines, a row a line, long lines wrapped.</summary>
	Private Sub AddLines(ByVal strText As String)
		Dim strRest As String = strText
		' The outer loop stops only once GetNextLine has left strRest empty, so an empty text adds
		' no rows.
		While strRest <> vbNullString
			Dim strLine As String = GetNextLine(strRest)
			' The inner loop runs at least once, so an empty line still gives one blank row. Mid
			' from Len(strPart) + 1 drops the part just added: if CutString gives 90 characters at
			' a time, a 200-character line becomes rows of 90, 90 and 20.
			Do
				Dim strPart As String = CutString(strLine, conCommentChars)
				AddRow(RowKind.Text, New Single() {6.27!}, New String() {strPart})
				strLine = Mid(strLine, Len(strPart) + 1)
			Loop While strLine <> ""
		End While
	End Sub

	''' <summary>An image file of the temp folder, or of its own path, when it can be read.</summary>
	Private Sub AddImage(ByVal strFile As String)
		If strFile = "" Then Exit Sub
		Dim strPath As String = strFile
		' A relative name is appended to the temp path exactly as it is, with no separator added.
		If Not System.IO.Path.IsPathRooted(strPath) Then strPath = m_strPathTMP & strFile
		Dim img As System.Drawing.Image = EditCover.LoadLogo(strPath)
		' An image that LoadLogo can't return is skipped, and no row is added for it.
		If Not img Is Nothing Then m_Rows.Add(New RptRow With {.Kind = RowKind.Image, .Image = img})
	End Sub

	''' <summary>Fills the detail with one row.</summary>
	Private Sub ShowRow(ByVal row As RptRow)
		Dim cols() As DataDynamics.ActiveReports.TextBox = {txtCol0, txtCol1, txtCol2, txtCol3, txtCol4, txtCol5}
		Dim height As Single = conRowHeight
		' The same controls serve every row, so visibility, style, borders and the page break are
		' set on every call. Otherwise a header's shading or the cover's break would carry over to
		' the next row.
		lblTitle.Visible = (row.Kind = RowKind.Title)
		picImage.Visible = (row.Kind = RowKind.Image)
		Detail.NewPage = If(row.NewPage, DataDynamics.ActiveReports.NewPage.After, DataDynamics.ActiveReports.NewPage.None)
		Dim x As Single = 0
		Dim nLines As Integer = 1
		For i As Integer = 0 To 5
			Dim box As DataDynamics.ActiveReports.TextBox = cols(i)
			' A box shows only for a text kind and only when the row has a cell at that index.
			' Widths must have at least as many entries as Cells.
			box.Visible = (row.Kind = RowKind.Header Or row.Kind = RowKind.Data Or row.Kind = RowKind.Text) And i <= UBound(row.Cells)
			If Not box.Visible Then Continue For
			box.Text = row.Cells(i)
			' Cells are placed left to right, each at the sum of the widths before it.
			box.Left = x
			box.Width = row.Widths(i)
			box.MultiLine = True
			box.Style = If(row.Kind = RowKind.Header, "text-align: center; background-color: rgb(224,224,224); ", "")
			' Text rows are borderless; header and data rows get a full box border.
			Dim style As DataDynamics.ActiveReports.BorderLineStyle = If(row.Kind = RowKind.Text, DataDynamics.ActiveReports.BorderLineStyle.None, DataDynamics.ActiveReports.BorderLineStyle.Solid)
			box.Border.TopStyle = style
			box.Border.BottomStyle = style
			box.Border.LeftStyle = style
			box.Border.RightStyle = style
			' The row grows to fit its tallest cell. nLines is the largest GetCRLFCnt + 1 over the
			' shown cells, so a cell where GetCRLFCnt gives 2 makes the row 3 × 0.22 = 0.66 inch
			' high.
			nLines = System.Math.Max(nLines, GetCRLFCnt(If(row.Cells(i), "")) + 1)
			x = x + row.Widths(i)
		Next
		Select Case row.Kind
			Case RowKind.Title
				lblTitle.Text = row.Cells(0)
				height = conTitleHeight
			Case RowKind.Image
				Dim w As Single = Me.PrintWidth
				' The image fills the print width and keeps its aspect ratio up to 4.5 inches. An
				' 800 × 600 image gives 6.27 × 600 / 800 ≈ 4.70, which is capped to 4.5, making
				' the detail 4.55 inches high.
				Dim h As Single = System.Math.Min(conMaxImageHeight, w * row.Image.Height / row.Image.Width)
				picImage.Image = row.Image
				picImage.Left = 0 : picImage.Top = 0 : picImage.Width = w : picImage.Height = h
				height = h + 0.05!
			Case RowKind.Space
				height = conRowHeight / 2
			Case Else
				height = conRowHeight * nLines
		End Select
		' All six boxes take the row's height, hidden ones included, so the cells of a row share
		' one height and their borders line up.
		For Each box As DataDynamics.ActiveReports.TextBox In cols
			box.Top = 0
			box.Height = height
		Next
		Detail.Height = height
	End Sub

	Private Sub SetFormString()
		lblHdrTitle.Text = m_BaseHeader.TitleName
		' Each label's visibility follows its own switch in m_BaseHeader.
		lblHdrTitle.Visible = (m_BaseHeader.Title <> 0)
		lblHdrType.Text = m_FileHeader.MechaInfo
		lblHdrType.Visible = (m_BaseHeader.Type <> 0)
		lblHdrDate.Text = m_strStringRes(IDS_PRNEXE_FRM_HEADER_PRINTDATE) & " " & m_strPrintDate
		lblHdrDate.Visible = (m_BaseHeader.PrnDate <> 0)
		lblHdrFile.Text = m_strStringRes(IDS_PRNEXE_FRM_HEADER_FILENAME) & " " & m_FileHeader.File
		lblHdrFile.Visible = (m_BaseHeader.FileName <> 0)
	End Sub

	Private Sub SetFont()
		' The string at index 141 is converted to the font size and the one at 140 is the font
		' family for all labels and boxes; the two titles keep fixed sizes of 14 and 11.5 points.
		' CType throws if the text at 141 isn't numeric.
		Dim sSize As Single = CType(m_strStringRes(141), Single)
		lblHdrTitle.Font = New System.Drawing.Font(m_strStringRes(140), 14.0!, System.Drawing.FontStyle.Bold)
		lblTitle.Font = New System.Drawing.Font(m_strStringRes(140), 11.5!, System.Drawing.FontStyle.Bold)
		For Each lbl As DataDynamics.ActiveReports.Label In New DataDynamics.ActiveReports.Label() {lblHdrType, lblHdrDate, lblHdrFile, lblPage}
			lbl.Font = New System.Drawing.Font(m_strStringRes(140), sSize)
		Next
		For Each box As DataDynamics.ActiveReports.TextBox In New DataDynamics.ActiveReports.TextBox() {txtCol0, txtCol1, txtCol2, txtCol3, txtCol4, txtCol5}
			box.Font = New System.Drawing.Font(m_strStringRes(140), sSize)
		Next
	End Sub
End Class
