Option Strict Off
Option Explicit On

Imports DataDynamics.ActiveReports

''' <summary>
''' Prints the Name and Value of two items of the shared m_FileOscillo object as a bordered
''' two-column table. ReportStart resets the row counter, then sets fonts and header captions from
''' the shared m_strStringRes array. FetchData then supplies one detail row per call until it
''' signals the end. Sections print in this order: title, column headings (repeated on each page),
''' detail rows, then two footers.
''' </summary>
Public Class rptOscilloscopeInfo
	Inherits DataDynamics.ActiveReports.ActiveReport3

#Region " Windows フォーム デザイナの生成したコード "

	Public Sub New()
		MyBase.New()

		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()

	End Sub

	Private Detail As DataDynamics.ActiveReports.Detail
	Private ghTitle As DataDynamics.ActiveReports.GroupHeader
	Private GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
	Private ghGuide As DataDynamics.ActiveReports.GroupHeader
	Private GroupFooter2 As DataDynamics.ActiveReports.GroupFooter
	Private Image1 As DataDynamics.ActiveReports.Picture
	Private Label1 As DataDynamics.ActiveReports.Label
	Private txtTitleName As DataDynamics.ActiveReports.TextBox
	Private txtTitleValue As DataDynamics.ActiveReports.TextBox
	''' <summary>
	''' The detail cells use the same Left and Width as txtTitleName and txtTitleValue, so each
	''' value sits under its heading.
	''' </summary>
	Private txtValueName As DataDynamics.ActiveReports.TextBox
	Private txtValueVal As DataDynamics.ActiveReports.TextBox

	'Windows フォーム デザイナに必要です。
	Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptOscilloscopeInfo))
		Me.Detail = New DataDynamics.ActiveReports.Detail
		Me.txtValueName = New DataDynamics.ActiveReports.TextBox
		Me.txtValueVal = New DataDynamics.ActiveReports.TextBox
		Me.ghTitle = New DataDynamics.ActiveReports.GroupHeader
		Me.Image1 = New DataDynamics.ActiveReports.Picture
		Me.Label1 = New DataDynamics.ActiveReports.Label
		Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
		Me.ghGuide = New DataDynamics.ActiveReports.GroupHeader
		Me.txtTitleName = New DataDynamics.ActiveReports.TextBox
		Me.txtTitleValue = New DataDynamics.ActiveReports.TextBox
		Me.GroupFooter2 = New DataDynamics.ActiveReports.GroupFooter
		CType(Me.txtValueName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtValueVal, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtTitleName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtTitleValue, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Detail, DataDynamics.ActiveReports.Section).CanShrink = True
		Me.Detail.ColumnSpacing = 0.0!
		CType(Me.Detail, DataDynamics.ActiveReports.Section).Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtValueName, Me.txtValueVal})
		CType(Me.Detail, DataDynamics.ActiveReports.Section).Height = 0.2083333!
		Me.Detail.KeepTogether = True
		CType(Me.Detail, DataDynamics.ActiveReports.Section).Name = "Detail"
		CType(Me.txtValueName, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		CType(Me.txtValueName, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.txtValueName, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		CType(Me.txtValueName, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.txtValueName, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		CType(Me.txtValueName, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.txtValueName, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		CType(Me.txtValueName, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.txtValueName, DataDynamics.ActiveReports.ARControl).Height = 0.1965278!
		CType(Me.txtValueName, DataDynamics.ActiveReports.ARControl).Left = 0.09861111!
		Me.txtValueName.MultiLine = False
		CType(Me.txtValueName, DataDynamics.ActiveReports.ARControl).Name = "txtValueName"
		Me.txtValueName.Style = "ddo-char-set: 0; font-size: 8.5pt; font-family: 'Arial'; vertical-align: middle;" & " "
		Me.txtValueName.Text = Nothing
		CType(Me.txtValueName, DataDynamics.ActiveReports.ARControl).Top = 0.0!
		CType(Me.txtValueName, DataDynamics.ActiveReports.ARControl).Width = 2.559028!
		CType(Me.txtValueVal, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		CType(Me.txtValueVal, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.txtValueVal, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		CType(Me.txtValueVal, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.txtValueVal, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		CType(Me.txtValueVal, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.txtValueVal, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		CType(Me.txtValueVal, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.txtValueVal, DataDynamics.ActiveReports.ARControl).Height = 0.1965278!
		CType(Me.txtValueVal, DataDynamics.ActiveReports.ARControl).Left = 2.657639!
		Me.txtValueVal.MultiLine = False
		CType(Me.txtValueVal, DataDynamics.ActiveReports.ARControl).Name = "txtValueVal"
		Me.txtValueVal.Style = "ddo-char-set: 0; font-size: 8.5pt; font-family: 'Arial'; vertical-align: middle;" & " "
		Me.txtValueVal.Text = Nothing
		CType(Me.txtValueVal, DataDynamics.ActiveReports.ARControl).Top = 0.0!
		CType(Me.txtValueVal, DataDynamics.ActiveReports.ARControl).Width = 3.543056!
		CType(Me.ghTitle, DataDynamics.ActiveReports.Section).Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Image1, Me.Label1})
		Me.ghTitle.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
		CType(Me.ghTitle, DataDynamics.ActiveReports.Section).Height = 0.4791667!
		Me.ghTitle.KeepTogether = True
		CType(Me.ghTitle, DataDynamics.ActiveReports.Section).Name = "ghTitle"
		CType(Me.Image1, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
		CType(Me.Image1, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		CType(Me.Image1, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
		CType(Me.Image1, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		CType(Me.Image1, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
		CType(Me.Image1, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		CType(Me.Image1, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
		CType(Me.Image1, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		CType(Me.Image1, DataDynamics.ActiveReports.ARControl).Height = 0.2916667!
		Me.Image1.HyperLink = Nothing
		Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
		Me.Image1.ImageData = CType(resources.GetObject("Image1.ImageData"), System.IO.Stream)
		CType(Me.Image1, DataDynamics.ActiveReports.ARControl).Left = 0.0!
		Me.Image1.LineWeight = 1.0!
		CType(Me.Image1, DataDynamics.ActiveReports.ARControl).Name = "Image1"
		Me.Image1.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
		CType(Me.Image1, DataDynamics.ActiveReports.ARControl).Top = 0.1458333!
		CType(Me.Image1, DataDynamics.ActiveReports.ARControl).Width = 6.197917!
		CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
		CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
		CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
		CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
		CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Height = 0.1972222!
		Me.Label1.HyperLink = Nothing
		CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Left = 0.0!
		CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Name = "Label1"
		Me.Label1.Style = "ddo-char-set: 0; font-weight: bold; font-size: 11.5pt; font-family: 'Arial'; "
		Me.Label1.Text = ""
		CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Top = 0.1965278!
		CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Width = 2.066667!
		CType(Me.GroupFooter1, DataDynamics.ActiveReports.Section).Height = 0.0!
		Me.GroupFooter1.KeepTogether = True
		CType(Me.GroupFooter1, DataDynamics.ActiveReports.Section).Name = "GroupFooter1"
		CType(Me.ghGuide, DataDynamics.ActiveReports.Section).Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTitleName, Me.txtTitleValue})
		CType(Me.ghGuide, DataDynamics.ActiveReports.Section).Height = 0.2916667!
		Me.ghGuide.KeepTogether = True
		CType(Me.ghGuide, DataDynamics.ActiveReports.Section).Name = "ghGuide"
		Me.ghGuide.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
		CType(Me.txtTitleName, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		CType(Me.txtTitleName, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.txtTitleName, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		CType(Me.txtTitleName, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.txtTitleName, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		CType(Me.txtTitleName, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.txtTitleName, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		CType(Me.txtTitleName, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.txtTitleName, DataDynamics.ActiveReports.ARControl).Height = 0.1965278!
		CType(Me.txtTitleName, DataDynamics.ActiveReports.ARControl).Left = 0.09861111!
		Me.txtTitleName.MultiLine = False
		CType(Me.txtTitleName, DataDynamics.ActiveReports.ARControl).Name = "txtTitleName"
		Me.txtTitleName.Style = "ddo-char-set: 0; text-align: center; background-color: rgb(224,224,224); font-siz" & "e: 8.5pt; font-family: 'Arial'; vertical-align: middle; "
		CType(Me.txtTitleName, DataDynamics.ActiveReports.ARControl).Top = 0.09861111!
		CType(Me.txtTitleName, DataDynamics.ActiveReports.ARControl).Width = 2.559028!
		CType(Me.txtTitleValue, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		CType(Me.txtTitleValue, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.txtTitleValue, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		CType(Me.txtTitleValue, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.txtTitleValue, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		CType(Me.txtTitleValue, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.txtTitleValue, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		CType(Me.txtTitleValue, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
		CType(Me.txtTitleValue, DataDynamics.ActiveReports.ARControl).Height = 0.1965278!
		CType(Me.txtTitleValue, DataDynamics.ActiveReports.ARControl).Left = 2.657639!
		Me.txtTitleValue.MultiLine = False
		CType(Me.txtTitleValue, DataDynamics.ActiveReports.ARControl).Name = "txtTitleValue"
		Me.txtTitleValue.Style = "ddo-char-set: 0; text-align: center; background-color: rgb(224,224,224); font-siz" & "e: 8.5pt; font-family: 'Arial'; vertical-align: middle; "
		CType(Me.txtTitleValue, DataDynamics.ActiveReports.ARControl).Top = 0.09861111!
		CType(Me.txtTitleValue, DataDynamics.ActiveReports.ARControl).Width = 3.543056!
		CType(Me.GroupFooter2, DataDynamics.ActiveReports.Section).Height = 0.006944444!
		Me.GroupFooter2.KeepTogether = True
		CType(Me.GroupFooter2, DataDynamics.ActiveReports.Section).Name = "GroupFooter2"
		Me.MasterReport = False
		Me.PageSettings.PaperHeight = 11.0!
		Me.PageSettings.PaperWidth = 8.5!
		Me.PrintWidth = 6.25!
		Me.ScriptLanguage = "VB.NET"
		Me.Sections.Add(Me.ghTitle)
		Me.Sections.Add(Me.ghGuide)
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.GroupFooter2)
		Me.Sections.Add(Me.GroupFooter1)
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'ＭＳ Ｐゴシック'; font-style: normal; font-variant: inherit; font-weight: no" & _
				 "rmal; font-size: 10pt; font-size-adjust: inherit; font-stretch: inherit; color: " & _
				 "rgb(0,0,0); background-image: inherit; background-repeat: inherit; background-at" & _
				 "tachment: inherit; opacity: inherit; word-spacing: inherit; letter-spacing: inhe" & _
				 "rit; text-decoration: none; vertical-align: inherit; text-transform: inherit; te" & _
				 "xt-align: inherit; text-indent: inherit; unicode-bidi: inherit; line-height: inh" & _
				 "erit; white-space: inherit; ddo-char-set: 128; ", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bo" & _
				 "ld; font-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'Times New Roman'; font-style: italic; font-variant: inherit; font-wei" & _
				 "ght: bold; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bo" & _
				 "ld; font-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
		CType(Me.txtValueName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtValueVal, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtTitleName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtTitleValue, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub

#End Region

	''' <summary>
	''' Shared by ReportStart and FetchData: 0 and 1 choose which item fills the next row, and 2
	''' means no rows remain.
	''' </summary>
	Private iCnt As Integer

	''' <summary>
	''' Unbound report: each FetchData call fills one detail row, and setting EOF to False prints
	''' it. Exactly two rows are printed, so a new item needs a higher limit and a new Case.
	''' </summary>
	Private Sub ActiveReport_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport3.FetchEventArgs) Handles MyBase.FetchData

		If iCnt < 2 Then
			Select Case iCnt
				Case 0
					txtValueName.Text = m_FileOscillo.StartTime.Name
					txtValueVal.Text = m_FileOscillo.StartTime.Value
				Case 1
					txtValueName.Text = m_FileOscillo.DispData.Name
					txtValueVal.Text = m_FileOscillo.DispData.Value
			End Select
			iCnt = iCnt + 1
			eArgs.EOF = False
		Else
			' A third call finds iCnt at 2 and ends the data, so no empty row follows the two
			' filled ones.
			eArgs.EOF = True
		End If
	End Sub

	Private Sub ActiveReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
		' The count is reset here so that running the report again prints both rows again.
		iCnt = 0
		Call SetFont()
		Call SetFormString()
	End Sub

	Private Sub SetFormString()
		' Entries 134 to 136 give the title and the two column headings, while entries 140 and 141
		' in SetFont give the font family and size.
		Label1.Text = m_strStringRes(134)
		txtTitleName.Text = m_strStringRes(135)
		txtTitleValue.Text = m_strStringRes(136)
	End Sub

	Private Sub SetFont()
		Dim BigFont As System.Drawing.Font

		BigFont = Label1.Font
		' Only the family and bold style change; the designer's size is kept.
		Label1.Font = New System.Drawing.Font(m_strStringRes(140), BigFont.Size, System.Drawing.FontStyle.Bold)

		' Resource 141 must be numeric text, or the conversion to Single throws.
		txtTitleName.Font = New System.Drawing.Font(m_strStringRes(140), CType(m_strStringRes(141), Single))
		txtTitleValue.Font = New System.Drawing.Font(m_strStringRes(140), CType(m_strStringRes(141), Single))

		txtValueName.Font = New System.Drawing.Font(m_strStringRes(140), CType(m_strStringRes(141), Single))
		txtValueVal.Font = New System.Drawing.Font(m_strStringRes(140), CType(m_strStringRes(141), Single))
	End Sub
End Class
