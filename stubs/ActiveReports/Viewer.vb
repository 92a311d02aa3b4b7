' Stand-in for ActiveReports for .NET (namespaces DataDynamics.ActiveReports.Viewer and
' DataDynamics.ActiveReports.Toolbar): a viewer that shows a report Document's pages under a
' toolbar of tools. A click on a tool raises ToolClick with the tool; the default tools are only
' there to be shown, hidden or removed.
Imports DataDynamics.ActiveReports.Toolbar

Namespace DataDynamics.ActiveReports.Toolbar

    ''' <summary>A tool of the toolbar.</summary>
    Public Class Tool
        Private m_Caption As String = ""
        Private m_ToolTip As String = ""
        Private m_Visible As Boolean = True

        Friend Event Changed As EventHandler

        Public Property Id As Integer

        Public Property Caption As String
            Get
                Return m_Caption
            End Get
            Set(ByVal value As String)
                m_Caption = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return m_ToolTip
            End Get
            Set(ByVal value As String)
                m_ToolTip = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(ByVal value As Boolean)
                m_Visible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Enum ButtonStyle
        Text
        Icon
        TextAndIcon
    End Enum

    ''' <summary>A push button; ImageIndex picks one of the toolbar's icons (-1 for none).</summary>
    Public Class Button
        Inherits Tool

        Public Property ImageIndex As Integer = -1
        Public Property ButtonStyle As ButtonStyle = ButtonStyle.Text
    End Class

    ''' <summary>The tools in order; Changed follows every change of the list or of a tool.</summary>
    Public Class ToolsCollection
        Private ReadOnly m_Tools As New List(Of Tool)

        Friend Event Changed As EventHandler

        Public ReadOnly Property Count As Integer
            Get
                Return m_Tools.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Tool
            Get
                Return m_Tools(index)
            End Get
        End Property

        ''' <summary>The tool with that Id, or Nothing.</summary>
        Public Function ToolById(ByVal id As Integer) As Tool
            Return m_Tools.Find(Function(t) t.Id = id)
        End Function

        Public Sub Add(ByVal tool As Tool)
            Insert(m_Tools.Count, tool)
        End Sub

        Public Sub Insert(ByVal index As Integer, ByVal tool As Tool)
            m_Tools.Insert(index, tool)
            AddHandler tool.Changed, AddressOf OnChanged
            OnChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub RemoveAt(ByVal index As Integer)
            RemoveHandler m_Tools(index).Changed, AddressOf OnChanged
            m_Tools.RemoveAt(index)
            OnChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub OnChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class Toolbar
        Public ReadOnly Property Tools As New ToolsCollection()
        Public Property Font As Font = New Font("Arial", 9.0!)
    End Class

    Public Class ToolClickEventArgs
        Inherits EventArgs

        Public ReadOnly Property Tool As Tool

        Public Sub New(ByVal tool As Tool)
            Me.Tool = tool
        End Sub
    End Class
End Namespace

Namespace DataDynamics.ActiveReports.Viewer

    Public Enum ViewType
        Normal
    End Enum

    ''' <summary>
    ''' Each property here only keeps its value, and nothing in this stub reads any of them. Setting
    ''' CurrentPage therefore moves to no page, and MultiplePageCols, MultiplePageRows and ViewType
    ''' leave the canvas drawing every page one under another. In ActiveReports, CurrentPage goes to
    ''' that page and the others change how the pages are laid out.
    ''' </summary>
    Public Class ReportViewer
        Public Property CurrentPage As Integer
        Public Property MultiplePageCols As Integer
        Public Property MultiplePageRows As Integer
        Public Property ViewType As ViewType
    End Class

    ''' <summary>
    ''' Text and Width are only kept here, and no contents pane is shown, whereas ActiveReports uses
    ''' them for its table-of-contents pane beside the pages.
    ''' </summary>
    Public Class TableOfContents
        Public Property Text As String
        Public Property Width As Integer
    End Class

    ''' <summary>
    ''' Shows the Document's pages one under another, scrolled, under the toolbar. As a
    ''' UserControl, its Load comes when it is first shown.
    ''' </summary>
    Public Class Viewer
        Inherits UserControl

        Private Const Gap As Single = 0.25!
        Private ReadOnly m_Strip As New ToolStrip()
        Private ReadOnly m_Canvas As New Canvas(Me)
        Private ReadOnly m_Scroller As New Panel()
        Private ReadOnly m_Icons As New ImageList()
        Private m_Document As Document.Document

        Public Event ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs)

        Public ReadOnly Property Toolbar As New Toolbar.Toolbar()
        Public ReadOnly Property ReportViewer As New ReportViewer()
        Public ReadOnly Property TableOfContents As New TableOfContents()
        Public Property TabTitleLength As Integer

        Public Sub New()
            Dim captions As String() = {"Contents", "Print", "Print", "Copy", "Find", "Single page",
                "Multiple pages", "Continuous", "Zoom out", "Zoom in", "Zoom", "First page",
                "Previous page", "Next page", "Last page", "Page", "Back", "Forward", "Annotations",
                "Select", "Export", "Send", "Save", "Open"}
            For i As Integer = 0 To captions.Length - 1
                Toolbar.Tools.Add(New Button() With {.Id = i + 1, .Caption = captions(i), .ToolTip = captions(i)})
            Next
            m_Icons.ImageSize = New Size(16, 16)
            m_Icons.Images.Add(DrawIcon(False))
            m_Icons.Images.Add(DrawIcon(True))
            m_Strip.ImageList = m_Icons
            m_Strip.Dock = DockStyle.Top
            m_Scroller.Dock = DockStyle.Fill
            m_Scroller.AutoScroll = True
            m_Scroller.BackColor = SystemColors.AppWorkspace
            m_Scroller.Controls.Add(m_Canvas)
            Controls.Add(m_Scroller)
            Controls.Add(m_Strip)
            AddHandler Toolbar.Tools.Changed, Sub() RebuildToolbar()
            RebuildToolbar()
        End Sub

        Public Property Document As Document.Document
            Get
                Return m_Document
            End Get
            Set(ByVal value As Document.Document)
                m_Document = value
                m_Canvas.Relayout()
            End Set
        End Property

        ''' <summary>Icon 1 is a printer; icon 0 a blank page.</summary>
        Private Shared Function DrawIcon(ByVal printer As Boolean) As Image
            Dim b As New Bitmap(16, 16)
            Using g As Graphics = Graphics.FromImage(b)
                If printer Then
                    g.FillRectangle(Brushes.White, 4, 1, 8, 6)
                    g.DrawRectangle(Pens.Black, 4, 1, 8, 6)
                    g.FillRectangle(Brushes.Gray, 1, 6, 14, 6)
                    g.DrawRectangle(Pens.Black, 1, 6, 14, 6)
                    g.FillRectangle(Brushes.White, 4, 10, 8, 5)
                    g.DrawRectangle(Pens.Black, 4, 10, 8, 5)
                Else
                    g.FillRectangle(Brushes.White, 3, 1, 10, 14)
                    g.DrawRectangle(Pens.Black, 3, 1, 10, 14)
                End If
            End Using
            Return b
        End Function

        Private Sub RebuildToolbar()
            m_Strip.Items.Clear()
            m_Strip.Font = Toolbar.Font
            For i As Integer = 0 To Toolbar.Tools.Count - 1
                Dim tool As Tool = Toolbar.Tools(i)
                Dim item As New ToolStripButton(tool.Caption)
                item.ToolTipText = tool.ToolTip
                item.Visible = tool.Visible
                Dim b As Button = TryCast(tool, Button)
                If b IsNot Nothing AndAlso b.ImageIndex >= 0 Then
                    item.ImageIndex = b.ImageIndex
                    item.DisplayStyle = If(b.ButtonStyle = ButtonStyle.TextAndIcon,
                        ToolStripItemDisplayStyle.ImageAndText, ToolStripItemDisplayStyle.Image)
                Else
                    item.DisplayStyle = ToolStripItemDisplayStyle.Text
                End If
                AddHandler item.Click, Sub() RaiseEvent ToolClick(Me, New ToolClickEventArgs(tool))
                m_Strip.Items.Add(item)
            Next
        End Sub

        ''' <summary>The pages, drawn at the screen's resolution.</summary>
        Private Class Canvas
            Inherits Control

            Private ReadOnly m_Viewer As Viewer

            Public Sub New(ByVal viewer As Viewer)
                m_Viewer = viewer
                DoubleBuffered = True
                BackColor = SystemColors.AppWorkspace
            End Sub

            Private ReadOnly Property Pages As List(Of Document.Page)
                Get
                    If m_Viewer.m_Document Is Nothing Then Return New List(Of Document.Page)
                    Return m_Viewer.m_Document.Pages
                End Get
            End Property

            Public Sub Relayout()
                Dim width As Single = 0, height As Single = Gap
                For Each p As Document.Page In Pages
                    width = Math.Max(width, p.Width)
                    height += p.Height + Gap
                Next
                Using g As Graphics = CreateGraphics()
                    Size = New Size(CInt((width + 2 * Gap) * g.DpiX), CInt(height * g.DpiY))
                End Using
                Invalidate()
            End Sub

            Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
                MyBase.OnPaint(e)
                Dim y As Single = Gap
                Dim dpi As Single = e.Graphics.DpiX
                For Each p As Document.Page In Pages
                    e.Graphics.FillRectangle(Brushes.White, Gap * dpi, y * dpi, p.Width * dpi, p.Height * dpi)
                    p.Draw(e.Graphics, Gap, y)
                    y += p.Height + Gap
                Next
            End Sub
        End Class
    End Class
End Namespace
