Partial Class InfUser
#Region "Windows フォーム デザイナによって生成されたコード "

	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.SSTab1 = New System.Windows.Forms.TabControl
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Line1 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me._chkHeader_0 = New System.Windows.Forms.CheckBox
        Me._chkHeader_1 = New System.Windows.Forms.CheckBox
        Me._chkHeader_2 = New System.Windows.Forms.CheckBox
        Me._chkHeader_3 = New System.Windows.Forms.CheckBox
        Me.chkFooter = New System.Windows.Forms.CheckBox
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me._chkItemUser_0 = New System.Windows.Forms.CheckBox
        Me._chkItemUser_1 = New System.Windows.Forms.CheckBox
        Me._chkItemUser_2 = New System.Windows.Forms.CheckBox
        Me.chkItemEtc = New System.Windows.Forms.CheckBox
        Me._chkItemUser_3 = New System.Windows.Forms.CheckBox
        Me.Line4 = New System.Windows.Forms.Label
        Me.Line3 = New System.Windows.Forms.Label
        Me.chkHeader = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.chkItemUser = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        Me._SSTab1_TabPage1.SuspendLayout()
        CType(Me.chkHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkItemUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        Me.SSTab1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(42, 18)
        Me.SSTab1.Location = New System.Drawing.Point(0, 0)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 1
        Me.SSTab1.Size = New System.Drawing.Size(338, 193)
        Me.SSTab1.TabIndex = 0
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me._SSTab1_TabPage0.Controls.Add(Me.Label3)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label2)
        Me._SSTab1_TabPage0.Controls.Add(Me.txtTitle)
        Me._SSTab1_TabPage0.Controls.Add(Me.Line1)
        Me._SSTab1_TabPage0.Controls.Add(Me.Line2)
        Me._SSTab1_TabPage0.Controls.Add(Me._chkHeader_0)
        Me._SSTab1_TabPage0.Controls.Add(Me._chkHeader_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._chkHeader_2)
        Me._SSTab1_TabPage0.Controls.Add(Me._chkHeader_3)
        Me._SSTab1_TabPage0.Controls.Add(Me.chkFooter)
        Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage0.Size = New System.Drawing.Size(330, 167)
        Me._SSTab1_TabPage0.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(10, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(0, 17)
        Me.Label3.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(10, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(0, 17)
        Me.Label2.TabIndex = 12
        '
        'txtTitle
        '
        Me.txtTitle.AcceptsReturn = True
        Me.txtTitle.AutoSize = False
        Me.txtTitle.BackColor = System.Drawing.SystemColors.Window
        Me.txtTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTitle.Location = New System.Drawing.Point(120, 24)
        Me.txtTitle.MaxLength = 40
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTitle.Size = New System.Drawing.Size(184, 18)
        Me.txtTitle.TabIndex = 2
        Me.txtTitle.Text = ""
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(27, 14)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(292, 1)
        Me.Line1.TabIndex = 0
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(27, 134)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(292, 1)
        Me.Line2.TabIndex = 13
        '
        '_chkHeader_0
        '
        Me._chkHeader_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkHeader_0.Checked = True
        Me._chkHeader_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkHeader_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHeader_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHeader.SetIndex(Me._chkHeader_0, CType(0, Short))
        Me._chkHeader_0.Location = New System.Drawing.Point(22, 24)
        Me._chkHeader_0.Name = "_chkHeader_0"
        Me._chkHeader_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHeader_0.Size = New System.Drawing.Size(98, 17)
        Me._chkHeader_0.TabIndex = 1
        '
        '_chkHeader_1
        '
        Me._chkHeader_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkHeader_1.Checked = True
        Me._chkHeader_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkHeader_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHeader_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHeader.SetIndex(Me._chkHeader_1, CType(1, Short))
        Me._chkHeader_1.Location = New System.Drawing.Point(22, 48)
        Me._chkHeader_1.Name = "_chkHeader_1"
        Me._chkHeader_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHeader_1.Size = New System.Drawing.Size(98, 17)
        Me._chkHeader_1.TabIndex = 3
        '
        '_chkHeader_2
        '
        Me._chkHeader_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkHeader_2.Checked = True
        Me._chkHeader_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkHeader_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHeader_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHeader.SetIndex(Me._chkHeader_2, CType(2, Short))
        Me._chkHeader_2.Location = New System.Drawing.Point(22, 72)
        Me._chkHeader_2.Name = "_chkHeader_2"
        Me._chkHeader_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHeader_2.Size = New System.Drawing.Size(98, 17)
        Me._chkHeader_2.TabIndex = 4
        '
        '_chkHeader_3
        '
        Me._chkHeader_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkHeader_3.Checked = True
        Me._chkHeader_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkHeader_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHeader_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHeader.SetIndex(Me._chkHeader_3, CType(3, Short))
        Me._chkHeader_3.Location = New System.Drawing.Point(22, 96)
        Me._chkHeader_3.Name = "_chkHeader_3"
        Me._chkHeader_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHeader_3.Size = New System.Drawing.Size(98, 17)
        Me._chkHeader_3.TabIndex = 5
        '
        'chkFooter
        '
        Me.chkFooter.BackColor = System.Drawing.SystemColors.Control
        Me.chkFooter.Checked = True
        Me.chkFooter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFooter.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkFooter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkFooter.Location = New System.Drawing.Point(22, 144)
        Me.chkFooter.Name = "chkFooter"
        Me.chkFooter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkFooter.Size = New System.Drawing.Size(98, 17)
        Me.chkFooter.TabIndex = 6
        '
        '_SSTab1_TabPage1
        '
        Me._SSTab1_TabPage1.Controls.Add(Me.Label1)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label4)
        Me._SSTab1_TabPage1.Controls.Add(Me._chkItemUser_0)
        Me._SSTab1_TabPage1.Controls.Add(Me._chkItemUser_1)
        Me._SSTab1_TabPage1.Controls.Add(Me._chkItemUser_2)
        Me._SSTab1_TabPage1.Controls.Add(Me.chkItemEtc)
        Me._SSTab1_TabPage1.Controls.Add(Me._chkItemUser_3)
        Me._SSTab1_TabPage1.Controls.Add(Me.Line4)
        Me._SSTab1_TabPage1.Controls.Add(Me.Line3)
        Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Size = New System.Drawing.Size(330, 167)
        Me._SSTab1_TabPage1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(10, 118)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(0, 17)
        Me.Label1.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(10, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(0, 17)
        Me.Label4.TabIndex = 15
        '
        '_chkItemUser_0
        '
        Me._chkItemUser_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemUser_0.Checked = True
        Me._chkItemUser_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkItemUser_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemUser_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkItemUser.SetIndex(Me._chkItemUser_0, CType(0, Short))
        Me._chkItemUser_0.Location = New System.Drawing.Point(22, 40)
        Me._chkItemUser_0.Name = "_chkItemUser_0"
        Me._chkItemUser_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemUser_0.Size = New System.Drawing.Size(100, 17)
        Me._chkItemUser_0.TabIndex = 7
        '
        '_chkItemUser_1
        '
        Me._chkItemUser_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemUser_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemUser_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkItemUser.SetIndex(Me._chkItemUser_1, CType(1, Short))
        Me._chkItemUser_1.Location = New System.Drawing.Point(22, 56)
        Me._chkItemUser_1.Name = "_chkItemUser_1"
        Me._chkItemUser_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemUser_1.Size = New System.Drawing.Size(100, 17)
        Me._chkItemUser_1.TabIndex = 8
        Me._chkItemUser_1.Visible = False
        '
        '_chkItemUser_2
        '
        Me._chkItemUser_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemUser_2.Checked = True
        Me._chkItemUser_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkItemUser_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemUser_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkItemUser.SetIndex(Me._chkItemUser_2, CType(2, Short))
        Me._chkItemUser_2.Location = New System.Drawing.Point(22, 72)
        Me._chkItemUser_2.Name = "_chkItemUser_2"
        Me._chkItemUser_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemUser_2.Size = New System.Drawing.Size(100, 17)
        Me._chkItemUser_2.TabIndex = 9
        '
        'chkItemEtc
        '
        Me.chkItemEtc.BackColor = System.Drawing.SystemColors.Control
        Me.chkItemEtc.Checked = True
        Me.chkItemEtc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemEtc.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkItemEtc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkItemEtc.Location = New System.Drawing.Point(22, 136)
        Me.chkItemEtc.Name = "chkItemEtc"
        Me.chkItemEtc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkItemEtc.Size = New System.Drawing.Size(100, 17)
        Me.chkItemEtc.TabIndex = 11
        '
        '_chkItemUser_3
        '
        Me._chkItemUser_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemUser_3.Checked = True
        Me._chkItemUser_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkItemUser_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemUser_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkItemUser.SetIndex(Me._chkItemUser_3, CType(3, Short))
        Me._chkItemUser_3.Location = New System.Drawing.Point(22, 88)
        Me._chkItemUser_3.Name = "_chkItemUser_3"
        Me._chkItemUser_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemUser_3.Size = New System.Drawing.Size(100, 17)
        Me._chkItemUser_3.TabIndex = 10
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.Location = New System.Drawing.Point(27, 28)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(292, 1)
        Me.Line4.TabIndex = 15
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Location = New System.Drawing.Point(27, 124)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(292, 1)
        Me.Line3.TabIndex = 0
        '
        'InfUser
        '
        Me.Controls.Add(Me.SSTab1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "InfUser"
        Me.Size = New System.Drawing.Size(330, 194)
        Me.SSTab1.ResumeLayout(False)
        Me._SSTab1_TabPage0.ResumeLayout(False)
        Me._SSTab1_TabPage1.ResumeLayout(False)
        CType(Me.chkHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkItemUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Line2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents _chkHeader_0 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkHeader_1 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkHeader_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkHeader_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFooter As System.Windows.Forms.CheckBox
	Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Friend WithEvents Line3 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Line4 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents _chkItemUser_0 As System.Windows.Forms.CheckBox
	Friend WithEvents _chkItemUser_1 As System.Windows.Forms.CheckBox
	Friend WithEvents _chkItemUser_2 As System.Windows.Forms.CheckBox
	Friend WithEvents chkItemEtc As System.Windows.Forms.CheckBox
	Friend WithEvents _chkItemUser_3 As System.Windows.Forms.CheckBox
	Friend WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
	Friend WithEvents SSTab1 As System.Windows.Forms.TabControl
	Friend WithEvents chkHeader As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Friend WithEvents chkItemUser As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
#End Region 
End Class
