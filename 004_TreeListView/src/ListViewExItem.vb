''' <summary>
''' Holds one row's text, tag, selection flag and subitems. The constructor routes the subitem
''' collection's Changed event to OnChanged, so edits to subitems are re-raised as this item's
''' Changed. Setting Tag raises Changed only when a different object is assigned, since the check
''' compares references. Setting Text or Selected stores the value without raising anything, and
''' ListViewEx sets Selected directly when it toggles a row.
''' </summary>
<Serializable(), ComponentModel.TypeConverter(GetType(ListViewExItemTypeConverter))> _
Public Class ListViewExItem

    Event Changed(ByVal sender As Object, ByVal e As EventArgs)

    Private mText As String
    Private mTag As Object
    Private mSelected As Boolean = False

    Property Text() As String
        Get
            Return mText
        End Get
        Set(ByVal Value As String)
            mText = Value
        End Set
    End Property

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

    Property Selected() As Boolean
        Get
            Return mSelected
        End Get
        Set(ByVal Value As Boolean)
            mSelected = Value
        End Set
    End Property

    Private WithEvents mSubItems As ListViewExSubItemCollection
    <ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Content)> _
    ReadOnly Property SubItems() As ListViewExSubItemCollection
        Get
            Return mSubItems
        End Get
    End Property

    Sub New()
        mSubItems = New ListViewExSubItemCollection(Me)
        AddHandler mSubItems.Changed, AddressOf OnChanged
    End Sub

    Protected Friend Sub OnChanged(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent Changed(sender, e)
    End Sub

End Class
