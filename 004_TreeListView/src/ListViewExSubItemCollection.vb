''' <summary>
''' Holds the ordered subitems of one owning item on top of CollectionBase's inner List. Add and
''' Insert subscribe to the added subitem's Changed event, and Remove unsubscribes. A text or tag
''' edit on any member is therefore re-raised as this collection's Changed, with the subitem as
''' sender. Each mutating method also raises Changed once, with the collection as sender. AddRange
''' calls Add per element, so three subitems give three events. Add(text) sets Text before
''' subscribing, so that first set is silent. Assigning through the indexer neither subscribes nor
''' raises Changed.
''' </summary>
<Serializable()> _
Public Class ListViewExSubItemCollection
    Inherits CollectionBase

    Event Changed(ByVal sender As Object, ByVal e As EventArgs)

    Private mOwnerItem As ListViewExItem

    Sub New(ByVal item As ListViewExItem)
        mOwnerItem = item
    End Sub

    ReadOnly Property OwnerItem() As ListViewExItem
        Get
            Return mOwnerItem
        End Get
    End Property

    Default Property Item(ByVal index As Integer) As ListViewExSubItem
        Get
            Return CType(List(index), ListViewExSubItem)
        End Get
        Set(ByVal Value As ListViewExSubItem)
            List(index) = Value
        End Set
    End Property

    Overloads Function Add(ByVal value As ListViewExSubItem) As Integer
        Add = List.Add(value)
        AddHandler value.Changed, AddressOf OnChanged
        OnChanged(Me, New EventArgs)
    End Function

    Overloads Function Add(ByVal text As String) As ListViewExSubItem
        Dim newItem As New ListViewExSubItem
        newItem.Text = text
        Add(newItem)
        Return newItem
    End Function

    Overloads Sub AddRange(ByVal values() As ListViewExSubItem)
        For Each value As ListViewExSubItem In values
            Add(value)
        Next
    End Sub

    Function IndexOf(ByVal value As ListViewExSubItem) As Integer
        IndexOf = List.IndexOf(value)
    End Function

    Sub Insert(ByVal index As Integer, ByVal value As ListViewExSubItem)
        List.Insert(index, value)
        AddHandler value.Changed, AddressOf OnChanged
        OnChanged(Me, New EventArgs)
    End Sub

    Sub Remove(ByVal value As ListViewExSubItem)
        List.Remove(value)
        RemoveHandler value.Changed, AddressOf OnChanged
        OnChanged(Me, New EventArgs)
    End Sub

    Function Contains(ByVal value As ListViewExSubItem) As Boolean
        Contains = List.Contains(value)
    End Function

    Protected Friend Sub OnChanged(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent Changed(sender, e)
    End Sub

End Class
