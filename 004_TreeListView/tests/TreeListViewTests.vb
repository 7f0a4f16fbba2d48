''' <summary>
''' Tests TreeListView and ListViewEx without showing a window. Each test builds a view in code,
''' runs its paint handler through Drive to lay it out, and then sends mouse presses to the Bounds
''' and BoxBounds that layout produced. Bounds are read only after a Paint, and after Expand or
''' Collapse a test paints again before it clicks. NewTree gives every tree test the same 400×300
''' view with columns of width 170, 80 and 120. Names joins the texts of a NodeCollection with
''' spaces, so a whole order can be compared as one string.
''' </summary>
Public Class TreeListViewTests

    Private Function NewTree() As TreeListView.TreeListView
        Dim t As New TreeListView.TreeListView
        t.Size = New Size(400, 300)
        t.Columns.Add("Name", 170)
        t.Columns.Add("Size", 80)
        t.Columns.Add("Kind", 120)
        Return t
    End Function

    ''' <summary>
    ''' A node without text adds an empty entry, which shows up as a leading or trailing space, as
    ''' in "Bravo Alpha ".
    ''' </summary>
    Private Function Names(ByVal nc As NodeCollection) As String
        Dim s As New List(Of String)
        For i As Integer = 0 To nc.Count - 1
            s.Add(nc(i).Text)
        Next
        Return String.Join(" ", s)
    End Function

    <Fact>
    Public Sub ColumnsAreAddedAndResizedByDraggingTheHeaderEdge()
        Dim t As TreeListView.TreeListView = NewTree()
        Assert.Equal(3, t.Columns.Count)
        Assert.Equal("Size", t.Columns(1).Text)
        ' Column 0 ends at x = 1 + 170.
        Mouse(t, "OnMouseMove", 171, 5)
        Mouse(t, "OnMouseDown", 171, 5)
        ' Dragging the edge 30 px to the right, from 171 to 201, makes the width 170 + 30 = 200.
        Mouse(t, "OnMouseMove", 201, 5)
        Mouse(t, "OnMouseUp", 201, 5)
        ' A move after the button is released must not change the width any further, and column 1
        ' keeps its 80.
        Mouse(t, "OnMouseMove", 260, 5)
        Assert.Equal(200, t.Columns(0).Width)
        Assert.Equal(80, t.Columns(1).Width)
    End Sub

    <Fact>
    Public Sub NodesHoldChildNodesAndItemsLaidOutInRowsAndColumns()
        Dim t As TreeListView.TreeListView = NewTree()
        Dim a As Node = t.Nodes.Add("Alpha")
        Dim a1 As Node = a.Nodes.Add("Alpha-1")
        Dim cell As Item = a1.Items.Add("12 kB")
        a1.Items.Add("file")
        Dim b As Node = t.Nodes.Add("Bravo")
        a.Expand()
        Paint(t)
        Assert.Same(a, a1.ParentNode)
        Assert.Equal(1, a1.Depth)
        ' A child is indented by exactly Indent from its parent, and its first cell starts where
        ' column 1 begins.
        Assert.Equal(a.Bounds.X + t.Indent, a1.Bounds.X)
        Assert.Equal(a1.Bounds.Y, cell.Bounds.Y)
        Assert.Equal(1 + 170, cell.Bounds.X)
        ' Bravo sits two rows below Alpha because the expanded Alpha-1 takes the row between them,
        ' and every row has the same height.
        Assert.Equal(2 * (a1.Bounds.Y - a.Bounds.Y), b.Bounds.Y - a.Bounds.Y)
    End Sub

    <Fact>
    Public Sub NodesExpandAndCollapseByTheBoxAndByCode()
        Dim t As TreeListView.TreeListView = NewTree()
        Dim a As Node = t.Nodes.Add("Alpha")
        a.Nodes.Add("Alpha-1")
        Dim b As Node = t.Nodes.Add("Bravo")
        Assert.Equal(NodeState.Collapsed, a.State)
        a.Expand()
        Assert.Equal(NodeState.Expanded, a.State)
        Paint(t)
        Dim below As Integer = b.Bounds.Y
        ' Clicking the box toggles the node, and the repaint moves Bravo up into the rows that
        ' Alpha-1 no longer takes.
        Click(t, a.BoxBounds)
        Assert.Equal(NodeState.Collapsed, a.State)
        Paint(t)
        Assert.True(b.Bounds.Y < below)
        Click(t, a.BoxBounds)
        Assert.Equal(NodeState.Expanded, a.State)
        a.Collapse()
        Assert.Equal(NodeState.Collapsed, a.State)
        ' A node without children reports Collapsed whatever Expand set.
        b.Expand()
        Assert.Equal(NodeState.Collapsed, b.State)
    End Sub

    <Fact>
    Public Sub ClickingTogglesRowsAndCells()
        Dim t As TreeListView.TreeListView = NewTree()
        Dim a As Node = t.Nodes.Add("Alpha")
        Dim b As Node = t.Nodes.Add("Bravo")
        b.Items.Add("1 kB")
        Dim kind As Item = b.Items.Add("dir")
        Dim rowEvents As Integer, cellEvents As Integer
        AddHandler t.SelectedNodesChanged, Sub(s, e) rowEvents += 1
        AddHandler t.SelectedItemsChanged, Sub(s, e) cellEvents += 1
        Paint(t)
        ' A plain click adds a row to the selection without clearing the others. A cell click
        ' selects only that cell, and clicking a selected row again deselects it. Three row clicks
        ' give three SelectedNodesChanged, and one cell click gives one SelectedItemsChanged.
        Click(t, a.Bounds)
        Click(t, b.Bounds)
        Click(t, kind.Bounds)
        Assert.Equal("Alpha Bravo", Names(t.SelectedNodes))
        Assert.True(b.Selected)
        Assert.Same(kind, Assert.Single(t.SelectedItems))
        Assert.False(b.Items(0).Selected)
        Click(t, a.Bounds)
        Assert.Equal("Bravo", Names(t.SelectedNodes))
        Assert.False(a.Selected)
        Assert.Equal(3, rowEvents)
        Assert.Equal(1, cellEvents)
    End Sub

    <Theory>
    <InlineData(SortType.TextAscending, "Alpha Bravo Charlie Delta", "w x y z")>
    <InlineData(SortType.TextDescending, "Delta Charlie Bravo Alpha", "z y x w")>
    <InlineData(SortType.IDAscending, "Charlie Alpha Bravo Delta", "y x z w")>
    <InlineData(SortType.IDDescending, "Delta Bravo Alpha Charlie", "w z x y")>
    <InlineData(SortType.NoSort, "Charlie Alpha Bravo Delta", "y x z w")>
    Public Sub SortTypeOrdersEveryLevelAndKeepsTheOrderOnAdd(ByVal order As SortType, ByVal top As String, ByVal children As String)
        Dim t As TreeListView.TreeListView = NewTree()
        t.Nodes.Add("Charlie")
        Dim a As Node = t.Nodes.Add("Alpha")
        t.Nodes.Add("Bravo")
        a.Nodes.Add("y")
        a.Nodes.Add("x")
        a.Nodes.Add("z")
        ' Sorting by text first shows that NoSort and IDAscending bring back the order of addition
        ' rather than keep the earlier sort.
        t.SortType = SortType.TextDescending
        t.SortType = order
        ' Delta and w are added after the sort is set, and each still lands where the current
        ' order puts it, on both levels: for example, Delta is last under TextAscending and first
        ' under IDDescending.
        t.Nodes.Add("Delta")
        a.Nodes.Add("w")
        Assert.Equal(order, t.SortType)
        Assert.Equal(top, Names(t.Nodes))
        Assert.Equal(children, Names(a.Nodes))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheTreeAndBothSelections()
        Dim t As TreeListView.TreeListView = NewTree()
        Dim a As Node = t.Nodes.Add("Alpha")
        a.Nodes.Add("Alpha-1")
        Dim cell As Item = a.Items.Add("1 kB")
        Paint(t)
        Click(t, a.Bounds)
        Click(t, cell.Bounds)
        Dim changes As Integer
        AddHandler t.NodesChanged, Sub(s, e) changes += 1
        ' A single Clear raises one NodesChanged and also empties the node selection and the cell
        ' selection.
        t.Clear()
        Assert.Equal(0, t.Nodes.Count)
        Assert.Equal(0, t.SelectedNodes.Count)
        Assert.Equal(0, t.SelectedItems.Count)
        Assert.Equal(1, changes)
    End Sub

    ''' <summary>
    ''' Alpha{Alpha-1{Alpha-1-x}}, Bravo, Charlie with Alpha and Alpha-1 expanded, then Alpha
    ''' collapsed: Bravo and Charlie now lie where Alpha-1 and Alpha-1-x were drawn.
    ''' </summary>
    <Fact>
    Public Sub HiddenRowsAndTheirBoxesAreNotHit()
        Dim t As TreeListView.TreeListView = NewTree()
        Dim a As Node = t.Nodes.Add("Alpha")
        Dim a1 As Node = a.Nodes.Add("Alpha-1")
        Dim a1x As Node = a1.Nodes.Add("Alpha-1-x")
        Dim hiddenCell As Item = a1x.Items.Add("1 kB")
        Dim b As Node = t.Nodes.Add("Bravo")
        Dim c As Node = t.Nodes.Add("Charlie")
        Dim cell As Item = c.Items.Add("2 kB")
        a.Expand()
        a1.Expand()
        Paint(t)
        a.Collapse()
        Paint(t)
        Assert.Equal(a1x.Bounds.Y, c.Bounds.Y)
        ' Each of these three clicks hits the visible row now drawn there. The first selects Bravo
        ' instead of toggling Alpha-1, which stays Expanded. The second selects Charlie, and the
        ' third selects Charlie's cell instead of the hidden one.
        Click(t, a1.BoxBounds)
        Click(t, a1x.Bounds)
        Click(t, hiddenCell.Bounds)
        Assert.Equal(NodeState.Expanded, a1.State)
        Assert.Equal("Bravo Charlie", Names(t.SelectedNodes))
        Assert.False(a1x.Selected)
        Assert.Same(cell, Assert.Single(t.SelectedItems))
    End Sub

    <Fact>
    Public Sub ListViewExShowsItemsWithSubItemsAndTogglesRowsByClick()
        ' The default font: no OnFontChanged ever reaches the control.
        Dim lv As New ListViewEx
        lv.Size = New Size(300, 200)
        lv.Columns.Add("Material", 100)
        lv.Columns.Add("Density", 80)
        lv.Columns.Add("Mu", 80)
        Dim changes As Integer
        AddHandler lv.ItemsChanged, Sub(s, e) changes += 1
        For Each name As String In {"Brick", "Concrete", "EPS"}
            lv.Items.Add(name).SubItems.Add("10")
        Next
        lv.Items(1).SubItems.Add("70")
        Dim b As Bitmap = Paint(lv)
        ' The second data row, index 1, starts one header plus one row from the top.
        Dim rowH As Integer = Field(lv, "RowHeight"), top As Integer = Field(lv, "HeaderHeight") + rowH
        Dim row As New Rectangle(2, top, 296, rowH - 2)
        ' Only row 1 has a second sub-item, drawn in column 2 (x from 181).
        Assert.True(Ink(b, New Rectangle(182, top, 70, rowH - 2)))
        Assert.False(Ink(b, New Rectangle(182, top + rowH, 70, rowH - 2)))
        ' Clicking the same row twice selects it and then deselects it.
        Click(lv, row)
        Assert.Same(lv.Items(1), Assert.Single(lv.SelectedItems))
        Assert.True(lv.Items(1).Selected)
        Click(lv, row)
        Assert.Empty(lv.SelectedItems)
        Assert.False(lv.Items(1).Selected)
        Assert.Equal(3, changes)
    End Sub

    <Fact>
    Public Sub InsertedColumnsNodesAndCellsRaiseTheViewsEvents()
        Dim t As TreeListView.TreeListView = NewTree()
        Dim columnChanges As Integer, nodeChanges As Integer
        Dim clicked As New List(Of Object)
        AddHandler t.ColumnsChanged, Sub(s, e) columnChanges += 1
        AddHandler t.NodesChanged, Sub(s, e) nodeChanges += 1
        AddHandler t.Nodes.MouseDown, Sub(s, e) clicked.Add(s)
        ' The insert and each later change to the inserted column's Width and Text count once,
        ' giving 3.
        Dim col As New Column
        t.Columns.Insert(1, col)
        col.Width = 60
        col.Text = "d"
        Assert.Equal(3, columnChanges)
        Dim a As Node = t.Nodes.Add("Alpha")
        ' A Node built with its view and collection and then inserted must be wired like an added
        ' one: adding a child under it afterwards raises exactly one NodesChanged.
        Dim b As New Node(t, t.Nodes)
        b.Text = "Bravo"
        t.Nodes.Insert(0, b)
        nodeChanges = 0
        b.Nodes.Add("Bravo-1")
        Assert.Equal(1, nodeChanges)
        Dim cell As New Item(t, a)
        cell.Text = "1 kB"
        a.Items.Insert(0, cell)
        Paint(t)
        Click(t, b.Bounds)
        Click(t, cell.Bounds)
        ' Clicks on the inserted node and the inserted cell both reach the MouseDown of t.Nodes,
        ' each with the clicked object as sender.
        Assert.Equal(New Object() {b, cell}, clicked.ToArray())
    End Sub

    <Fact>
    Public Sub TextSortingTakesANodeWithoutText()
        Dim t As TreeListView.TreeListView = NewTree()
        t.Nodes.Add("Bravo")
        t.Nodes.Add(New Node(t, t.Nodes))
        t.Nodes.Add("Alpha")
        t.SortType = SortType.TextDescending
        ' The node without text sorts last when descending and first when ascending.
        Assert.Equal("Bravo Alpha ", Names(t.Nodes))
        t.SortType = SortType.NoSort
        t.SortType = SortType.TextAscending
        Assert.Equal(" Alpha Bravo", Names(t.Nodes))
        ' Painting must also cope with the node that has no text.
        Paint(t)
    End Sub

    <Fact>
    Public Sub RemovedAndClearedNodesAndCellsLeaveTheSelection()
        Dim t As TreeListView.TreeListView = NewTree()
        Dim a As Node = t.Nodes.Add("Alpha")
        Dim a1 As Node = a.Nodes.Add("Alpha-1")
        Dim a1x As Node = a1.Nodes.Add("Alpha-1-x")
        Dim hidden As Item = a1x.Items.Add("1 kB")
        Dim b As Node = t.Nodes.Add("Bravo")
        Dim b1 As Node = b.Nodes.Add("Bravo-1")
        Dim cells As Item() = {b1.Items.Add("2 kB"), b1.Items.Add("3 kB")}
        ' Selection is set directly through Selected, so no Paint is needed here.
        a1x.Selected = True
        hidden.Selected = True
        b1.Selected = True
        ' Removing Alpha-1 also drops its descendant Alpha-1-x and that node's cell from both
        ' selections, even though neither was removed directly.
        a1.Remove()
        Assert.Equal("Bravo-1", Names(t.SelectedNodes))
        Assert.Empty(t.SelectedItems)
        cells(0).Selected = True
        cells(1).Selected = True
        ' Removing one cell takes only that cell out of the selection, and Clear removes the rest.
        b1.Items.Remove(cells(0))
        Assert.Same(cells(1), Assert.Single(t.SelectedItems))
        b1.Items.Clear()
        Assert.Empty(t.SelectedItems)
        Dim changes As Integer
        AddHandler t.NodesChanged, Sub(s, e) changes += 1
        b.Nodes.Clear()
        Assert.Empty(t.SelectedNodes)
        ' Clearing Bravo's nodes and then adding to the detached Bravo-1 raise one NodesChanged
        ' between them.
        b1.Nodes.Add("Bravo-1-x")
        Assert.Equal(1, changes)
    End Sub

    <Fact>
    Public Sub ANodeAddedAfterARemovalTakesAnIDOfItsOwn()
        Dim t As TreeListView.TreeListView = NewTree()
        Dim a As Node = t.Nodes.Add("Alpha")
        t.Nodes.Add("Bravo")
        t.Nodes.Add("Charlie")
        a.Remove()
        t.Nodes.Add("Delta")
        t.SortType = SortType.IDDescending
        ' Delta, added after Alpha was removed, still sorts above Charlie by ID, so it does not
        ' take an ID freed by the removal.
        Assert.Equal("Delta Charlie Bravo", Names(t.Nodes))
    End Sub

    <Fact>
    Public Sub ASubItemInsertedIntoARowRaisesTheRowsChanged()
        Dim lv As New ListViewEx
        Dim row As ListViewExItem = lv.Items.Add("Brick")
        Dim cell As New ListViewExSubItem
        row.SubItems.Insert(0, cell)
        Dim changes As New List(Of Object)
        ' The handler is attached after the insert, so the only Changed event seen comes from the
        ' text change, with the inserted sub-item as sender.
        AddHandler row.Changed, Sub(s, e) changes.Add(s)
        cell.Text = "1400"
        Assert.Same(cell, Assert.Single(changes))
    End Sub

    ''' <summary>
    ''' Scans every pixel of r, with Right and Bottom excluded, and returns True at the first pixel
    ''' whose brightness is below 0.5.
    ''' </summary>
    Private Function Ink(ByVal b As Bitmap, ByVal r As Rectangle) As Boolean
        For x As Integer = r.Left To r.Right - 1
            For y As Integer = r.Top To r.Bottom - 1
                If b.GetPixel(x, y).GetBrightness() < 0.5F Then Return True
            Next
        Next
        Return False
    End Function
End Class
