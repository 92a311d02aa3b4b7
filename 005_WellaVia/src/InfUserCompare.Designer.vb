Partial Class InfUserCompare
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		AddHandler chkFooter.CheckStateChanged, AddressOf chkFooter_CheckStateChanged
		AddHandler chkHeader.CheckStateChanged, AddressOf chkHeader_CheckStateChanged
	End Sub
	'UserControl overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Line2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents _chkHeader_0 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkHeader_1 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkHeader_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkHeader_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFooter As System.Windows.Forms.CheckBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Friend WithEvents SSTab1 As System.Windows.Forms.TabControl
    Friend WithEvents chkHeader As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.SSTab1 = New System.Windows.Forms.TabControl
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me._chkHeader_0 = New System.Windows.Forms.CheckBox
        Me._chkHeader_1 = New System.Windows.Forms.CheckBox
        Me._chkHeader_2 = New System.Windows.Forms.CheckBox
        Me._chkHeader_3 = New System.Windows.Forms.CheckBox
        Me.chkFooter = New System.Windows.Forms.CheckBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Line1 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.chkHeader = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        CType(Me.chkHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(42, 18)
        Me.SSTab1.Location = New System.Drawing.Point(0, 0)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.Size = New System.Drawing.Size(338, 193)
        Me.SSTab1.TabIndex = 0
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.Controls.Add(Me.Label3)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label2)
        Me._SSTab1_TabPage0.Controls.Add(Me._chkHeader_0)
        Me._SSTab1_TabPage0.Controls.Add(Me._chkHeader_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._chkHeader_2)
        Me._SSTab1_TabPage0.Controls.Add(Me._chkHeader_3)
        Me._SSTab1_TabPage0.Controls.Add(Me.chkFooter)
        Me._SSTab1_TabPage0.Controls.Add(Me.txtTitle)
        Me._SSTab1_TabPage0.Controls.Add(Me.Line1)
        Me._SSTab1_TabPage0.Controls.Add(Me.Line2)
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
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(10, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(0, 17)
        Me.Label3.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(10, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(0, 17)
        Me.Label2.TabIndex = 8
        '
        '_chkHeader_0
        '
        Me._chkHeader_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkHeader_0.Checked = True
        Me._chkHeader_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkHeader_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHeader_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHeader_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHeader.SetIndex(Me._chkHeader_0, CType(0, Short))
        Me._chkHeader_0.Location = New System.Drawing.Point(22, 24)
        Me._chkHeader_0.Name = "_chkHeader_0"
        Me._chkHeader_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHeader_0.Size = New System.Drawing.Size(98, 17)
        Me._chkHeader_0.TabIndex = 2
        '
        '_chkHeader_1
        '
        Me._chkHeader_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkHeader_1.Checked = True
        Me._chkHeader_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkHeader_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHeader_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me._chkHeader_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me._chkHeader_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.chkFooter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFooter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkFooter.Location = New System.Drawing.Point(22, 144)
        Me.chkFooter.Name = "chkFooter"
        Me.chkFooter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkFooter.Size = New System.Drawing.Size(98, 17)
        Me.chkFooter.TabIndex = 6
        '
        'txtTitle
        '
        Me.txtTitle.AcceptsReturn = True
        Me.txtTitle.AutoSize = False
        Me.txtTitle.BackColor = System.Drawing.SystemColors.Window
        Me.txtTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTitle.Location = New System.Drawing.Point(120, 24)
        Me.txtTitle.MaxLength = 40
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTitle.Size = New System.Drawing.Size(184, 18)
        Me.txtTitle.TabIndex = 1
        Me.txtTitle.Text = ""
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(27, 14)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(292, 1)
        Me.Line1.TabIndex = 8
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(27, 134)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(292, 1)
        Me.Line2.TabIndex = 0
        '
        'InfUserCompare
        '
        Me.Controls.Add(Me.SSTab1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "InfUserCompare"
        Me.Size = New System.Drawing.Size(330, 194)
        Me.SSTab1.ResumeLayout(False)
        Me._SSTab1_TabPage0.ResumeLayout(False)
        CType(Me.chkHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
