' A tree node holding its row text, a tag, its child nodes and its cells, plus the depth, ID,
' expand state and row bounds that the view uses to paint and hit-test it. Each node owns a
' NodeCollection of children and an ItemCollection of cells, both tied to the same view and to
' this node as owner. Changes in either collection, and mouse-downs on its cells, are re-raised by
' the node, so they climb through each parent collection to the view. HitTest walks the visible
' subtree and toggles selection or expand state for whatever the click falls on.
Imports System.Drawing
Imports System.Windows.Forms

Public Class Node
    Public Event Changed(ByVal sender As Object, ByVal e As EventArgs)
    Public Event MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    Public Sub New(ByVal v As TreeListView, ByVal c As NodeCollection)
        mView = v
        mOwnerCollection = c
        ' The owning collection's count of nodes created for it, used as the key for the ID and
        ' NoSort orders.
        mID = mOwnerCollection.mNextID
        mOwnerCollection.mNextID += 1
        ' Depth follows from the owning collection: a node in the view's root collection has depth
        ' 0, and a node added under a depth-1 node gets depth 2. GetNodeBounds indents the row by
        ' it.
        If c.OwnerNode Is Nothing Then
            mDepth = 0
        Else
            mDepth = c.OwnerNode.Depth + 1
            mParentNode = c.OwnerNode
        End If
        mNodes = New NodeCollection(mView, Me)
        mItems = New ItemCollection(mView, Me)
        ' Subscribing to both collections makes a change anywhere below this node surface as its
        ' own Changed, with the original sender kept.
        AddHandler mNodes.Changed, AddressOf OnChanged
        AddHandler mItems.Changed, AddressOf OnChanged
        AddHandler mItems.MouseDown, AddressOf OnMouseDown
    End Sub

    Private mView As TreeListView
    Public ReadOnly Property View() As TreeListView
        Get
            Return mView
        End Get
    End Property

    Private mOwnerCollection As NodeCollection
    Public ReadOnly Property OwnerCollection() As NodeCollection
        Get
            Return mOwnerCollection
        End Get
    End Property

    Private mParentNode As Node
    Public ReadOnly Property ParentNode() As Node
        Get
            Return mParentNode
        End Get
    End Property

    Private mID As Integer
    Public ReadOnly Property ID() As Integer
        Get
            Return mID
        End Get
    End Property

    Private mText As String
    Public Property Text() As String
        Get
            Return mText
        End Get
        Set(ByVal Value As String)
            mText = Value
        End Set
    End Property

    Private mTag As Object
    Public Property Tag() As Object
        Get
            Return mTag
        End Get
        Set(ByVal Value As Object)
            mTag = Value
        End Set
    End Property

    Private mDepth As Integer

    Public ReadOnly Property Depth() As Integer
        Get
            Return mDepth
        End Get
    End Property

    Private mSelected As Boolean = False
    Public Property Selected() As Boolean
        Get
            Return mSelected
        End Get
        Set(ByVal Value As Boolean)
            If mSelected <> Value Then
                mSelected = Value
                If mSelected Then
                    mView.SelectedNodes.Add(Me)
                Else
                    mView.SelectedNodes.Remove(Me)
                End If
            End If
        End Set
    End Property

    Private mState As NodeState = NodeState.Collapsed
    Public ReadOnly Property State() As NodeState
        Get
            ' A childless node always reports Collapsed, though mState keeps any earlier Expand,
            ' so that state shows once children are added.
            If HasChildren Then
                Return mState
            Else
                Return NodeState.Collapsed
            End If
        End Get
    End Property

    Friend mBounds As Rectangle
    Public ReadOnly Property Bounds() As Rectangle
        Get
            Return mBounds
        End Get
    End Property

    Public ReadOnly Property BoxBounds() As Rectangle
        Get
            ' The 8 by 8 expand box sits 12 pixels left of the row and 4 below its top, so a row
            ' at (38, 20) puts the box at (26, 24).
            Dim r As New Rectangle(mBounds.X - 12, mBounds.Y + 4, 8, 8)
            Return r
        End Get
    End Property

    Public ReadOnly Property BoxShown() As Boolean
        Get
            Return mNodes.Count > 0
        End Get
    End Property

    Private WithEvents mNodes As NodeCollection
    Public ReadOnly Property Nodes() As NodeCollection
        Get
            Return mNodes
        End Get
    End Property

    Private WithEvents mItems As ItemCollection
    Public ReadOnly Property Items() As ItemCollection
        Get
            Return mItems
        End Get
    End Property

    Public ReadOnly Property HasChildren() As Boolean
        Get
            Return mNodes.Count > 0
        End Get
    End Property

    Public Sub Expand()
        ' Only sets the state and repaints; the view's BeforeExpand and AfterExpand events are not
        ' raised here.
        mState = NodeState.Expanded
        mView.Invalidate()
    End Sub

    Public Sub Collapse()
        mState = NodeState.Collapsed
        mView.Invalidate()
    End Sub

    Public Sub Remove()
        ' Going through the collection lets it deselect this subtree and detach its handlers.
        mOwnerCollection.Remove(Me)
    End Sub

    Protected Friend Sub OnChanged(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent Changed(sender, e)
    End Sub

    Protected Friend Sub OnMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        RaiseEvent MouseDown(sender, e)
    End Sub

    Protected Friend Sub HitTest(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Children are tested before this row, its box and its items, and only while this row is
        ' expanded, so no row, box or item in a collapsed branch is hit at its stale bounds.
        If State = NodeState.Expanded Then mNodes.HitTest(e)
        ' The row itself is tested only when it is a root or its parent is expanded.
        If mParentNode Is Nothing OrElse mParentNode.State = NodeState.Expanded Then
            If e.X >= mBounds.X AndAlso e.X <= mBounds.X + mBounds.Width AndAlso e.Y >= mBounds.Y AndAlso e.Y <= mBounds.Y + mBounds.Height Then
                OnMouseDown(Me, e)
                Selected = Not Selected
                mView.Invalidate()
            End If
        End If
        If BoxShown Then
            If e.X >= BoxBounds.X AndAlso e.X <= BoxBounds.X + BoxBounds.Width AndAlso e.Y >= BoxBounds.Y AndAlso e.Y <= BoxBounds.Y + BoxBounds.Height Then
                ' A click on the box flips mState; BoxShown already ensures that children exist.
                If mState = NodeState.Expanded Then
                    Collapse()
                Else
                    Expand()
                End If
            End If
        End If
        Dim i As Integer
        ' Each cell applies its own collapsed-parent check before testing its bounds.
        For i = 0 To mItems.Count - 1
            mItems(i).HitTest(e)
        Next
    End Sub
End Class
