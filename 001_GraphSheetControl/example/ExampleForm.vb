' Example: a GraphSheet on a form with two series and a single dot.
Public Class ExampleForm
    Inherits Form

    <STAThread()> Public Shared Sub Main()
        Application.Run(New ExampleForm)
    End Sub

    Public Sub New()
        Text = "GraphSheet example"
        ClientSize = New Size(420, 320)
        Dim sheet As New GraphSheet
        sheet.Location = New Point(10, 10)
        sheet.Size = New Size(400, 300)
        Controls.Add(sheet)

        ' The X scale runs from 2 to 10 with a unit of 1, and the Y scale runs from 0 to 100 by
        ' 10, so the first point (2, 10) sits on the left edge of the plotted range.
        sheet.Xscale_Min = 2 : sheet.Xscale_Max = 10 : sheet.Xscale_units = 1
        sheet.Yscale_Min = 0 : sheet.Yscale_Max = 100 : sheet.Yscale_units = 10
        sheet.MarginX = 30
        sheet.displayXUnits = True : sheet.displayYUnits = True

        For Each p As Integer() In {New Integer() {2, 10}, New Integer() {4, 35}, New Integer() {6, 50}, New Integer() {8, 45}, New Integer() {10, 80}}
            sheet.AddPoint(p(0), p(1))
        Next
        sheet.DrawGraph(GraphSheet.PlotType.LineGraph, Color.Blue, False)

        ' The table is emptied so the red curve is drawn from the four points added next, not from
        ' all nine.
        sheet.clearPointsTable()
        For Each p As Integer() In {New Integer() {3, 70}, New Integer() {5, 20}, New Integer() {7, 60}, New Integer() {9, 30}}
            sheet.AddPoint(p(0), p(1))
        Next
        sheet.DrawGraph(GraphSheet.PlotType.Curve, Color.Red, True)

        ' This dot sits on the blue series' point (6, 50). It uses the same scale, so it lands
        ' there even though Xscale_Min is 2.
        sheet.DrawPoint(6, 50, Color.DarkOrange, 8)
    End Sub
End Class
