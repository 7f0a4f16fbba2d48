' Represents one cell of a node's row: its text, its selection state and the rectangle it was last
' drawn at. TreeListView writes mBounds while painting. A mouse-down on the view reaches HitTest
' through the owning node, which compares the click with those bounds, raises MouseDown and
' toggles Selected. The Selected setter keeps the view's SelectedItems list in step with the flag.
Imports System.Drawing
Imports System.Windows.Forms

Public Class Item
    Public Event MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    Public Sub New(ByVal v As TreeListView, Optional ByVal o As Node = Nothing)
        mView = v
        mParentNode = o
    End Sub

    Private mView As TreeListView
    Public ReadOnly Property View() As TreeListView
        Get
            Return mView
        End Get
    End Property

    Private mParentNode As Node
    Public ReadOnly Property ParentNode() As Node
        Get
            Return mParentNode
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

    Private mSelected As Boolean = False
    Public Property Selected() As Boolean
        Get
            Return mSelected
        End Get
        Set(ByVal Value As Boolean)
            ' Acting only on a real change keeps the cell from being added to SelectedItems twice.
            If mSelected <> Value Then
                mSelected = Value
                If mSelected Then
                    mView.SelectedItems.Add(Me)
                Else
                    mView.SelectedItems.Remove(Me)
                End If
            End If
        End Set
    End Property

    Friend mBounds As Rectangle
    Public ReadOnly Property Bounds() As Rectangle
        Get
            Return mBounds
        End Get
    End Property

    Protected Friend Sub HitTest(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Skips when the owning node's parent is collapsed, since the row is then not painted and
        ' mBounds still holds an old position.
        If mParentNode.ParentNode IsNot Nothing AndAlso mParentNode.ParentNode.State = NodeState.Collapsed Then Exit Sub
        If e.X >= mBounds.X AndAlso e.X <= mBounds.X + mBounds.Width AndAlso e.Y >= mBounds.Y AndAlso e.Y <= mBounds.Y + mBounds.Height Then
            ' MouseDown is raised before the toggle, so handlers still read the old Selected
            ' value.
            OnMouseDown(Me, e)
            Selected = Not Selected
            mView.Invalidate()
        End If
    End Sub

    Protected Friend Sub OnMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        RaiseEvent MouseDown(sender, e)
    End Sub
End Class
