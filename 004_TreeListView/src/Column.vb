' Describes one list column by its header text and pixel width, with defaults of "Column" and 100.
' Setting either property raises Changed only when the new value differs from the stored one, so
' assigning the same value twice signals once.
Imports System.ComponentModel

<Serializable(), TypeConverter(GetType(ColumnTypeConverter))> _
Public Class Column
	Public Delegate Sub ChangedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
	Public Event Changed As ChangedEventHandler

	Private mText As String = "Column"
	Private mWidth As Integer = 100
	Property Text() As String
		Get
			Return mText
		End Get
		Set(ByVal Value As String)
			If mText <> Value Then
				mText = Value
				OnChanged(Me, New System.EventArgs)
			End If
		End Set
	End Property
	Property Width() As Integer
		Get
			Return mWidth
		End Get
		Set(ByVal Value As Integer)
			If mWidth <> Value Then
				mWidth = Value
				OnChanged(Me, New System.EventArgs)
			End If
		End Set
	End Property

	Protected Friend Sub OnChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		RaiseEvent Changed(sender, e)
	End Sub
End Class
