Option Strict Off
Option Explicit On
''' <summary>
''' The cover-sheet editor for the Japanese language setting. It is EditCover, with the fields in
''' the order of a Japanese cover sheet: the postal code before the address, and the recipient's
''' title (the honorific) after the name.
''' </summary>
Friend Class EditCoverJP
	Inherits EditCover

	Private Shared m_vb6FormDefInstance As EditCoverJP

	Public Shared Shadows Property DefInstance() As EditCoverJP
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_vb6FormDefInstance = New EditCoverJP()
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As EditCoverJP)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Protected Overrides Function SenderOrder() As Integer()
		Return New Integer() {0, 1, 2, 4, 3, 5, 6, 7}
	End Function

	Protected Overrides Function RecipientOrder() As Integer()
		Return New Integer() {1, 2, 3, 0, 4}
	End Function
End Class
