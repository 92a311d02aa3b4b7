Partial Class InfTrace

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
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
    Friend WithEvents Line6 As System.Windows.Forms.Label
    Friend WithEvents Line5 As System.Windows.Forms.Label
    Friend WithEvents Line4 As System.Windows.Forms.Label
    Friend WithEvents Line3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkItemEtc As System.Windows.Forms.CheckBox
    Friend WithEvents _chkItemGraph_1 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkItemGraph_0 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkItemUser_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkItemUser_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkItemUser_1 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkItemUser_0 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkItemUser_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItemOverlap As System.Windows.Forms.CheckBox
    Friend WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents SSTab1 As System.Windows.Forms.TabControl
    Friend WithEvents chkHeader As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Friend WithEvents chkItemGraph As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Friend WithEvents chkItemUser As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SSTab1 = New System.Windows.Forms.TabControl
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkFooter = New System.Windows.Forms.CheckBox
        Me._chkHeader_3 = New System.Windows.Forms.CheckBox
        Me._chkHeader_2 = New System.Windows.Forms.CheckBox
        Me._chkHeader_1 = New System.Windows.Forms.CheckBox
        Me._chkHeader_0 = New System.Windows.Forms.CheckBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Line1 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.chkItemEtc = New System.Windows.Forms.CheckBox
        Me._chkItemUser_4 = New System.Windows.Forms.CheckBox
        Me._chkItemUser_3 = New System.Windows.Forms.CheckBox
        Me._chkItemUser_2 = New System.Windows.Forms.CheckBox
        Me._chkItemUser_1 = New System.Windows.Forms.CheckBox
        Me._chkItemUser_0 = New System.Windows.Forms.CheckBox
        Me._chkItemGraph_1 = New System.Windows.Forms.CheckBox
        Me._chkItemGraph_0 = New System.Windows.Forms.CheckBox
        Me.chkItemOverlap = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Line6 = New System.Windows.Forms.Label
        Me.Line4 = New System.Windows.Forms.Label
        Me.Line5 = New System.Windows.Forms.Label
        Me.Line3 = New System.Windows.Forms.Label
        Me.chkHeader = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.chkItemGraph = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.chkItemUser = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        Me._SSTab1_TabPage1.SuspendLayout()
        CType(Me.chkHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkItemGraph, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.Size = New System.Drawing.Size(338, 193)
        Me.SSTab1.TabIndex = 0
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.Controls.Add(Me.Label3)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label2)
        Me._SSTab1_TabPage0.Controls.Add(Me.chkFooter)
        Me._SSTab1_TabPage0.Controls.Add(Me._chkHeader_3)
        Me._SSTab1_TabPage0.Controls.Add(Me._chkHeader_2)
        Me._SSTab1_TabPage0.Controls.Add(Me._chkHeader_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._chkHeader_0)
        Me._SSTab1_TabPage0.Controls.Add(Me.txtTitle)
        Me._SSTab1_TabPage0.Controls.Add(Me.Line1)
        Me._SSTab1_TabPage0.Controls.Add(Me.Line2)
        Me._SSTab1_TabPage0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.Label3.TabIndex = 18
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
        Me.Label2.TabIndex = 19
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
        Me.txtTitle.TabIndex = 2
        Me.txtTitle.Text = ""
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(27, 14)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(292, 1)
        Me.Line1.TabIndex = 1
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(27, 134)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(292, 1)
        Me.Line2.TabIndex = 0
        '
        '_SSTab1_TabPage1
        '
        Me._SSTab1_TabPage1.Controls.Add(Me.chkItemEtc)
        Me._SSTab1_TabPage1.Controls.Add(Me._chkItemUser_4)
        Me._SSTab1_TabPage1.Controls.Add(Me._chkItemUser_3)
        Me._SSTab1_TabPage1.Controls.Add(Me._chkItemUser_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._chkItemUser_1)
        Me._SSTab1_TabPage1.Controls.Add(Me._chkItemUser_0)
        Me._SSTab1_TabPage1.Controls.Add(Me._chkItemGraph_1)
        Me._SSTab1_TabPage1.Controls.Add(Me._chkItemGraph_0)
        Me._SSTab1_TabPage1.Controls.Add(Me.chkItemOverlap)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label4)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label1)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label5)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label6)
        Me._SSTab1_TabPage1.Controls.Add(Me.Line6)
        Me._SSTab1_TabPage1.Controls.Add(Me.Line4)
        Me._SSTab1_TabPage1.Controls.Add(Me.Line5)
        Me._SSTab1_TabPage1.Controls.Add(Me.Line3)
        Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Size = New System.Drawing.Size(330, 167)
        Me._SSTab1_TabPage1.TabIndex = 1
        '
        'chkItemEtc
        '
        Me.chkItemEtc.BackColor = System.Drawing.SystemColors.Control
        Me.chkItemEtc.Checked = True
        Me.chkItemEtc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemEtc.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkItemEtc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkItemEtc.Location = New System.Drawing.Point(24, 149)
        Me.chkItemEtc.Name = "chkItemEtc"
        Me.chkItemEtc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkItemEtc.Size = New System.Drawing.Size(120, 17)
        Me.chkItemEtc.TabIndex = 15
        '
        '_chkItemUser_4
        '
        Me._chkItemUser_4.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemUser_4.Checked = True
        Me._chkItemUser_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkItemUser_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemUser_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkItemUser.SetIndex(Me._chkItemUser_4, CType(4, Short))
        Me._chkItemUser_4.Location = New System.Drawing.Point(184, 119)
        Me._chkItemUser_4.Name = "_chkItemUser_4"
        Me._chkItemUser_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemUser_4.Size = New System.Drawing.Size(120, 17)
        Me._chkItemUser_4.TabIndex = 14
        Me._chkItemUser_4.Visible = False
        '
        '_chkItemUser_3
        '
        Me._chkItemUser_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemUser_3.Checked = True
        Me._chkItemUser_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkItemUser_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemUser_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkItemUser.SetIndex(Me._chkItemUser_3, CType(3, Short))
        Me._chkItemUser_3.Location = New System.Drawing.Point(184, 103)
        Me._chkItemUser_3.Name = "_chkItemUser_3"
        Me._chkItemUser_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemUser_3.Size = New System.Drawing.Size(120, 17)
        Me._chkItemUser_3.TabIndex = 13
        Me._chkItemUser_3.Visible = False
        '
        '_chkItemUser_2
        '
        Me._chkItemUser_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemUser_2.Checked = True
        Me._chkItemUser_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkItemUser_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemUser_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkItemUser.SetIndex(Me._chkItemUser_2, CType(2, Short))
        Me._chkItemUser_2.Location = New System.Drawing.Point(40, 119)
        Me._chkItemUser_2.Name = "_chkItemUser_2"
        Me._chkItemUser_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemUser_2.Size = New System.Drawing.Size(128, 17)
        Me._chkItemUser_2.TabIndex = 12
        Me._chkItemUser_2.Visible = False
        '
        '_chkItemUser_1
        '
        Me._chkItemUser_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemUser_1.Checked = True
        Me._chkItemUser_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkItemUser_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemUser_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkItemUser.SetIndex(Me._chkItemUser_1, CType(1, Short))
        Me._chkItemUser_1.Location = New System.Drawing.Point(40, 103)
        Me._chkItemUser_1.Name = "_chkItemUser_1"
        Me._chkItemUser_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemUser_1.Size = New System.Drawing.Size(128, 17)
        Me._chkItemUser_1.TabIndex = 11
        Me._chkItemUser_1.Visible = False
        '
        '_chkItemUser_0
        '
        Me._chkItemUser_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemUser_0.Checked = True
        Me._chkItemUser_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkItemUser_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemUser_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkItemUser.SetIndex(Me._chkItemUser_0, CType(0, Short))
        Me._chkItemUser_0.Location = New System.Drawing.Point(22, 87)
        Me._chkItemUser_0.Name = "_chkItemUser_0"
        Me._chkItemUser_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemUser_0.Size = New System.Drawing.Size(122, 17)
        Me._chkItemUser_0.TabIndex = 10
        Me._chkItemUser_0.Visible = False
        '
        '_chkItemGraph_1
        '
        Me._chkItemGraph_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemGraph_1.Checked = True
        Me._chkItemGraph_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkItemGraph_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemGraph_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkItemGraph.SetIndex(Me._chkItemGraph_1, CType(1, Short))
        Me._chkItemGraph_1.Location = New System.Drawing.Point(152, 55)
        Me._chkItemGraph_1.Name = "_chkItemGraph_1"
        Me._chkItemGraph_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemGraph_1.Size = New System.Drawing.Size(160, 17)
        Me._chkItemGraph_1.TabIndex = 9
        '
        '_chkItemGraph_0
        '
        Me._chkItemGraph_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkItemGraph_0.Checked = True
        Me._chkItemGraph_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chkItemGraph_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkItemGraph_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkItemGraph.SetIndex(Me._chkItemGraph_0, CType(0, Short))
        Me._chkItemGraph_0.Location = New System.Drawing.Point(22, 55)
        Me._chkItemGraph_0.Name = "_chkItemGraph_0"
        Me._chkItemGraph_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkItemGraph_0.Size = New System.Drawing.Size(106, 17)
        Me._chkItemGraph_0.TabIndex = 8
        '
        'chkItemOverlap
        '
        Me.chkItemOverlap.BackColor = System.Drawing.SystemColors.Control
        Me.chkItemOverlap.Checked = True
        Me.chkItemOverlap.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemOverlap.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkItemOverlap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkItemOverlap.Location = New System.Drawing.Point(24, 21)
        Me.chkItemOverlap.Name = "chkItemOverlap"
        Me.chkItemOverlap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkItemOverlap.Size = New System.Drawing.Size(203, 17)
        Me.chkItemOverlap.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(10, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(0, 17)
        Me.Label4.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(10, 135)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(0, 17)
        Me.Label1.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(10, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(0, 17)
        Me.Label5.TabIndex = 20
        Me.Label5.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(10, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(0, 17)
        Me.Label6.TabIndex = 21
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line6.Location = New System.Drawing.Point(27, 12)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(292, 1)
        Me.Line6.TabIndex = 0
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.Location = New System.Drawing.Point(27, 46)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(292, 1)
        Me.Line4.TabIndex = 2
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.Location = New System.Drawing.Point(27, 78)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(292, 1)
        Me.Line5.TabIndex = 1
        Me.Line5.Visible = False
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Location = New System.Drawing.Point(27, 142)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(292, 1)
        Me.Line3.TabIndex = 3
        '
        'InfTrace
        '
        Me.Controls.Add(Me.SSTab1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "InfTrace"
        Me.Size = New System.Drawing.Size(330, 194)
        Me.SSTab1.ResumeLayout(False)
        Me._SSTab1_TabPage0.ResumeLayout(False)
        Me._SSTab1_TabPage1.ResumeLayout(False)
        CType(Me.chkHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkItemGraph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkItemUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
