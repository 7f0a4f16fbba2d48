''' <summary>
''' A wall build-up in a TreeListView and a material list in a ListViewEx, side by side.
''' </summary>
Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' The tree on the left: top-level nodes are elements, and each child node is a layer whose
    ''' Items fill the d and Lambda columns.
    ''' </summary>
    Private mTree As New TreeListView.TreeListView
    ''' <summary>
    ''' The flat list on the right: each row's text is the material, and its two sub-items fill
    ''' Density and Mu.
    ''' </summary>
    Private mList As New TreeListView.ListViewEx

    Public Sub New()
        Text = "TreeListView example"
        ClientSize = New Size(760, 260)

        mTree.SetBounds(10, 10, 400, 240)
        mTree.Columns.Add("Element", 170)
        mTree.Columns.Add("d (cm)", 80)
        mTree.Columns.Add("Lambda (W/mK)", 120)
        Dim wall As TreeListView.Node = mTree.Nodes.Add("Outer wall")
        AddLayer(wall, "Inner plaster", "2", "0.87")
        AddLayer(wall, "Brick", "19", "0.45")
        ' The Insulation group keeps its own d of 5 but an empty Lambda cell, and its single
        ' layer, EPS, sits one level deeper.
        Dim insulation As TreeListView.Node = AddLayer(wall, "Insulation", "5", "")
        AddLayer(insulation, "EPS", "5", "0.04")
        AddLayer(wall, "Outer plaster", "3", "1.00")
        Dim roof As TreeListView.Node = mTree.Nodes.Add("Roof")
        AddLayer(roof, "Concrete slab", "12", "2.50")
        AddLayer(roof, "XPS", "6", "0.035")
        ' Floor gets no children, so it stays Collapsed even if Expand is called on it.
        mTree.Nodes.Add("Floor")
        ' Only the wall starts expanded, so the Roof layers stay hidden until its box is clicked.
        wall.Expand()
        Controls.Add(mTree)

        mList.SetBounds(420, 10, 330, 240)
        mList.Columns.Add("Material", 130)
        mList.Columns.Add("Density", 80)
        mList.Columns.Add("Mu", 80)
        AddRow("Brick", "1400", "5")
        AddRow("Concrete", "2400", "70")
        AddRow("EPS", "20", "30")
        AddRow("Mineral wool", "40", "1")
        Controls.Add(mList)
    End Sub

    ''' <summary>
    ''' Adds the child first and then its cells in column order, d before lambda, because each cell
    ''' lands in the next column after the node's text. Returns the child so that deeper layers can
    ''' be hung under it.
    ''' </summary>
    Private Function AddLayer(ByVal parent As TreeListView.Node, ByVal name As String, ByVal d As String, ByVal lambda As String) As TreeListView.Node
        Dim n As TreeListView.Node = parent.Nodes.Add(name)
        n.Items.Add(d)
        n.Items.Add(lambda)
        Return n
    End Function

    ''' <summary>
    ''' Each sub-item added goes into the next column, so density must be added before mu.
    ''' </summary>
    Private Sub AddRow(ByVal name As String, ByVal density As String, ByVal mu As String)
        Dim row As TreeListView.ListViewExItem = mList.Items.Add(name)
        row.SubItems.Add(density)
        row.SubItems.Add(mu)
    End Sub

    <STAThread()> Shared Sub Main()
        Application.Run(New MainForm)
    End Sub
End Class
