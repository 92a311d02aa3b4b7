Partial Class PrintPreview
	Inherits System.Windows.Forms.Form

	'Form の dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer

	Friend WithEvents ActRpViewer As DataDynamics.ActiveReports.Viewer.Viewer

	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PrintPreview))
        Me.ActRpViewer = New DataDynamics.ActiveReports.Viewer.Viewer
        Me.SuspendLayout()
        '
        'ActRpViewer
        '
        Me.ActRpViewer.BackColor = System.Drawing.SystemColors.Control
        Me.ActRpViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ActRpViewer.Document = New DataDynamics.ActiveReports.Document.Document("ARNet Document")
        Me.ActRpViewer.Location = New System.Drawing.Point(0, 0)
        Me.ActRpViewer.Name = "ActRpViewer"
        Me.ActRpViewer.ReportViewer.CurrentPage = 0
        Me.ActRpViewer.ReportViewer.MultiplePageCols = 3
        Me.ActRpViewer.ReportViewer.MultiplePageRows = 2
        Me.ActRpViewer.ReportViewer.ViewType = DataDynamics.ActiveReports.Viewer.ViewType.Normal
        Me.ActRpViewer.Size = New System.Drawing.Size(776, 654)
        Me.ActRpViewer.TabIndex = 0
        Me.ActRpViewer.TableOfContents.Text = "Table Of Contents"
        Me.ActRpViewer.TableOfContents.Width = 200
        Me.ActRpViewer.TabTitleLength = 35
        Me.ActRpViewer.Toolbar.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'PrintPreview
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(776, 654)
        Me.Controls.Add(Me.ActRpViewer)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PrintPreview"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
End Class
