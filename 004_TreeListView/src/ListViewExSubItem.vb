''' <summary>
''' Holds one cell's text and tag, and raises Changed only when a value actually changes. Text is
''' compared by value and Tag by reference. The owning subitem collection subscribes to Changed and
''' re-raises it, and the owning item forwards it again.
''' </summary>
<Serializable(), ComponentModel.TypeConverter(GetType(ListViewExSubItemTypeConverter))> _
Public Class ListViewExSubItem

    Event Changed(ByVal sender As Object, ByVal e As EventArgs)

    Private mText As String
    Property Text() As String
        Get
            Return mText
        End Get
        Set(ByVal Value As String)
            If mText = Value Then Exit Property
            mText = Value
            OnChanged(Me, New EventArgs)
        End Set
    End Property

    Private mTag As Object
    Property Tag() As Object
        Get
            Return mTag
        End Get
        Set(ByVal Value As Object)
            If mTag IsNot Value Then
                mTag = Value
                OnChanged(Me, New EventArgs)
            End If
        End Set
    End Property

    Protected Friend Sub OnChanged(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent Changed(sender, e)
    End Sub

End Class
