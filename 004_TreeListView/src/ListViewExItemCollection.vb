''' <summary>
''' Holds an ordered list of ListViewExItem on top of CollectionBase's inner List, together with the
''' ListViewEx that owns it. Add, Add(text), Insert and Remove each raise Changed once, after the
''' list has changed, and ListViewEx uses that event to recompute its height and repaint. Assigning
''' through the indexer raises nothing. Changes inside an item raise nothing either, because item
''' events are not subscribed here. Add(text) creates the item, sets its text and then goes through
''' Add(value). IndexOf returns -1 for an absent item.
''' </summary>
<Serializable()> _
Public Class ListViewExItemCollection
    Inherits CollectionBase

    Event Changed(ByVal sender As Object, ByVal e As EventArgs)

    Private mListViewEx As ListViewEx

    Sub New(ByVal view As ListViewEx)
        mListViewEx = view
    End Sub

    ReadOnly Property ListViewEx() As ListViewEx
        Get
            Return mListViewEx
        End Get
    End Property

    Default Property Item(ByVal index As Integer) As ListViewExItem
        Get
            Return CType(List(index), ListViewExItem)
        End Get
        Set(ByVal Value As ListViewExItem)
            List(index) = Value
        End Set
    End Property

    Overloads Function Add(ByVal value As ListViewExItem) As Integer
        Add = List.Add(value)
        OnChanged(Me, New EventArgs)
    End Function

    Overloads Function Add(ByVal text As String) As ListViewExItem
        Dim newItem As New ListViewExItem
        newItem.Text = text
        Add(newItem)
        Return newItem
    End Function

    Function IndexOf(ByVal value As ListViewExItem) As Integer
        IndexOf = List.IndexOf(value)
    End Function

    Sub Insert(ByVal index As Integer, ByVal value As ListViewExItem)
        List.Insert(index, value)
        OnChanged(Me, New EventArgs)
    End Sub

    Sub Remove(ByVal value As ListViewExItem)
        List.Remove(value)
        OnChanged(Me, New EventArgs)
    End Sub

    Function Contains(ByVal value As ListViewExItem) As Boolean
        Contains = List.Contains(value)
    End Function

    Protected Friend Sub OnChanged(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent Changed(sender, e)
    End Sub

End Class
