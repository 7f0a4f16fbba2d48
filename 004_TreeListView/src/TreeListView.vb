' A column-based view control that paints a tree of nodes with their cells, using the columns,
' scroll bars, row and header heights and text clipping of its View base. On each paint, DrawItems
' resets a row counter, and DrawNodes walks the roots depth-first, giving each visible row and
' cell its rectangle and descending only into expanded nodes. A mouse-down is then hit-tested
' against those stored rectangles through the node tree. Changes in the tree and in the two
' view-less selection lists come back as events that repaint the control and are re-raised to
' users.
Imports System.Drawing
Imports System.Windows.Forms

Public Class TreeListView
    Inherits View
    Public Event AfterExpand(ByVal n As Node, ByVal e As EventArgs)
    Public Event BeforeExpand(ByVal n As Node, ByVal e As System.ComponentModel.CancelEventArgs)
    Public Event SelectedItemsChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Event SelectedNodesChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Event NodesChanged(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Pixels of indent per depth level; a node is offset by Indent times its depth plus one.
    ''' </summary>
    Private mIndent As Integer = 19
    Private mSortType As SortType
    ''' <summary>
    ''' Rows laid out so far in the current paint, shared by the nested DrawNodes calls.
    ''' </summary>
    Private ViewableRows As Integer = 0

    Public Sub New()
        MyBase.New()
        AddHandler mNodes.Changed, AddressOf OnNodesChanged
        AddHandler mSelectedNodes.Changed, AddressOf OnSelectedNodesChanged
        AddHandler mSelectedItems.Changed, AddressOf OnSelectedItemsChanged
        'Need to call OnFontChanged here so that the RowHeight and HeaderHeight properties are set with the current font, which is set when the class is instantiated, not when control the tlv is added to is constructed
        MyBase.OnFontChanged(New EventArgs)
    End Sub

    Public Property Indent() As Integer
        Get
            Return mIndent
        End Get
        Set(ByVal value As Integer)
            mIndent = value
        End Set
    End Property

    Public Property SortType() As SortType
        Get
            Return mSortType
        End Get
        Set(ByVal Value As SortType)
            mSortType = Value
            ' The collection's setter sorts it and passes the order down to each descendant
            ' collection.
            mNodes.SortType = mSortType
            Invalidate()
        End Set
    End Property

    Private WithEvents mNodes As New NodeCollection(Me)
    <System.ComponentModel.Browsable(False)> Public ReadOnly Property Nodes() As NodeCollection
        Get
            Return mNodes
        End Get
    End Property

    ''' <summary>
    ''' Built without a view, so removing from it does not go back through the Selected setters.
    ''' </summary>
    Private WithEvents mSelectedNodes As New NodeCollection
    <System.ComponentModel.Browsable(False)> Public ReadOnly Property SelectedNodes() As NodeCollection
        Get
            Return mSelectedNodes
        End Get
    End Property

    Private WithEvents mSelectedItems As New ItemCollection
    <System.ComponentModel.Browsable(False)> Public ReadOnly Property SelectedItems() As ItemCollection
        Get
            Return mSelectedItems
        End Get
    End Property

    Protected Overloads Overrides Sub DrawItems(ByVal g As Graphics, ByVal r As Rectangle)
        ViewableRows = 0
        DrawNodes(g, r, mNodes)
    End Sub

    Private Sub DrawNodes(ByVal g As Graphics, ByVal r As Rectangle, ByVal nc As NodeCollection)
        Dim cr As Rectangle, i As Item, n As Node, nr As Rectangle
        Dim sbr As New SolidBrush(SelectedColor)
        Dim x As Integer
        If Columns.Count = 0 Then
        Else
            ' Depth-first order: a node's row, then its cells, then its expanded children. With
            ' root A expanded over B and C, followed by root D, the rows are numbered 0, 1, 2, 3.
            For x = 0 To nc.Count - 1
                n = nc.Item(x)
                nr = GetNodeBounds(n, ViewableRows)
                ' Stored for HitTest, which runs against the bounds of the last paint.
                n.mBounds = nr
                ViewableRows += 1
                If n.Selected Then
                    g.FillRectangle(sbr, nr)
                    g.DrawRectangle(SystemPens.Highlight, nr)
                End If
                g.DrawString(ClipText(n.Text, g, nr.Width), Font, SystemBrushes.WindowText, nr.Left + 3, nr.Top + 1)
                Dim ci As Integer
                For ci = 0 To n.Items.Count - 1
                    i = n.Items(ci)
                    Try
                        ' Column 0 holds the node text, so cell ci goes in column ci + 1; if that
                        ' column lookup fails, the row's remaining cells are left undrawn.
                        cr = GetColBounds(ci + 1)
                    Catch
                        Exit For
                    End Try
                    i.mBounds = New Rectangle(cr.Left, nr.Top, cr.Width - 2, RowHeight - 2)
                    If i.Selected Then
                        g.FillRectangle(sbr, i.mBounds)
                        g.DrawRectangle(SystemPens.Highlight, i.mBounds)
                    End If
                    g.DrawString(ClipText(i.Text, g, i.Bounds.Width), Font, SystemBrushes.WindowText, cr.Left + 3, nr.Top + 1)
                Next
                If n.BoxShown Then
                    If n.State = NodeState.Collapsed Then
                        DrawPlus(n, g)
                    Else
                        DrawMinus(n, g)
                        ' Children of a collapsed node are skipped and keep the bounds of their
                        ' last paint, which is why the hit tests check the parent's state.
                        DrawNodes(g, r, n.Nodes)
                    End If
                End If
                DrawLines(n, g)
            Next
            ' Each nested call sets this as well, and the outermost call runs last with the full
            ' count: 4 rows at RowHeight 18 give 74.
            TotalHeight = (ViewableRows * RowHeight) + 2
        End If
        sbr.Dispose()
    End Sub

    Private Sub DrawPlus(ByVal n As Node, ByVal g As Graphics)
        g.DrawRectangle(SystemPens.ControlDark, n.BoxBounds)
        g.DrawLine(SystemPens.WindowText, n.BoxBounds.Left + 4, n.BoxBounds.Top + 2, n.BoxBounds.Left + 4, n.BoxBounds.Top + 6)
        g.DrawLine(SystemPens.WindowText, n.BoxBounds.Left + 2, n.BoxBounds.Top + 4, n.BoxBounds.Left + 6, n.BoxBounds.Top + 4)
    End Sub

    Private Sub DrawMinus(ByVal n As Node, ByVal g As Graphics)
        g.DrawRectangle(SystemPens.ControlDark, n.BoxBounds)
        g.DrawLine(SystemPens.WindowText, n.BoxBounds.Left + 2, n.BoxBounds.Top + 4, n.BoxBounds.Left + 6, n.BoxBounds.Top + 4)
    End Sub

    Private Function GetNodeBounds(ByVal n As Node, ByVal LinesDrawn As Integer) As Rectangle
        'We need to account for column widths because the node column is a column so the visible rows will be affected by columns widths
        Dim Rect As New Rectangle(mIndent * (n.Depth + 1) - HScroll.Value, HeaderHeight + 1 + (LinesDrawn * RowHeight) - VScroll.Value + 1, Columns(0).Width - mIndent * (n.Depth + 1) - 1, RowHeight - 2)
        Return Rect
    End Function

    Private Sub DrawLines(ByVal n As Node, ByVal g As Graphics)
    End Sub

    Public Sub Clear()
        ' The selection lists are emptied first, so the deselection done while clearing the nodes
        ' finds nothing left in them.
        mSelectedNodes.Clear()
        mSelectedItems.Clear()
        mNodes.Clear()
        Invalidate()
    End Sub


    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Hit testing starts from the roots and recurses into expanded children.
        MyBase.OnMouseDown(e)
        mNodes.HitTest(e)
    End Sub

    Protected Friend Sub OnNodesChanged(ByVal sender As Object, ByVal e As EventArgs)
        Invalidate()
        RaiseEvent NodesChanged(sender, e)
    End Sub

    Protected Friend Sub OnSelectedNodesChanged(ByVal sender As Object, ByVal e As EventArgs)
        Invalidate()
        RaiseEvent SelectedNodesChanged(sender, e)
    End Sub

    Protected Friend Sub OnSelectedItemsChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' No repaint here; Item.HitTest repaints after toggling a cell.
        RaiseEvent SelectedItemsChanged(sender, e)
    End Sub

    Protected Friend Sub OnBeforeExpand(ByVal n As Node, ByVal e As System.ComponentModel.CancelEventArgs)
        RaiseEvent BeforeExpand(n, e)
    End Sub

    Protected Friend Sub OnAfterExpand(ByVal n As Node, ByVal e As EventArgs)
        RaiseEvent AfterExpand(n, e)
    End Sub
End Class
