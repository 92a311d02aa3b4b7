' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6), which
' this machine doesn't have and no registry serves. It holds only what WellaVia calls: the
' designers' check box and option button arrays, the font and Format helpers, CopyArray and
' FixedLengthString.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Globalization
Imports System.Text

Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' The helpers, reached as VB6.Name or, where the namespace is imported, by the bare name.
    ''' </summary>
    Public Module Support

        ''' <summary>A new font like CurrentFont with another family name.</summary>
        Public Function FontChangeName(ByVal CurrentFont As Font, ByVal Name As String) As Font
            Return New Font(Name, CurrentFont.Size, CurrentFont.Style, CurrentFont.Unit, CurrentFont.GdiCharSet)
        End Function

        ''' <summary>A new font like CurrentFont with another size.</summary>
        Public Function FontChangeSize(ByVal CurrentFont As Font, ByVal Size As Decimal) As Font
            Return New Font(CurrentFont.FontFamily.Name, CSng(Size), CurrentFont.Style, CurrentFont.Unit, CurrentFont.GdiCharSet)
        End Function

        ''' <summary>
        ''' Formats a date or time with a VB6 pattern: yyyy, yy, mm, dd, hh, nn and ss; mm right
        ''' after hh (with a separator between) means minutes, elsewhere the month. Any other
        ''' character stands as it is.
        ''' </summary>
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            Dim value As DateTime = Convert.ToDateTime(Expression, CultureInfo.InvariantCulture)
            Dim result As New StringBuilder()
            Dim lastWasHour As Boolean = False
            Dim i As Integer = 0
            While i < Style.Length
                Dim rest As String = Style.Substring(i).ToLowerInvariant()
                If rest.StartsWith("yyyy") Then
                    result.Append(value.Year.ToString("0000")) : i += 4 : lastWasHour = False
                ElseIf rest.StartsWith("yy") Then
                    result.Append((value.Year Mod 100).ToString("00")) : i += 2 : lastWasHour = False
                ElseIf rest.StartsWith("mm") Then
                    result.Append(If(lastWasHour, value.Minute, value.Month).ToString("00")) : i += 2 : lastWasHour = False
                ElseIf rest.StartsWith("dd") Then
                    result.Append(value.Day.ToString("00")) : i += 2 : lastWasHour = False
                ElseIf rest.StartsWith("hh") Then
                    result.Append(value.Hour.ToString("00")) : i += 2 : lastWasHour = True
                ElseIf rest.StartsWith("nn") Then
                    result.Append(value.Minute.ToString("00")) : i += 2 : lastWasHour = False
                ElseIf rest.StartsWith("ss") Then
                    result.Append(value.Second.ToString("00")) : i += 2 : lastWasHour = False
                Else
                    result.Append(Style(i)) : i += 1
                End If
            End While
            Return result.ToString()
        End Function

        ''' <summary>A copy of the array, with its own elements.</summary>
        Public Function CopyArray(ByVal Source As Array) As Array
            Return DirectCast(Source.Clone(), Array)
        End Function
    End Module

    ''' <summary>A string held at a fixed length: padded with spaces or cut.</summary>
    Public Class FixedLengthString
        Private ReadOnly m_Length As Integer
        Private m_Value As String

        Public Sub New(ByVal MaxChars As Integer)
            m_Length = MaxChars
            m_Value = New String(" "c, MaxChars)
        End Sub

        Public Property Value() As String
            Get
                Return m_Value
            End Get
            Set(ByVal NewValue As String)
                If NewValue Is Nothing Then NewValue = ""
                If NewValue.Length > m_Length Then
                    m_Value = NewValue.Substring(0, m_Length)
                Else
                    m_Value = NewValue.PadRight(m_Length)
                End If
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A designer's control array: each member control has an index, and the array raises its
    ''' event with the member as sender whenever that member's own event fires.
    ''' </summary>
    Public MustInherit Class BaseControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly m_Items As New Dictionary(Of Short, T)

        Protected Sub New(ByVal Container As IContainer)
            If Container IsNot Nothing Then Container.Add(Me)
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return m_Items(Index)
            End Get
        End Property

        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            m_Items(Index) = o
            HookUp(o)
        End Sub

        Public Function GetIndex(ByVal o As T) As Short
            For Each pair As KeyValuePair(Of Short, T) In m_Items
                If pair.Value Is o Then Return pair.Key
            Next
            Return -1
        End Function

        Protected MustOverride Sub HookUp(ByVal o As T)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CheckBoxArray
        Inherits BaseControlArray(Of CheckBox)

        Public Event CheckStateChanged As EventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Protected Overrides Sub HookUp(ByVal o As CheckBox)
            AddHandler o.CheckStateChanged, Sub(sender, e) RaiseEvent CheckStateChanged(sender, e)
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits BaseControlArray(Of RadioButton)

        Public Event CheckedChanged As EventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Protected Overrides Sub HookUp(ByVal o As RadioButton)
            AddHandler o.CheckedChanged, Sub(sender, e) RaiseEvent CheckedChanged(sender, e)
        End Sub
    End Class
End Namespace
