' Shows a report preview window. When the viewer loads, it copies a print header chosen by
' m_strExecModule, rearranges the viewer toolbar, runs rptWellaVia and shows its document.
' Pressing the toolbar button with Id 999 closes the form and puts PrintSetting.DefInstance in
' m_objDispForm. Pressing the button with Id &H14D prints through a print dialog and then closes
' the form.
Option Strict Off
Option Explicit On 

Imports DataDynamics.ActiveReports.Toolbar
Imports DataDynamics.ActiveReports.Viewer

Public Class PrintPreview
	Inherits System.Windows.Forms.Form

	Public Sub New()
		InitializeComponent()
	End Sub

	Private Sub ActRpViewer_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ActRpViewer.Load
		Dim objWellaVia As New WellaVia.rptWellaVia
		Dim pButtonPrint As New Button
		Dim pButtonSetup As New Button

		Me.Text = m_strStringRes(145)

        ' Cleared here so that m_objDispForm is set only when the setup button is pressed.
        m_objDispForm = Nothing

		' Any other module name copies no header.
		Select Case m_strExecModule
			Case "User"             '利用者一覧
				Call CopyHeader(m_FilePrintOption.UserHeader)
			Case "Trace"            '無線局トレース
				Call CopyHeader(m_FilePrintOption.TraceHeader)
			Case "UserCompare"      '要注意コード比較
				Call CopyHeader(m_FilePrintOption.UserCompareHeader)
			Case "ReplacerResult"   '置換結果一覧
				Call CopyHeader(m_FilePrintOption.ReplacerResultHeader)
		End Select

		With Me.ActRpViewer.Toolbar
			Dim i As Integer

			.Font = New System.Drawing.Font(m_strStringRes(140), .Font.Size)

			For i = 0 To .Tools.Count - 1
				.Tools(i).ToolTip = ""
			Next

			' Tools are hidden by their position in the Tools collection, so these indices follow
			' the toolbar's default tool order.
			.Tools(0).Visible = False
			.Tools(2).Caption = ""

			.Tools(4).Visible = False
			.Tools(5).Visible = False
			.Tools(6).Visible = False
			.Tools(7).Visible = False

			.Tools(20).Visible = False
			.Tools(21).Visible = False
			.Tools(22).Visible = False
			.Tools(23).Visible = False

			' This check stops a second button with Id 999 from being added.
			If .Tools.ToolById(999) Is Nothing Then
				pButtonSetup.Caption = m_strStringRes(102)
				pButtonSetup.Id = 999
				.Tools.Add(pButtonSetup)
			End If

			' Removing index 2 and then inserting at index 2 replaces that tool in place, so the
			' positions of later tools stay the same.
			.Tools.RemoveAt(2)

			pButtonPrint.Caption = ""
			pButtonPrint.ImageIndex = 1
			pButtonPrint.ButtonStyle = ButtonStyle.TextAndIcon
			pButtonPrint.Id = &H14D
			.Tools.Insert(2, pButtonPrint)
		End With

		' The report runs before its Document is given to the viewer.
		m_objWellaVia = objWellaVia
		objWellaVia.Run(True)

		Me.ActRpViewer.Document = objWellaVia.Document

	End Sub

	Private Sub ActiveReport_ToolbarClick(ByVal eventSender As System.Object, ByVal eventArgs As DataDynamics.ActiveReports.Toolbar.ToolClickEventArgs) Handles ActRpViewer.ToolClick

        Select Case eventArgs.Tool.Id
			Case 999    '印刷ダイアログ
				Me.Close()
                m_objDispForm = PrintSetting.DefInstance
			Case &H14D  'ダイレクト印刷
				Call PrintReport()
				Me.Close()
		End Select
	End Sub

	'プリント実行
	Private Sub PrintReport()
		Dim MyPrintDialog As New PrintDialog

		MyPrintDialog.AllowSomePages = True

		MyPrintDialog.Document = ActRpViewer.Document.Printer

		'ページ数チェック
		MyPrintDialog.PrinterSettings.FromPage = 1
		' The range starts as every page, and AllowSomePages lets the user narrow it.
		MyPrintDialog.PrinterSettings.ToPage = ActRpViewer.Document.Pages.Count()

		If MyPrintDialog.ShowDialog() = DialogResult.OK Then
			ActRpViewer.Document.Printer.PrinterSettings.Copies = MyPrintDialog.PrinterSettings.Copies
			ActRpViewer.Document.Print(False, False, False)
		End If
		' The dialog is disposed whether or not the user pressed OK.
		MyPrintDialog.Dispose()
	End Sub
End Class
