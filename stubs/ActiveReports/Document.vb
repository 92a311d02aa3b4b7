' Stand-in for ActiveReports for .NET (namespace DataDynamics.ActiveReports.Document): the laid-out
' pages of a report run, each kept as what is to be drawn, so that the viewer and the printer draw
' the same, and the printer that prints them.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Namespace DataDynamics.ActiveReports.Document

    ''' <summary>One drawn thing of a page: text, an image or both, with its box and borders.</summary>
    Public Class PageItem
        Public Property Bounds As RectangleF
        Public Property Text As String
        Public Property Font As Font
        Public Property Wrap As Boolean
        Public Property Alignment As String = ""
        Public Property BackColor As Color = Color.Transparent
        Public Property Image As Image
        Public Property SizeMode As SizeModes
        Public Property Border As Border

        ''' <summary>
        ''' Draws the item on g, whose units are upi to the inch, with the page's top left at
        ''' (ox, oy) in those units.
        ''' </summary>
        Public Sub Draw(ByVal g As Graphics, ByVal upi As Single, ByVal ox As Single, ByVal oy As Single)
            Dim Bounds As New RectangleF(ox + Me.Bounds.X * upi, oy + Me.Bounds.Y * upi, Me.Bounds.Width * upi, Me.Bounds.Height * upi)
            If BackColor.A > 0 Then
                Using b As New SolidBrush(BackColor)
                    g.FillRectangle(b, Bounds)
                End Using
            End If
            If Image IsNot Nothing Then
                Dim r As RectangleF = Bounds
                If SizeMode = SizeModes.Zoom AndAlso Image.Width > 0 AndAlso Image.Height > 0 Then
                    Dim scale As Single = Math.Min(Bounds.Width / Image.Width, Bounds.Height / Image.Height)
                    r = New RectangleF(Bounds.X, Bounds.Y, Image.Width * scale, Image.Height * scale)
                End If
                g.DrawImage(Image, r)
            End If
            If Not String.IsNullOrEmpty(Text) AndAlso Font IsNot Nothing Then
                ' Each line is placed here and drawn at a point: Mono's printing draws no text laid
                ' out in a rectangle. Mono also draws a font as if g's unit were a pixel, so the font
                ' is scaled until a line takes the height that the font's metrics give on g.
                Dim lineHeight As Single = Font.GetHeight(g)
                Using drawFont As New Font(Font.FontFamily, Font.Size * lineHeight / g.MeasureString("Ag", Font).Height, Font.Style)
                    Dim lines As String() = Text.Replace(vbCrLf, vbLf).Split(ControlChars.Lf)
                    If Not Wrap Then lines = New String() {String.Join(" ", lines)}
                    Dim inner As New RectangleF(Bounds.X + Padding * upi, Bounds.Y, Math.Max(0, Bounds.Width - 2 * Padding * upi), Bounds.Height)
                    Dim y As Single = inner.Y + (inner.Height - lineHeight * lines.Length) / 2
                    For Each line As String In lines
                        ' Wrapped text was broken into lines that fit; a single line is cut to fit.
                        Dim width As Single = g.MeasureString(line, drawFont).Width
                        While Not Wrap AndAlso line.Length > 0 AndAlso width > inner.Width
                            line = line.Substring(0, line.Length - 1)
                            width = g.MeasureString(line, drawFont).Width
                        End While
                        Dim x As Single = inner.X
                        Select Case Alignment.ToLowerInvariant()
                            Case "center" : x = inner.X + (inner.Width - width) / 2
                            Case "right" : x = inner.Right - width
                        End Select
                        g.DrawString(line, drawFont, Brushes.Black, x, y)
                        y += lineHeight
                    Next
                End Using
            End If
            Dim w As Single = 0.01! * upi
            DrawLine(g, w, Border.TopStyle, Border.TopColor, Bounds.Left, Bounds.Top, Bounds.Right, Bounds.Top)
            DrawLine(g, w, Border.BottomStyle, Border.BottomColor, Bounds.Left, Bounds.Bottom, Bounds.Right, Bounds.Bottom)
            DrawLine(g, w, Border.LeftStyle, Border.LeftColor, Bounds.Left, Bounds.Top, Bounds.Left, Bounds.Bottom)
            DrawLine(g, w, Border.RightStyle, Border.RightColor, Bounds.Right, Bounds.Top, Bounds.Right, Bounds.Bottom)
        End Sub

        ''' <summary>The room left of and right of the text in its box, in inches.</summary>
        Friend Const Padding As Single = 0.03!

        Private Shared ReadOnly s_Measure As Graphics = Graphics.FromImage(New Bitmap(1, 1))

        ''' <summary>
        ''' The text in the lines that it takes in a width of so many inches: broken at its own line
        ''' breaks, then between words, and within a word that is wider than the width.
        ''' </summary>
        Friend Shared Function WrapText(ByVal text As String, ByVal font As Font, ByVal width As Single) As String
            Dim result As New List(Of String)
            For Each paragraph As String In text.Replace(vbCrLf, vbLf).Split(ControlChars.Lf)
                Dim line As String = ""
                For Each word As String In paragraph.Split(" "c)
                    Dim candidate As String = If(line = "", word, line & " " & word)
                    If line <> "" AndAlso TextWidth(candidate, font) > width Then
                        result.Add(line)
                        candidate = word
                    End If
                    While candidate.Length > 1 AndAlso TextWidth(candidate, font) > width
                        Dim n As Integer = candidate.Length - 1
                        While n > 1 AndAlso TextWidth(candidate.Substring(0, n), font) > width
                            n -= 1
                        End While
                        result.Add(candidate.Substring(0, n))
                        candidate = candidate.Substring(n)
                    End While
                    line = candidate
                Next
                result.Add(line)
            Next
            Return String.Join(vbCrLf, result)
        End Function

        ''' <summary>The width of a line of text in inches.</summary>
        Private Shared Function TextWidth(ByVal text As String, ByVal font As Font) As Single
            Return s_Measure.MeasureString(text, font).Width / s_Measure.DpiX
        End Function

        Private Shared Sub DrawLine(ByVal g As Graphics, ByVal width As Single, ByVal style As BorderLineStyle, ByVal color As Color,
                                    ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
            If style = BorderLineStyle.None Then Return
            Using p As New Pen(color, width)
                g.DrawLine(p, x1, y1, x2, y2)
            End Using
        End Sub
    End Class

    ''' <summary>One page: its paper size in inches and what is drawn on it.</summary>
    Public Class Page
        Public ReadOnly Property Width As Single
        Public ReadOnly Property Height As Single
        Public ReadOnly Property Items As New List(Of PageItem)

        Public Sub New(ByVal width As Single, ByVal height As Single)
            Me.Width = width
            Me.Height = height
        End Sub

        ''' <summary>Draws the page with its top left at (ox, oy) inches on g.</summary>
        Public Sub Draw(ByVal g As Graphics, Optional ByVal ox As Single = 0, Optional ByVal oy As Single = 0)
            Dim upi As Single
            Select Case g.PageUnit
                Case GraphicsUnit.Display : upi = 100
                Case GraphicsUnit.Inch : upi = 1
                Case GraphicsUnit.Point : upi = 72
                Case GraphicsUnit.Document : upi = 300
                Case GraphicsUnit.Millimeter : upi = 25.4!
                Case Else : upi = g.DpiX
            End Select
            For Each item As PageItem In Items
                item.Draw(g, upi, ox * upi, oy * upi)
            Next
        End Sub
    End Class

    Public Class PagesCollection
        Inherits List(Of Page)
    End Class

    ''' <summary>
    ''' A PrintDocument whose PrintPage draws the document's pages in turn, within the page
    ''' range when the settings ask for some pages.
    ''' </summary>
    Public Class Printer
        Inherits PrintDocument

        Private ReadOnly m_Document As Document
        Private m_Next As Integer
        Private m_Last As Integer

        Friend Sub New(ByVal document As Document)
            m_Document = document
        End Sub

        Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
            MyBase.OnBeginPrint(e)
            m_Next = 0
            m_Last = m_Document.Pages.Count - 1
            If PrinterSettings.PrintRange = PrintRange.SomePages Then
                m_Next = Math.Max(0, PrinterSettings.FromPage - 1)
                m_Last = Math.Min(m_Last, PrinterSettings.ToPage - 1)
            End If
        End Sub

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            If m_Next <= m_Last Then
                ' In points, Mono's printing places text where it places lines.
                e.Graphics.PageUnit = GraphicsUnit.Point
                m_Document.Pages(m_Next).Draw(e.Graphics)
            End If
            m_Next += 1
            e.HasMorePages = m_Next <= m_Last
        End Sub
    End Class

    ''' <summary>The pages of a report run, and the printer that prints them.</summary>
    Public Class Document
        Public ReadOnly Property Name As String
        Public ReadOnly Property Pages As New PagesCollection()
        Public ReadOnly Property Printer As Printer

        Public Sub New(ByVal name As String)
            Me.Name = name
            Printer = New Printer(Me)
            Printer.DocumentName = name
        End Sub

        ''' <summary>Prints the pages on Printer's settings, after the print dialog if asked.</summary>
        Public Sub Print(ByVal showPrintDialog As Boolean, ByVal showPrintProgressDialog As Boolean, ByVal usePrintingThread As Boolean)
            If showPrintDialog Then
                Using dialog As New PrintDialog()
                    dialog.Document = Printer
                    If dialog.ShowDialog() <> DialogResult.OK Then Return
                End Using
            End If
            Printer.Print()
        End Sub
    End Class
End Namespace
