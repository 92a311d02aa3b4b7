Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class InfOscilloscope
#Region "Windows フォーム デザイナで生成されたコード "
	Inherits System.Windows.Forms.UserControl

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	'UserControl は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナで変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(InfOscilloscope))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        '注意: 次のプロシージャは Windows フォーム デザイナで必要です
        'Windows フォーム デザイナを使用して変更できます。  
        'コード エディタを使って変更しないでください。
        Me.ToolTip1.Active = True
        Me.SSTab1 = New System.Windows.Forms.TabControl
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.Line2 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkFooter = New System.Windows.Forms.CheckBox
        Me._chkHeader_3 = New System.Windows.Forms.CheckBox
        Me._chkHeader_2 = New System.Windows.Forms.CheckBox
        Me._chkHeader_1 = New System.Windows.Forms.CheckBox
        Me._chkHeader_0 = New System.Windows.Forms.CheckBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.Line5 = New System.Windows.Forms.Label
        Me.Line4 = New System.Windows.Forms.Label
        Me.Line3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkItemEtc = New System.Windows.Forms.CheckBox
        Me._chkItemGraph_0 = New System.Windows.Forms.CheckBox
        Me._chkItemUser_3 = New System.Windows.Forms.CheckBox
        Me._chkItemUser_2 = New System.Windows.Forms.CheckBox
        Me._chkItemUser_1 = New System.Windows.Forms.CheckBox
        Me._chkItemUser_0 = New System.Windows.Forms.CheckBox
        Me._chkItemUser_4 = New System.Windows.Forms.CheckBox
        Me.chkHeader = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.chkItemGraph = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.chkItemUser = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        CType(Me.chkHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkItemGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkItemUser, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'InfOscilloscope
        '
        Me.ClientSize = New System.Drawing.Size(330, 194)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "InfOscilloscope"
        '
        'SSTab1
        '
        Me.SSTab1.Size = New System.Drawing.Size(329, 193)
        Me.SSTab1.Location = New System.Drawing.Point(0, 0)
        Me.SSTab1.TabIndex = 0
        Me.SSTab1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.SSTab1.ItemSize = New System.Drawing.Size(42, 18)
        Me.SSTab1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SSTab1.Name = "SSTab1"
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.Text = "ヘッダ・フッタ"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Visible = True
        Me.Line2.Location = New System.Drawing.Point(27, 154)
        Me.Line2.Width = 292
        Me.Line2.Height = 1
        Me.Line2.Name = "Line2"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Visible = True
        Me.Line1.Location = New System.Drawing.Point(27, 32)
        Me.Line1.Width = 292
        Me.Line1.Height = 1
        Me.Line1.Name = "Line1"
        '
        'Label3
        '
        Me.Label3.Text = "フッタ情報"
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Size = New System.Drawing.Size(52, 12)
        Me.Label3.Location = New System.Drawing.Point(10, 148)
        Me.Label3.TabIndex = 16
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Enabled = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.UseMnemonic = True
        Me.Label3.Visible = True
        Me.Label3.AutoSize = False
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        Me.Label2.Text = "ヘッダ情報"
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Size = New System.Drawing.Size(56, 12)
        Me.Label2.Location = New System.Drawing.Point(10, 26)
        Me.Label2.TabIndex = 17
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Enabled = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.UseMnemonic = True
        Me.Label2.Visible = True
        Me.Label2.AutoSize = False
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2.Name = "Label2"
        '
        'chkFooter
        '
        Me.chkFooter.Text = "ページ"
        Me.chkFooter.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkFooter.Size = New System.Drawing.Size(81, 17)
        Me.chkFooter.Location = New System.Drawing.Point(22, 164)
        Me.chkFooter.TabIndex = 6
        Me.chkFooter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFooter.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkFooter.BackColor = System.Drawing.SystemColors.Control
        Me.chkFooter.CausesValidation = True
        Me.chkFooter.Enabled = True
        Me.chkFooter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkFooter.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkFooter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkFooter.Appearance = System.Windows.Forms.Appearance.Normal
        Me.chkFooter.TabStop = True
        Me.chkFooter.Visible = True
        Me.chkFooter.Name = "chkFooter"
        '
        '_chkHeader_3
        '
        Me._chkHeader_3.Text = "ファイル名"
        Me._chkHeader_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkHeader_3.Size = New System.Drawing.Size(81, 17)
        Me._chkHeader_3.Location = New System.Drawing.Point(22, 114)
        Me._chkHeader_3.TabIndex = 5
        Me._chkHeader_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkHeader_3.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._chkHeader_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkHeader_3.CausesValidation = True
        Me._chkHeader_3.Enabled = True
        Me._chkHeader_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkHeader_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHeader_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHeader_3.Appearance = System.Windows.Forms.Appearance.Normal
        Me._chkHeader_3.TabStop = True
        Me._chkHeader_3.Visible = True
        Me._chkHeader_3.Name = "_chkHeader_3"
        '
        '_chkHeader_2
        '
        Me._chkHeader_2.Text = "印刷日"
        Me._chkHeader_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkHeader_2.Size = New System.Drawing.Size(81, 17)
        Me._chkHeader_2.Location = New System.Drawing.Point(22, 92)
        Me._chkHeader_2.TabIndex = 4
        Me._chkHeader_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkHeader_2.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._chkHeader_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkHeader_2.CausesValidation = True
        Me._chkHeader_2.Enabled = True
        Me._chkHeader_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkHeader_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHeader_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHeader_2.Appearance = System.Windows.Forms.Appearance.Normal
        Me._chkHeader_2.TabStop = True
        Me._chkHeader_2.Visible = True
        Me._chkHeader_2.Name = "_chkHeader_2"
        '
        '_chkHeader_1
        '
        Me._chkHeader_1.Text = "機種情報"
        Me._chkHeader_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkHeader_1.Size = New System.Drawing.Size(81, 17)
        Me._chkHeader_1.Location = New System.Drawing.Point(22, 68)
        Me._chkHeader_1.TabIndex = 3
        Me._chkHeader_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkHeader_1.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._chkHeader_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkHeader_1.CausesValidation = True
        Me._chkHeader_1.Enabled = True
        Me._chkHeader_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkHeader_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHeader_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHeader_1.Appearance = System.Windows.Forms.Appearance.Normal
        Me._chkHeader_1.TabStop = True
        Me._chkHeader_1.Visible = True
        Me._chkHeader_1.Name = "_chkHeader_1"
        '
        '_chkHeader_0
        '
        Me._chkHeader_0.Text = "タイトル"
        Me._chkHeader_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkHeader_0.Size = New System.Drawing.Size(81, 17)
        Me._chkHeader_0.Location = New System.Drawing.Point(22, 44)
        Me._chkHeader_0.TabIndex = 1
        Me._chkHeader_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkHeader_0.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._chkHeader_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkHeader_0.CausesValidation = True
        Me._chkHeader_0.Enabled = True
        Me._chkHeader_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkHeader_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHeader_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHeader_0.Appearance = System.Windows.Forms.Appearance.Normal
        Me._chkHeader_0.TabStop = True
        Me._chkHeader_0.Visible = True
        Me._chkHeader_0.Name = "_chkHeader_0"
        '
        'txtTitle
        '
        Me.txtTitle.AutoSize = False
        Me.txtTitle.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTitle.Size = New System.Drawing.Size(222, 18)
        Me.txtTitle.Location = New System.Drawing.Point(87, 44)
        Me.txtTitle.MaxLength = 40
        Me.txtTitle.TabIndex = 2
        Me.txtTitle.Text = "Oscilloscope"
        Me.txtTitle.AcceptsReturn = True
        Me.txtTitle.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtTitle.BackColor = System.Drawing.SystemColors.Window
        Me.txtTitle.CausesValidation = True
        Me.txtTitle.Enabled = True
        Me.txtTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTitle.HideSelection = True
        Me.txtTitle.ReadOnly = False
        Me.txtTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTitle.MultiLine = False
        Me.txtTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTitle.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtTitle.TabStop = True
        Me.txtTitle.Visible = True
        Me.txtTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTitle.Name = "txtTitle"
        '
        '_SSTab1_TabPage1
        '
        Me._SSTab1_TabPage1.Text = "印刷する項目"
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.Visible = True
        Me.Line5.Location = New System.Drawing.Point(27, 78)
        Me.Line5.Width = 292
        Me.Line5.Height = 1
        Me.Line5.Name = "Line5"
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.Visible = True
        Me.Line4.Location = New System.Drawing.Point(27, 32)
        Me.Line4.Width = 292
        Me.Line4.Height = 1
        Me.Line4.Name = "Line4"
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Visible = True
        Me.Line3.Location = New System.Drawing.Point(27, 158)
        Me.Line3.Width = 292
        Me.Line3.Height = 1
        Me.Line3.Name = "Line3"
        '
        'Label4
        '
        Me.Label4.Text = "Graph Relations"
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Size = New System.Drawing.Size(90, 12)
        Me.Label4.Location = New System.Drawing.Point(10, 26)
        Me.Label4.TabIndex = 14
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Enabled = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.UseMnemonic = True
        Me.Label4.Visible = True
        Me.Label4.AutoSize = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4.Name = "Label4"
        '
        'Label1
        '
        Me.Label1.Text = "Others"
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Size = New System.Drawing.Size(36, 12)
        Me.Label1.Location = New System.Drawing.Point(10, 152)
        Me.Label1.TabIndex = 15
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        '
        'Label5
        '
        Me.Label5.Text = "Constant Number Relation of Users"
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Size = New System.Drawing.Size(198, 12)
        Me.Label5.Location = New System.Drawing.Point(10, 72)
        Me.Label5.TabIndex = 18
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Enabled = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.UseMnemonic = True
        Me.Label5.Visible = True
        Me.Label5.AutoSize = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label5.Name = "Label5"
        '
        'chkItemEtc
        '
        Me.chkItemEtc.Text = "Comments"
        Me.chkItemEtc.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkItemEtc.Size = New System.Drawing.Size(99, 17)
        Me.chkItemEtc.Location = New System.Drawing.Point(22, 168)
        Me.chkItemEtc.TabIndex = 13
        Me.chkItemEtc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemEtc.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkItemEtc.BackColor = System.Drawing.SystemColors.Control
        Me.chkItemEtc.CausesValidation = True
        Me.chkItemEtc.Enabled = True
        Me.chkItemEtc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkItemEtc.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkItemEtc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkItemEtc.Appearance = System.Windows.Forms.Appearance.Normal
        Me.chkItemEtc.TabStop = True
        Me.chkItemEtc.Visible = True
        Me.chkItemEtc.Name = "chkItemEtc"
        '
        '_chkItemGraph_0
        '
        Me._chkItemGraph_0.Text = "Monitoring Info"
        Me._chkItemGraph_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkItemGraph_0.Size = New System.Drawing.Size(156, 17)
        Me._chkItemGraph_0.Location = New System.Drawing.Point(22, 40)
        Me._chkItemGraph_0.TabIndex = 7
        Me._chkItemGraph_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkItemGraph_0.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._chkItemGraph_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemGraph_0.CausesValidation = True
        Me._chkItemGraph_0.Enabled = True
        Me._chkItemGraph_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkItemGraph_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemGraph_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemGraph_0.Appearance = System.Windows.Forms.Appearance.Normal
        Me._chkItemGraph_0.TabStop = True
        Me._chkItemGraph_0.Visible = True
        Me._chkItemGraph_0.Name = "_chkItemGraph_0"
        '
        '_chkItemUser_3
        '
        Me._chkItemUser_3.Text = "Unit"
        Me._chkItemUser_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkItemUser_3.Size = New System.Drawing.Size(81, 17)
        Me._chkItemUser_3.Location = New System.Drawing.Point(184, 119)
        Me._chkItemUser_3.TabIndex = 11
        Me._chkItemUser_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkItemUser_3.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._chkItemUser_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemUser_3.CausesValidation = True
        Me._chkItemUser_3.Enabled = True
        Me._chkItemUser_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkItemUser_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemUser_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemUser_3.Appearance = System.Windows.Forms.Appearance.Normal
        Me._chkItemUser_3.TabStop = True
        Me._chkItemUser_3.Visible = True
        Me._chkItemUser_3.Name = "_chkItemUser_3"
        '
        '_chkItemUser_2
        '
        Me._chkItemUser_2.Text = "Switches Info"
        Me._chkItemUser_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkItemUser_2.Size = New System.Drawing.Size(99, 17)
        Me._chkItemUser_2.Location = New System.Drawing.Point(184, 102)
        Me._chkItemUser_2.TabIndex = 10
        Me._chkItemUser_2.Visible = False
        Me._chkItemUser_2.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._chkItemUser_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemUser_2.CausesValidation = True
        Me._chkItemUser_2.Enabled = True
        Me._chkItemUser_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkItemUser_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemUser_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemUser_2.Appearance = System.Windows.Forms.Appearance.Normal
        Me._chkItemUser_2.TabStop = True
        Me._chkItemUser_2.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me._chkItemUser_2.Name = "_chkItemUser_2"
        '
        '_chkItemUser_1
        '
        Me._chkItemUser_1.Text = "Name"
        Me._chkItemUser_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkItemUser_1.Size = New System.Drawing.Size(81, 17)
        Me._chkItemUser_1.Location = New System.Drawing.Point(184, 85)
        Me._chkItemUser_1.TabIndex = 9
        Me._chkItemUser_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkItemUser_1.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._chkItemUser_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemUser_1.CausesValidation = True
        Me._chkItemUser_1.Enabled = True
        Me._chkItemUser_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkItemUser_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemUser_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemUser_1.Appearance = System.Windows.Forms.Appearance.Normal
        Me._chkItemUser_1.TabStop = True
        Me._chkItemUser_1.Visible = True
        Me._chkItemUser_1.Name = "_chkItemUser_1"
        '
        '_chkItemUser_0
        '
        Me._chkItemUser_0.Text = "Parameters"
        Me._chkItemUser_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkItemUser_0.Size = New System.Drawing.Size(99, 17)
        Me._chkItemUser_0.Location = New System.Drawing.Point(22, 85)
        Me._chkItemUser_0.TabIndex = 8
        Me._chkItemUser_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkItemUser_0.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._chkItemUser_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemUser_0.CausesValidation = True
        Me._chkItemUser_0.Enabled = True
        Me._chkItemUser_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkItemUser_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemUser_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemUser_0.Appearance = System.Windows.Forms.Appearance.Normal
        Me._chkItemUser_0.TabStop = True
        Me._chkItemUser_0.Visible = True
        Me._chkItemUser_0.Name = "_chkItemUser_0"
        '
        '_chkItemUser_4
        '
        Me._chkItemUser_4.Text = "Default Setting"
        Me._chkItemUser_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkItemUser_4.Size = New System.Drawing.Size(129, 17)
        Me._chkItemUser_4.Location = New System.Drawing.Point(184, 136)
        Me._chkItemUser_4.TabIndex = 12
        Me._chkItemUser_4.Visible = False
        Me._chkItemUser_4.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._chkItemUser_4.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemUser_4.CausesValidation = True
        Me._chkItemUser_4.Enabled = True
        Me._chkItemUser_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkItemUser_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemUser_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemUser_4.Appearance = System.Windows.Forms.Appearance.Normal
        Me._chkItemUser_4.TabStop = True
        Me._chkItemUser_4.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me._chkItemUser_4.Name = "_chkItemUser_4"
        Me.Controls.Add(SSTab1)
        Me.SSTab1.Controls.Add(_SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(_SSTab1_TabPage1)
        Me._SSTab1_TabPage0.Controls.Add(Line2)
        Me._SSTab1_TabPage0.Controls.Add(Line1)
        Me._SSTab1_TabPage0.Controls.Add(Label3)
        Me._SSTab1_TabPage0.Controls.Add(Label2)
        Me._SSTab1_TabPage0.Controls.Add(chkFooter)
        Me._SSTab1_TabPage0.Controls.Add(_chkHeader_3)
        Me._SSTab1_TabPage0.Controls.Add(_chkHeader_2)
        Me._SSTab1_TabPage0.Controls.Add(_chkHeader_1)
        Me._SSTab1_TabPage0.Controls.Add(_chkHeader_0)
        Me._SSTab1_TabPage0.Controls.Add(txtTitle)
        Me._SSTab1_TabPage1.Controls.Add(Line5)
        Me._SSTab1_TabPage1.Controls.Add(Line4)
        Me._SSTab1_TabPage1.Controls.Add(Line3)
        Me._SSTab1_TabPage1.Controls.Add(Label4)
        Me._SSTab1_TabPage1.Controls.Add(Label1)
        Me._SSTab1_TabPage1.Controls.Add(Label5)
        Me._SSTab1_TabPage1.Controls.Add(chkItemEtc)
        Me._SSTab1_TabPage1.Controls.Add(_chkItemGraph_0)
        Me._SSTab1_TabPage1.Controls.Add(_chkItemUser_3)
        Me._SSTab1_TabPage1.Controls.Add(_chkItemUser_2)
        Me._SSTab1_TabPage1.Controls.Add(_chkItemUser_1)
        Me._SSTab1_TabPage1.Controls.Add(_chkItemUser_0)
        Me._SSTab1_TabPage1.Controls.Add(_chkItemUser_4)
        Me.chkHeader.SetIndex(_chkHeader_0, CType(0, Short))
        Me.chkHeader.SetIndex(_chkHeader_1, CType(1, Short))
        Me.chkHeader.SetIndex(_chkHeader_2, CType(2, Short))
        Me.chkHeader.SetIndex(_chkHeader_3, CType(3, Short))
        Me.chkItemGraph.SetIndex(_chkItemGraph_0, CType(0, Short))
        Me.chkItemUser.SetIndex(_chkItemUser_4, CType(4, Short))
        Me.chkItemUser.SetIndex(_chkItemUser_0, CType(0, Short))
        Me.chkItemUser.SetIndex(_chkItemUser_1, CType(1, Short))
        Me.chkItemUser.SetIndex(_chkItemUser_2, CType(2, Short))
        Me.chkItemUser.SetIndex(_chkItemUser_3, CType(3, Short))
        CType(Me.chkItemUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkItemGraph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHeader, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
	Friend WithEvents Line2 As System.Windows.Forms.Label
	Friend WithEvents Line1 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents chkFooter As System.Windows.Forms.CheckBox
	Friend WithEvents _chkHeader_3 As System.Windows.Forms.CheckBox
	Friend WithEvents _chkHeader_2 As System.Windows.Forms.CheckBox
	Friend WithEvents _chkHeader_1 As System.Windows.Forms.CheckBox
	Friend WithEvents _chkHeader_0 As System.Windows.Forms.CheckBox
	Friend WithEvents txtTitle As System.Windows.Forms.TextBox
	Friend WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
	Friend WithEvents Line5 As System.Windows.Forms.Label
	Friend WithEvents Line4 As System.Windows.Forms.Label
	Friend WithEvents Line3 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents chkItemEtc As System.Windows.Forms.CheckBox
	Friend WithEvents _chkItemGraph_0 As System.Windows.Forms.CheckBox
	Friend WithEvents _chkItemUser_3 As System.Windows.Forms.CheckBox
	Friend WithEvents _chkItemUser_2 As System.Windows.Forms.CheckBox
	Friend WithEvents _chkItemUser_1 As System.Windows.Forms.CheckBox
	Friend WithEvents _chkItemUser_0 As System.Windows.Forms.CheckBox
	Friend WithEvents _chkItemUser_4 As System.Windows.Forms.CheckBox
	Friend WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
	Friend WithEvents SSTab1 As System.Windows.Forms.TabControl
	Friend WithEvents chkHeader As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Friend WithEvents chkItemGraph As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Friend WithEvents chkItemUser As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
#End Region
End Class
