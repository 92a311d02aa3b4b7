' Stand-in for ActiveReports for .NET (namespace DataDynamics.ActiveReports), a commercial report
' engine that no registry serves. It holds what WellaVia's reports use: sections and their text
' box, label and picture controls placed in inches, and Run, which lays the sections out into
' pages of a Document that the viewer shows and the printer prints.
Imports System.ComponentModel
Imports System.IO
Imports DataDynamics.ActiveReports.Document

Namespace DataDynamics.ActiveReports

    Public Enum BorderLineStyle
        None
        Solid
    End Enum

    Public Enum SizeModes
        Stretch
        Zoom
    End Enum

    Public Enum GroupKeepTogether
        None
        FirstDetail
    End Enum

    Public Enum RepeatStyle
        None
        OnPage
    End Enum

    Public Enum NewPage
        None
        Before
        After
    End Enum

    ''' <summary>The four border lines of a control.</summary>
    Public Class Border
        Public Property BottomColor As Color = Color.Black
        Public Property BottomStyle As BorderLineStyle
        Public Property LeftColor As Color = Color.Black
        Public Property LeftStyle As BorderLineStyle
        Public Property RightColor As Color = Color.Black
        Public Property RightStyle As BorderLineStyle
        Public Property TopColor As Color = Color.Black
        Public Property TopStyle As BorderLineStyle

        Friend Function Copy() As Border
            Return DirectCast(MemberwiseClone(), Border)
        End Function
    End Class

    ''' <summary>A control of a section, placed in inches from the section's top left.</summary>
    Public MustInherit Class ARControl
        Implements ISupportInitialize

        Public Property Name As String
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public ReadOnly Property Border As New Border()

        ''' <summary>What the control shows now, to be drawn at the section's place.</summary>
        Friend MustOverride Function Snapshot(ByVal x As Single, ByVal y As Single) As PageItem

        Protected Function NewItem(ByVal x As Single, ByVal y As Single) As PageItem
            Dim item As New PageItem()
            item.Bounds = New RectangleF(x + Left, y + Top, Width, Height)
            item.Border = Border.Copy()
            Return item
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A control that shows text in a font, with a css-like Style.</summary>
    Public MustInherit Class TextControl
        Inherits ARControl

        Public Property Text As String
        Public Property Style As String = ""
        Public Property Font As Font = New Font("Arial", 10.0!)

        Protected Function TextItem(ByVal x As Single, ByVal y As Single, ByVal wrap As Boolean) As PageItem
            Dim item As PageItem = NewItem(x, y)
            item.Text = If(Text, "")
            If wrap AndAlso Font IsNot Nothing Then item.Text = WrappedText()
            item.Font = Font
            item.Wrap = wrap
            item.Alignment = StyleValue(Style, "text-align")
            item.BackColor = ParseColor(StyleValue(Style, "background-color"))
            Return item
        End Function

        ''' <summary>The text in the lines that it wraps to in the control's width.</summary>
        Friend Function WrappedText() As String
            Return PageItem.WrapText(If(Text, ""), Font, Math.Max(0, Width - 2 * PageItem.Padding))
        End Function

        ''' <summary>The value of one property of a css-like style, or "".</summary>
        Friend Shared Function StyleValue(ByVal style As String, ByVal name As String) As String
            For Each part As String In If(style, "").Split(";"c)
                Dim pos As Integer = part.IndexOf(":"c)
                If pos > 0 AndAlso part.Substring(0, pos).Trim().ToLowerInvariant() = name Then
                    Return part.Substring(pos + 1).Trim()
                End If
            Next
            Return ""
        End Function

        ''' <summary>rgb(r,g,b), #rrggbb or a colour name; Transparent when empty.</summary>
        Friend Shared Function ParseColor(ByVal value As String) As Color
            If value = "" Then Return Color.Transparent
            If value.StartsWith("rgb(") Then
                Dim parts As String() = value.Substring(4).TrimEnd(")"c).Split(","c)
                Return Color.FromArgb(CInt(parts(0)), CInt(parts(1)), CInt(parts(2)))
            End If
            Return ColorTranslator.FromHtml(value)
        End Function
    End Class

    Public Class TextBox
        Inherits TextControl

        Public Property MultiLine As Boolean = True

        Friend Overrides Function Snapshot(ByVal x As Single, ByVal y As Single) As PageItem
            Return TextItem(x, y, MultiLine)
        End Function

        ''' <summary>The height that the box grows to, to hold the lines that its text wraps to.</summary>
        Friend Function GrownHeight() As Single
            If Not MultiLine OrElse Font Is Nothing OrElse String.IsNullOrEmpty(Text) Then Return Height
            Dim nLines As Integer = WrappedText().Split(ControlChars.Lf).Length
            Return Math.Max(Height, nLines * Font.GetHeight(72.0!) / 72 + 2 * PageItem.Padding)
        End Function
    End Class

    Public Class Label
        Inherits TextControl

        Public Property HyperLink As String

        Friend Overrides Function Snapshot(ByVal x As Single, ByVal y As Single) As PageItem
            Return TextItem(x, y, True)
        End Function
    End Class

    Public Class Picture
        Inherits ARControl

        Public Property Image As Image
        Public Property ImageData As Stream
        Public Property HyperLink As String
        Public Property LineWeight As Single = 1.0!
        Public Property SizeMode As SizeModes

        Friend Overrides Function Snapshot(ByVal x As Single, ByVal y As Single) As PageItem
            Dim item As PageItem = NewItem(x, y)
            item.Image = Image
            item.SizeMode = SizeMode
            Return item
        End Function
    End Class

    Public Class ControlCollection
        Inherits List(Of ARControl)

        Public Sub AddRange(ByVal controls As ARControl())
            MyBase.AddRange(controls)
        End Sub
    End Class

    ''' <summary>
    ''' A band of the report. Format is raised each time the section is about to be laid out, so
    ''' that its controls can be filled then.
    ''' </summary>
    Public MustInherit Class Section
        Public Property Name As String
        Public Property Height As Single
        Public Property CanShrink As Boolean
        Public Property KeepTogether As Boolean
        Public Property Visible As Boolean = True
        Public Property NewPage As NewPage
        Public ReadOnly Property Controls As New ControlCollection()

        Public Event Format As EventHandler

        Friend Sub RaiseFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class Detail
        Inherits Section

        Public Property ColumnSpacing As Single
    End Class

    Public Class GroupHeader
        Inherits Section

        Public Property GroupKeepTogether As GroupKeepTogether
        Public Property RepeatStyle As RepeatStyle
    End Class

    Public Class GroupFooter
        Inherits Section
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class SectionCollection
        Inherits List(Of Section)
    End Class

    ''' <summary>The paper, in inches.</summary>
    Public Class PageSettings
        Public Property PaperHeight As Single = 11.0!
        Public Property PaperWidth As Single = 8.5!
        Public Property Margins As New Margins()
    End Class

    Public Class Margins
        Public Property Left As Single = 1.0!
        Public Property Right As Single = 1.0!
        Public Property Top As Single = 1.0!
        Public Property Bottom As Single = 1.0!
    End Class

    Public Class StyleSheet
        Inherits List(Of DDCssLib.StyleSheetRule)
    End Class

    ''' <summary>
    ''' An unbound report. Run raises ReportStart, lays out the headers before the Detail once,
    ''' the Detail once for each FetchData that leaves EOF False, and the footers after the last;
    ''' a section that no longer fits starts a new page, which repeats the headers whose
    ''' RepeatStyle is OnPage. The page header and footer are laid out on each page once the body
    ''' is, with PageNumber set, so that they can show page n of m.
    ''' </summary>
    Public Class ActiveReport3
        Inherits Component
        Implements ISupportInitialize

        Public Class FetchEventArgs
            Inherits EventArgs

            Public Property EOF As Boolean = True
        End Class

        Public Event ReportStart As EventHandler
        Public Event FetchData(ByVal sender As Object, ByVal eArgs As FetchEventArgs)

        Public ReadOnly Property Sections As New SectionCollection()
        Public ReadOnly Property PageSettings As New PageSettings()
        Public ReadOnly Property StyleSheet As New StyleSheet()
        Public Property PrintWidth As Single = 6.5!
        Public Property ScriptLanguage As String
        Public Property MasterReport As Boolean
        Public Property Document As New Document.Document("ARNet Document")
        Public Property PageNumber As Integer

        Private m_Page As Page
        Private m_Y As Single
        Private m_BreakPending As Boolean
        Private ReadOnly m_Repeated As New List(Of Section)

        Public Sub Run(Optional ByVal syncDocument As Boolean = False)
            Dim doc As New Document.Document(Document.Name)
            Document = doc
            m_Page = Nothing
            m_BreakPending = False
            m_Repeated.Clear()
            PageNumber = 0
            RaiseEvent ReportStart(Me, EventArgs.Empty)

            Dim detailIndex As Integer = Sections.FindIndex(Function(s) TypeOf s Is Detail)
            StartPage()
            For i As Integer = 0 To detailIndex - 1
                If TypeOf Sections(i) Is PageHeader Then Continue For
                Place(Sections(i))
                If TypeOf Sections(i) Is GroupHeader AndAlso
                    DirectCast(Sections(i), GroupHeader).RepeatStyle = RepeatStyle.OnPage Then
                    m_Repeated.Add(Sections(i))
                End If
            Next
            If detailIndex >= 0 Then
                Do
                    Dim args As New FetchEventArgs()
                    RaiseEvent FetchData(Me, args)
                    If args.EOF Then Exit Do
                    Place(Sections(detailIndex))
                Loop
            End If
            m_Repeated.Clear()
            For i As Integer = detailIndex + 1 To Sections.Count - 1
                If TypeOf Sections(i) Is PageFooter Then Continue For
                Place(Sections(i))
            Next

            ' Page header and footer, now that the number of pages is known.
            For n As Integer = 0 To doc.Pages.Count - 1
                PageNumber = n + 1
                m_Page = doc.Pages(n)
                For Each s As Section In Sections
                    If TypeOf s Is PageHeader Then
                        s.RaiseFormat()
                        PlaceAt(s, PageSettings.Margins.Top, s.Height)
                    ElseIf TypeOf s Is PageFooter Then
                        s.RaiseFormat()
                        PlaceAt(s, PageSettings.PaperHeight - PageSettings.Margins.Bottom - s.Height, s.Height)
                    End If
                Next
            Next
        End Sub

        Private Function BandHeight(Of T As Section)() As Single
            Dim s As Section = Sections.Find(Function(x) TypeOf x Is T)
            Return If(s Is Nothing OrElse Not s.Visible, 0.0!, s.Height)
        End Function

        Private Sub StartPage()
            m_Page = New Page(PageSettings.PaperWidth, PageSettings.PaperHeight)
            Document.Pages.Add(m_Page)
            PageNumber = Document.Pages.Count
            m_Y = PageSettings.Margins.Top + BandHeight(Of PageHeader)()
            m_BreakPending = False
            For Each s As Section In m_Repeated
                Place(s)
            Next
        End Sub

        Private Sub Place(ByVal s As Section)
            s.RaiseFormat()
            If Not s.Visible Then Return
            Dim bottom As Single = PageSettings.PaperHeight - PageSettings.Margins.Bottom - BandHeight(Of PageFooter)()
            Dim top As Single = PageSettings.Margins.Top + BandHeight(Of PageHeader)()
            ' The section grows with its tallest text box.
            Dim height As Single = s.Height
            For Each c As ARControl In s.Controls
                If c.Visible AndAlso TypeOf c Is TextBox Then height = Math.Max(height, c.Top + DirectCast(c, TextBox).GrownHeight())
            Next
            If m_BreakPending OrElse (s.NewPage = NewPage.Before AndAlso m_Y > top) OrElse
                (m_Y + height > bottom AndAlso m_Y > top) Then
                StartPage()
            End If
            PlaceAt(s, m_Y, height)
            m_Y += height
            If s.NewPage = NewPage.After Then m_BreakPending = True
        End Sub

        ''' <summary>
        ''' Puts what the section's controls show now on the page, at y, with the section grown to
        ''' height: a text box grows to its text, and to the section's bottom where it reaches it.
        ''' </summary>
        Private Sub PlaceAt(ByVal s As Section, ByVal y As Single, ByVal height As Single)
            If Not s.Visible Then Return
            For Each c As ARControl In s.Controls
                If Not c.Visible Then Continue For
                Dim item As PageItem = c.Snapshot(PageSettings.Margins.Left, y)
                If TypeOf c Is TextBox Then
                    Dim h As Single = If(c.Top + c.Height >= s.Height, height - c.Top, DirectCast(c, TextBox).GrownHeight())
                    item.Bounds = New RectangleF(item.Bounds.X, item.Bounds.Y, item.Bounds.Width, h)
                End If
                m_Page.Items.Add(item)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DDCssLib
    ''' <summary>A named style rule of a report's style sheet; kept, not applied.</summary>
    Public Class StyleSheetRule
        Public ReadOnly Property Text As String
        Public ReadOnly Property Name As String
        Public ReadOnly Property Parent As String

        Public Sub New(ByVal text As String, ByVal name As String, Optional ByVal parent As String = Nothing)
            Me.Text = text
            Me.Name = name
            Me.Parent = parent
        End Sub
    End Class
End Namespace
