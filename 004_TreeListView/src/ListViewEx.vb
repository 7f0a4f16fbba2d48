' Shows a flat list of rows on the View base control. It keeps two ListViewExItemCollection
' instances: one with all rows and one with the rows the user has toggled on. Adding, inserting or
' removing a row updates TotalHeight and repaints. DrawItems paints only the rows that overlap the
' clip rectangle, with each cell's text clipped to its column width. A mouse click toggles the
' selection of the row under the pointer.
Imports System.Windows.Forms
Imports System.Drawing

Public Class ListViewEx
    Inherits View

    Event ItemsChanged(ByVal sender As Object, ByVal e As EventArgs)

    Private WithEvents mItems As ListViewExItemCollection

    Sub New()
        ' The collection gets this control as its owner, and it must exist before its Changed
        ' event is hooked below.
        mItems = New ListViewExItemCollection(Me)
        ' The selection list uses the same type, but its Changed event is not handled, so
        ' selecting a row never changes TotalHeight.
        mSelectedItems = New ListViewExItemCollection(Me)
        ' OnItemsChanged has no Handles clause, so this AddHandler is its only subscription to the
        ' collection.
        AddHandler mItems.Changed, AddressOf OnItemsChanged
        ' Sets RowHeight and HeaderHeight from the current font, as TreeListView does.
        MyBase.OnFontChanged(New EventArgs)
    End Sub

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    ReadOnly Property Items() As ListViewExItemCollection
        Get
            Return mItems
        End Get
    End Property

    Private WithEvents mSelectedItems As ListViewExItemCollection

    ReadOnly Property SelectedItems() As ListViewExItemCollection
        Get
            Return mSelectedItems
        End Get
    End Property

    Protected Friend Sub OnItemsChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Example: 10 rows at a RowHeight of 16 give a TotalHeight of 160.
        Me.TotalHeight = Me.mItems.Count * Me.RowHeight
        Me.Invalidate()
        RaiseEvent ItemsChanged(sender, e)
    End Sub

    Private Function GetItemBounds(ByVal item As Integer) As Rectangle
        If Me.VScroll.Visible Then
            ' Example: row 3 with RowHeight 16, HeaderHeight 20 and scroll value 0 gives top 68
            ' and height 14, which leaves a 2-pixel gap before the next row. The width leaves room
            ' for the scrollbar.
            GetItemBounds = New Rectangle(2, item * RowHeight + HeaderHeight - VScroll.Value, Me.Width - 5 - VScroll.Width, RowHeight - 2)
        Else
            GetItemBounds = New Rectangle(2, item * RowHeight + HeaderHeight - VScroll.Value, Me.Width - 5, RowHeight - 2)
        End If
    End Function

    Private Function GetItemBounds(ByVal item As ListViewExItem) As Rectangle
        ' An item that is not in mItems gives an index of -1, which places the rectangle one row
        ' above row 0.
        Return GetItemBounds(mItems.IndexOf(item))
    End Function

    Protected Overrides Sub DrawItems(ByVal g As System.Drawing.Graphics, ByVal r As Rectangle)
        Dim bg As New SolidBrush(Me.SelectedColor)
        ' TotalHeight is recomputed on every paint as well as on each collection change.
        Me.TotalHeight = (Me.mItems.Count * Me.RowHeight)

        For i As Integer = 0 To mItems.Count - 1
            Dim item As ListViewExItem = mItems.Item(i)
            Dim rect As Rectangle = GetItemBounds(i)
            ' r1 starts as column 0 for the row's own text and is later reassigned for each
            ' subitem column.
            Dim r1 As Rectangle = GetColBounds(0)
            ' Rows are stored top to bottom, so rows above the clip area are skipped.
            If rect.Bottom >= r.Top Then
                ' The first row below the clip area ends the loop, because every later row lies
                ' lower still.
                If rect.Top <= r.Bottom Then
                    ' Draw Item
                    If item.Selected Then
                        g.FillRectangle(bg, rect)
                        g.DrawRectangle(SystemPens.Highlight, rect)
                    End If
                    ' Text is drawn 3 pixels in from the column's left edge and 2 pixels below the
                    ' row's top.
                    g.DrawString(ClipText(item.Text, g, r1.Width), Me.Font, SystemBrushes.WindowText, r1.Left + 3, rect.Top + 2)
                    For c As Integer = 0 To item.SubItems.Count - 1
                        Dim sub1 As ListViewExSubItem = item.SubItems(c)
                        ' If GetColBounds fails for column c+1, this row's remaining subitems are
                        ' not drawn.
                        Try
                            r1 = GetColBounds(c + 1)
                        Catch
                            Exit For
                        End Try
                        g.DrawString(ClipText(sub1.Text, g, r1.Width), Me.Font, SystemBrushes.WindowText, r1.Left + 3, rect.Top + 2)
                    Next
                Else : Exit For
                End If
            End If
        Next
        bg.Dispose()
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The base handler runs first, before the selection is toggled.
        MyBase.OnMouseDown(e)
        For i As Integer = 0 To mItems.Count - 1
            If MouseInRect(e, GetItemBounds(i)) Then
                ' Membership in mSelectedItems decides the toggle, and the item's Selected flag is
                ' kept in step with it.
                If mSelectedItems.Contains(mItems.Item(i)) Then
                    mItems.Item(i).Selected = False
                    mSelectedItems.Remove(mItems.Item(i))
                Else
                    mItems.Item(i).Selected = True
                    mSelectedItems.Add(mItems.Item(i))
                End If
                ' The repaint is needed because changes to mSelectedItems do not reach
                ' OnItemsChanged.
                Invalidate()
                Exit For
            End If
        Next
    End Sub

End Class
