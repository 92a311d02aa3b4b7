Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class PrintSetting
#Region "Windows フォーム デザイナで生成されたコード "
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents _optColor_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optColor_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents InfTrace As WellaVia.InfTrace
	Public WithEvents InfReplacerResult As WellaVia.InfReplacerResult
	Public WithEvents InfUserCompare As WellaVia.InfUserCompare
	Public WithEvents InfOscilloscope As WellaVia.InfOscilloscope
	Public WithEvents InfUser As WellaVia.InfUser
	Public WithEvents cmbFunc As System.Windows.Forms.ComboBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Grid As AxVSFlex8L.AxVSFlexGrid
    Public WithEvents _optDrow_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optDrow_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optDrow_0 As System.Windows.Forms.RadioButton
    Public WithEvents cmdEdit As System.Windows.Forms.Button
    Public WithEvents chkCover As System.Windows.Forms.CheckBox
    Public WithEvents lblCover1 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents optColor As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optDrow As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Friend WithEvents HelpProv As System.Windows.Forms.HelpProvider
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PrintSetting))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me._optColor_0 = New System.Windows.Forms.RadioButton
		Me._optColor_1 = New System.Windows.Forms.RadioButton
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.InfTrace = New WellaVia.InfTrace
		Me.InfReplacerResult = New WellaVia.InfReplacerResult
		Me.InfUserCompare = New WellaVia.InfUserCompare
		Me.InfUser = New WellaVia.InfUser
		Me.InfOscilloscope = New WellaVia.InfOscilloscope
		Me.cmbFunc = New System.Windows.Forms.ComboBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Grid = New AxVSFlex8L.AxVSFlexGrid
		Me._optDrow_2 = New System.Windows.Forms.RadioButton
		Me._optDrow_1 = New System.Windows.Forms.RadioButton
		Me._optDrow_0 = New System.Windows.Forms.RadioButton
		Me.cmdEdit = New System.Windows.Forms.Button
		Me.chkCover = New System.Windows.Forms.CheckBox
		Me.lblCover1 = New System.Windows.Forms.Label
		Me.optColor = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optDrow = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.HelpProv = New System.Windows.Forms.HelpProvider
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optColor, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optDrow, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(209, 509)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(97, 23)
		Me.cmdCancel.TabIndex = 11
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(73, 509)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(97, 23)
		Me.cmdOK.TabIndex = 10
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me._optColor_0)
		Me.Frame3.Controls.Add(Me._optColor_1)
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(9, 461)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(367, 38)
		Me.Frame3.TabIndex = 14
		Me.Frame3.TabStop = False
		'
		'_optColor_0
		'
		Me._optColor_0.BackColor = System.Drawing.SystemColors.Control
		Me._optColor_0.Checked = True
		Me._optColor_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optColor_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optColor.SetIndex(Me._optColor_0, CType(0, Short))
		Me._optColor_0.Location = New System.Drawing.Point(32, 15)
		Me._optColor_0.Name = "_optColor_0"
		Me._optColor_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optColor_0.Size = New System.Drawing.Size(112, 17)
		Me._optColor_0.TabIndex = 8
		Me._optColor_0.TabStop = True
		'
		'_optColor_1
		'
		Me._optColor_1.BackColor = System.Drawing.SystemColors.Control
		Me._optColor_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optColor_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optColor.SetIndex(Me._optColor_1, CType(1, Short))
		Me._optColor_1.Location = New System.Drawing.Point(168, 15)
		Me._optColor_1.Name = "_optColor_1"
		Me._optColor_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optColor_1.Size = New System.Drawing.Size(88, 17)
		Me._optColor_1.TabIndex = 9
		Me._optColor_1.TabStop = True
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.InfTrace)
		Me.Frame2.Controls.Add(Me.InfReplacerResult)
		Me.Frame2.Controls.Add(Me.InfUserCompare)
		Me.Frame2.Controls.Add(Me.InfUser)
		Me.Frame2.Controls.Add(Me.InfOscilloscope)
		Me.Frame2.Controls.Add(Me.cmbFunc)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 197)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(367, 260)
		Me.Frame2.TabIndex = 13
		Me.Frame2.TabStop = False
		'
		'InfTrace
		'
		Me.InfTrace.BackColor = System.Drawing.SystemColors.Control
		Me.InfTrace.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.InfTrace.Location = New System.Drawing.Point(16, 52)
		Me.InfTrace.Name = "InfTrace"
		Me.InfTrace.Size = New System.Drawing.Size(340, 200)
		Me.InfTrace.TabIndex = 19
		'
		'InfReplacerResult
		'
		Me.InfReplacerResult.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.InfReplacerResult.Location = New System.Drawing.Point(16, 52)
		Me.InfReplacerResult.Name = "InfReplacerResult"
		Me.InfReplacerResult.Size = New System.Drawing.Size(340, 200)
		Me.InfReplacerResult.TabIndex = 18
		'
		'InfUserCompare
		'
		Me.InfUserCompare.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.InfUserCompare.Location = New System.Drawing.Point(16, 52)
		Me.InfUserCompare.Name = "InfUserCompare"
		Me.InfUserCompare.Size = New System.Drawing.Size(340, 200)
		Me.InfUserCompare.TabIndex = 16
		'
		'InfUser
		'
		Me.InfUser.BackColor = System.Drawing.SystemColors.Control
		Me.InfUser.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.InfUser.Location = New System.Drawing.Point(16, 52)
		Me.InfUser.Name = "InfUser"
		Me.InfUser.Size = New System.Drawing.Size(340, 200)
		Me.InfUser.TabIndex = 7
		'
		'InfOscilloscope
		'
		Me.InfOscilloscope.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.InfOscilloscope.Location = New System.Drawing.Point(16, 52)
		Me.InfOscilloscope.Name = "InfOscilloscope"
		Me.InfOscilloscope.Size = New System.Drawing.Size(340, 200)
		Me.InfOscilloscope.TabIndex = 15
		'
		'cmbFunc
		'
		Me.cmbFunc.BackColor = System.Drawing.SystemColors.Window
		Me.cmbFunc.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbFunc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbFunc.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbFunc.Items.AddRange(New Object() {"ユーザ定数", "ユーザ定数ウィザード", "トレース", "メカニカルアナリシス", "ダイナミックスシミュレーション"})
		Me.cmbFunc.Location = New System.Drawing.Point(32, 22)
		Me.cmbFunc.Name = "cmbFunc"
		Me.cmbFunc.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbFunc.Size = New System.Drawing.Size(265, 23)
		Me.cmbFunc.TabIndex = 6
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Grid)
		Me.Frame1.Controls.Add(Me._optDrow_2)
		Me.Frame1.Controls.Add(Me._optDrow_1)
		Me.Frame1.Controls.Add(Me._optDrow_0)
		Me.Frame1.Controls.Add(Me.cmdEdit)
		Me.Frame1.Controls.Add(Me.chkCover)
		Me.Frame1.Controls.Add(Me.lblCover1)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 3)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(368, 190)
		Me.Frame1.TabIndex = 12
		Me.Frame1.TabStop = False
		'
		'Grid
		'
		Me.Grid.ContainingControl = Me
		Me.Grid.Location = New System.Drawing.Point(8, 96)
		Me.Grid.Name = "Grid"
		Me.Grid.OcxState = CType(resources.GetObject("Grid.OcxState"), System.Windows.Forms.AxHost.State)
		Me.Grid.Size = New System.Drawing.Size(352, 89)
		Me.Grid.TabIndex = 17
		'
		'_optDrow_2
		'
		Me._optDrow_2.BackColor = System.Drawing.SystemColors.Control
		Me._optDrow_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optDrow_2.Enabled = False
		Me._optDrow_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optDrow.SetIndex(Me._optDrow_2, CType(2, Short))
		Me._optDrow_2.Location = New System.Drawing.Point(232, 64)
		Me._optDrow_2.Name = "_optDrow_2"
		Me._optDrow_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optDrow_2.Size = New System.Drawing.Size(97, 32)
		Me._optDrow_2.TabIndex = 5
		Me._optDrow_2.TabStop = True
		'
		'_optDrow_1
		'
		Me._optDrow_1.BackColor = System.Drawing.SystemColors.Control
		Me._optDrow_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optDrow_1.Enabled = False
		Me._optDrow_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optDrow.SetIndex(Me._optDrow_1, CType(1, Short))
		Me._optDrow_1.Location = New System.Drawing.Point(128, 64)
		Me._optDrow_1.Name = "_optDrow_1"
		Me._optDrow_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optDrow_1.Size = New System.Drawing.Size(97, 32)
		Me._optDrow_1.TabIndex = 4
		Me._optDrow_1.TabStop = True
		'
		'_optDrow_0
		'
		Me._optDrow_0.BackColor = System.Drawing.SystemColors.Control
		Me._optDrow_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optDrow_0.Enabled = False
		Me._optDrow_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optDrow.SetIndex(Me._optDrow_0, CType(0, Short))
		Me._optDrow_0.Location = New System.Drawing.Point(22, 64)
		Me._optDrow_0.Name = "_optDrow_0"
		Me._optDrow_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optDrow_0.Size = New System.Drawing.Size(97, 32)
		Me._optDrow_0.TabIndex = 3
		Me._optDrow_0.TabStop = True
		'
		'cmdEdit
		'
		Me.cmdEdit.BackColor = System.Drawing.SystemColors.Control
		Me.cmdEdit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdEdit.Enabled = False
		Me.cmdEdit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdEdit.Location = New System.Drawing.Point(176, 15)
		Me.cmdEdit.Name = "cmdEdit"
		Me.cmdEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdEdit.Size = New System.Drawing.Size(113, 30)
		Me.cmdEdit.TabIndex = 1
		'
		'chkCover
		'
		Me.chkCover.BackColor = System.Drawing.SystemColors.Control
		Me.chkCover.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkCover.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkCover.Location = New System.Drawing.Point(16, 14)
		Me.chkCover.Name = "chkCover"
		Me.chkCover.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkCover.Size = New System.Drawing.Size(121, 23)
		Me.chkCover.TabIndex = 0
		'
		'lblCover1
		'
		Me.lblCover1.BackColor = System.Drawing.SystemColors.Control
		Me.lblCover1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCover1.Enabled = False
		Me.lblCover1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCover1.Location = New System.Drawing.Point(24, 50)
		Me.lblCover1.Name = "lblCover1"
		Me.lblCover1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCover1.Size = New System.Drawing.Size(225, 16)
		Me.lblCover1.TabIndex = 2
		'
		'PrintSetting
		'
		Me.AcceptButton = Me.cmdOK
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(378, 538)
		Me.ControlBox = False
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(16, 35)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "PrintSetting"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Frame3.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optColor, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optDrow, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
