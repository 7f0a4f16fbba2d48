' Keeps a typed list of cells on top of CollectionBase, used both for a node's cells and for the
' view's list of selected cells. Add and Insert subscribe to each cell's MouseDown and re-raise it
' as this collection's MouseDown, and each add, insert, remove or clear raises Changed. The view
' and owner node passed in are handed to cells made by Add(text); the selection list is built with
' neither.
Imports System.Collections

<Serializable()> Public Class ItemCollection
    Inherits CollectionBase

    Public Event MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Event Changed(ByVal sender As Object, ByVal e As EventArgs)

    Public Sub New(Optional ByVal v As TreeListView = Nothing, Optional ByVal o As Node = Nothing)
        mView = v
        mOwner = o
    End Sub

    Private mView As TreeListView
    Public ReadOnly Property View() As TreeListView
        Get
            Return mView
        End Get
    End Property

    Private mOwner As Node
    Public ReadOnly Property Owner() As Node
        Get
            Return mOwner
        End Get
    End Property

    Default Public Property Item(ByVal index As Integer) As Item
        Get
            Return CType(List(index), Item)
        End Get
        Set(ByVal Value As Item)
            ' Setting through the indexer swaps the entry without subscribing to MouseDown or
            ' raising Changed.
            List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal value As Item) As Integer
        Dim rtv As Integer = List.Add(value)
        ' Only MouseDown is wired per item, here and in Insert. Changed fires on add, insert,
        ' remove and clear, and the owning node re-raises it up the tree.
        AddHandler value.MouseDown, AddressOf OnMouseDown
        OnChanged(Me, New EventArgs())
        Return rtv
    End Function

    Public Function Add(ByVal text As String) As Item
        ' The new cell shares this collection's view and owning node, which HitTest and Selected
        ' rely on.
        Dim r As New Item(mView, mOwner)
        r.Text = text
        Add(r)
        Return r
    End Function


    Public Function IndexOf(ByVal value As Item) As Integer
        Return List.IndexOf(value)
    End Function


    Public Sub Insert(ByVal index As Integer, ByVal value As Item)
        List.Insert(index, value)
        AddHandler value.MouseDown, AddressOf OnMouseDown
        OnChanged(Me, New EventArgs())
    End Sub


    Public Shadows Sub Remove(ByVal value As Item)
        ' A removed cell leaves SelectedItems too. SelectedItems itself has no view, so this is
        ' skipped there.
        If mView IsNot Nothing Then value.Selected = False
        List.Remove(value)
        RemoveHandler value.MouseDown, AddressOf OnMouseDown
        OnChanged(Me, New EventArgs())
    End Sub


    Public Function Contains(ByVal value As Item) As Boolean
        Return List.Contains(value)
    End Function

    Public Shadows Sub Clear()
        Dim i As Integer
        ' Deselecting here removes cells from the view's SelectedItems, not from this list, so the
        ' indices stay valid through the loop.
        For i = 0 To Count - 1
            If mView IsNot Nothing Then Item(i).Selected = False
            RemoveHandler Item(i).MouseDown, AddressOf OnMouseDown
        Next
        ' Handlers are detached before the list is emptied, since the cells can no longer be
        ' reached by index afterwards.
        MyBase.Clear()
        OnChanged(Me, New EventArgs())
    End Sub

    Protected Friend Sub OnMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        RaiseEvent MouseDown(sender, e)
    End Sub

    Protected Friend Sub OnChanged(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent Changed(sender, e)
    End Sub
End Class
