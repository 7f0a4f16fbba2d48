Imports System.Collections

''' <summary>
''' Ordered list of sibling nodes. It holds the view and the owning node, which is Nothing at top
''' level and for the selection list.
''' </summary>
<Serializable()> Public Class NodeCollection
    Inherits CollectionBase

    Public Event Changed(ByVal sender As Object, ByVal e As EventArgs)
    Public Event MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    Public Sub New(Optional ByVal v As TreeListView = Nothing, Optional ByVal o As Node = Nothing)
        mView = v
        mOwnerNode = o
    End Sub

    Private mView As TreeListView
    Public ReadOnly Property View() As TreeListView
        Get
            Return mView
        End Get
    End Property

    Private mOwnerNode As Node
    Public ReadOnly Property OwnerNode() As Node
        Get
            Return mOwnerNode
        End Get
    End Property

    ' The next node created for this collection takes this as its ID, so IDs stay unique here
    ' after removals.
    Friend mNextID As Integer = 0

    Default Public Property Item(ByVal index As Integer) As Node
        Get
            Return CType(List(index), Node)
        End Get
        Set(ByVal Value As Node)
            List(index) = Value
        End Set
    End Property

    Private mSortType As SortType = SortType.NoSort
    Public Property SortType() As SortType
        Get
            Return mSortType
        End Get
        Set(ByVal Value As SortType)
            ' Sorts this level, then recurses into every child collection so the whole subtree
            ' takes the same order.
            mSortType = Value
            Sort()
            Dim i As Integer
            For i = 0 To Count - 1
                Item(i).Nodes.SortType = mSortType
            Next
        End Set
    End Property

    Public Function Add(ByVal value As Node) As Integer
        Dim rtv As Integer = List.Add(value)
        ' Subscribing here and in Insert is what lets a node's changes bubble up to this collection.
        AddHandler value.Changed, AddressOf OnChanged
        AddHandler value.MouseDown, AddressOf OnMouseDown
        OnChanged(Me, New EventArgs())
        Return rtv
    End Function

    Public Function Add(ByVal text As String) As Node
        ' The new node's ID counts the nodes created for this collection before it, so the third
        ' node created here gets ID 2.
        Dim r As New Node(mView, Me)
        r.Text = text
        Add(r)
        Return r
    End Function

    Public Function IndexOf(ByVal value As Node) As Integer
        Return List.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal value As Node)
        List.Insert(index, value)
        AddHandler value.Changed, AddressOf OnChanged
        AddHandler value.MouseDown, AddressOf OnMouseDown
        OnChanged(Me, New EventArgs())
    End Sub

    Public Function Contains(ByVal value As Node) As Boolean
        Return List.Contains(value)
    End Function

    Public Overloads Sub Remove(ByVal value As Node)
        ' Deselecting first takes the node, its descendants and their cells out of the selection
        ' lists. The Selected setter goes through the view, so this is skipped for a collection
        ' without one.
        If mView IsNot Nothing Then
            value.Selected = False
            Deselect(value)
        End If
        List.Remove(value)
        RemoveHandler value.Changed, AddressOf OnChanged
        RemoveHandler value.MouseDown, AddressOf OnMouseDown
        OnChanged(Me, New EventArgs())
    End Sub

    Public Overloads Sub Clear()
        Dim i As Integer
        For i = 0 To Count - 1
            If mView IsNot Nothing Then Deselect(Item(i))
            RemoveHandler Item(i).Changed, AddressOf OnChanged
            RemoveHandler Item(i).MouseDown, AddressOf OnMouseDown
        Next
        MyBase.Clear()
        OnChanged(Me, New EventArgs())
    End Sub

    Private Sub Deselect(ByVal n As Node)
        ' Takes the node, its cells and its descendants out of the view's selection lists. Those
        ' that TreeListView.Clear took out of the lists directly are skipped.
        Dim i As Integer
        If mView.SelectedNodes.Contains(n) Then n.Selected = False
        For i = 0 To n.Items.Count - 1
            If mView.SelectedItems.Contains(n.Items(i)) Then n.Items(i).Selected = False
        Next
        For i = 0 To n.Nodes.Count - 1
            Deselect(n.Nodes(i))
        Next
    End Sub

    Protected Friend Sub HitTest(ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim i As Integer
        For i = 0 To Count - 1
            Item(i).HitTest(e)
        Next
    End Sub

    Protected Friend Sub OnChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Every change resorts this level before listeners hear of it. SelectedNodes stays at
        ' NoSort, so it is kept in ID order rather than click order.
        Sort()
        RaiseEvent Changed(sender, e)
    End Sub

    Protected Friend Sub OnMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        RaiseEvent MouseDown(sender, e)
    End Sub

    Public Sub Sort()
        InnerList.Sort(New SortHelper(Me.mSortType))
    End Sub
    Private Class SortHelper
        Implements IComparer
        Private mSortType As SortType
        Public Sub New(ByVal st As SortType)
            mSortType = st
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' Nothing sorts after any node.
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing And y IsNot Nothing Then
                Return 1
            ElseIf x IsNot Nothing And y Is Nothing Then
                Return -1
            Else
                Dim node1 As Node = CType(x, Node)
                Dim node2 As Node = CType(y, Node)
                Select Case mSortType
                    ' NoSort is ID order, which is creation order within one collection.
                    Case SortType.IDAscending, SortType.NoSort
                        Return node1.ID.CompareTo(node2.ID)
                    Case SortType.IDDescending
                        Return node2.ID.CompareTo(node1.ID)
                    Case SortType.TextAscending
                        Return String.Compare(node1.Text, node2.Text)
                    Case SortType.TextDescending
                        Return String.Compare(node2.Text, node1.Text)
                End Select
            End If
        End Function
    End Class
End Class
