' Tests of GraphSheet: a 200 x 200 sheet with MarginX 40, X from xMin to xMin + 8 and Y from 0 to 100 by 10,
' so one grid step is 20 pixels and the point (x, y) lies at pixel ((x - xMin) * 20 + 40, (100 - y) * 2).
Public Class GraphSheetTests
    Implements IDisposable

    Private ReadOnly forms As New List(Of Form)

    ''' <summary>
    ''' Each sheet is 200 x 200 with X running from xMin to xMin + 8, so for example xMin 2 puts x =
    ''' 3 at pixel column 60.
    ''' </summary>
    Private Function Sheet(Optional xUnits As Boolean = True, Optional yUnits As Boolean = True, Optional xMin As Long = 2) As GraphSheet
        Dim f As New Form With {.ClientSize = New Size(220, 220)}
        Dim g As New GraphSheet With {.Size = New Size(200, 200), .MarginX = 40, .displayXUnits = xUnits, .displayYUnits = yUnits}
        g.Xscale_Min = xMin : g.Xscale_Max = xMin + 8 : g.Xscale_units = 1
        g.Yscale_Min = 0 : g.Yscale_Max = 100 : g.Yscale_units = 10
        f.Controls.Add(g)
        ' The form is shown so the Refresh in Shot paints the sheet, and it is kept in forms so
        ' Dispose frees it after the test.
        f.Show()
        forms.Add(f)
        Return g
    End Function

    ' The sheet's bitmap as its PictureBox shows it after a paint.
    Private Function Shot(g As GraphSheet) As Bitmap
        g.Refresh()
        ' The PictureBox is looked up by its control name, and its current Image is what the sheet
        ' has drawn.
        Return CType(CType(g.Controls("pictureMain"), PictureBox).Image, Bitmap)
    End Function

    Private Function Px(g As GraphSheet, x As Integer, y As Integer) As Integer
        Return Shot(g).GetPixel(x, y).ToArgb()
    End Function

    Private Function Same(a As Bitmap, b As Bitmap, r As Rectangle) As Boolean
        For x As Integer = r.Left To r.Right - 1
            For y As Integer = r.Top To r.Bottom - 1
                If a.GetPixel(x, y) <> b.GetPixel(x, y) Then Return False
            Next
        Next
        Return True
    End Function

    Private Function HasDark(b As Bitmap, r As Rectangle) As Boolean
        For x As Integer = r.Left To r.Right - 1
            For y As Integer = r.Top To r.Bottom - 1
                ' Brightness below 0.3 counts as label text, so neither the white background nor
                ' the light pink grid matches.
                If b.GetPixel(x, y).GetBrightness() < 0.3 Then Return True
            Next
        Next
        Return False
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In forms
            f.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub LineGraphJoinsThePointsWithStraightLines()
        Dim g = Sheet()
        g.AddPoint(3, 20) : g.AddPoint(7, 60)
        Assert.True(g.DrawGraph(GraphSheet.PlotType.LineGraph, Color.Blue, False))
        ' (3, 20) maps to (60, 160) and (7, 60) maps to (140, 80), so the straight line passes
        ' through their midpoint (100, 120).
        Assert.Equal(Color.Blue.ToArgb(), Px(g, 100, 120))
    End Sub

    <Fact>
    Public Sub CurveBendsOffTheChordsAndMarksThePoints()
        Dim g = Sheet()
        g.AddPoint(3, 20) : g.AddPoint(5, 60) : g.AddPoint(7, 20)
        Assert.True(g.DrawGraph(GraphSheet.PlotType.Curve, Color.Red, True))
        ' The first point (3, 20) maps to (60, 160). This pixel is one step off it and is red only
        ' because the point is marked.
        Assert.Equal(Color.Red.ToArgb(), Px(g, 59, 161))
        ' (120, 120) is the midpoint of the chord from (100, 80) to (140, 160), and the curve
        ' bends away from it.
        Assert.NotEqual(Color.Red.ToArgb(), Px(g, 120, 120))
    End Sub

    <Fact>
    Public Sub ClearPointsTableStartsANewSeries()
        Dim g = Sheet()
        g.AddPoint(3, 20) : g.AddPoint(7, 20)
        g.clearPointsTable()
        g.AddPoint(3, 60) : g.AddPoint(7, 60)
        g.DrawGraph(GraphSheet.PlotType.LineGraph, Color.Blue, False)
        ' The new series is the line y = 60 at pixel row 80. Row 160 is where the cleared y = 20
        ' line would have been.
        Assert.Equal(Color.Blue.ToArgb(), Px(g, 110, 80))
        Assert.NotEqual(Color.Blue.ToArgb(), Px(g, 110, 160))
    End Sub

    <Fact>
    Public Sub InitializeDrawsAWhiteSheetWithGridAndUnitLabels()
        Dim g = Sheet()
        Assert.True(g.initializeGraphSheet())
        Dim b = Shot(g)
        Assert.Equal(Color.White.ToArgb(), b.GetPixel(50, 10).ToArgb())
        ' Column 60 is one grid step right of the margin, at x = 3, so a grid line is drawn there.
        ' Column 50 lies between grid lines.
        Assert.Equal(Color.LightPink.ToArgb(), b.GetPixel(60, 10).ToArgb())
        Assert.True(HasDark(b, New Rectangle(60, 180, 140, 20)), "X labels")
        Assert.True(HasDark(b, New Rectangle(40, 20, 20, 160)), "Y labels")
    End Sub

    <Fact>
    Public Sub ShowsNotInitializedUntilSomethingIsDrawn()
        Dim g = Sheet()
        Dim lbl = g.Controls("lblDesc")
        g.Refresh()
        Assert.True(lbl.Visible)
        Assert.Contains("Not Initialized", lbl.Text)
        g.DrawPoint(4, 30, Color.Red)
        g.Refresh()
        Assert.False(lbl.Visible)
    End Sub

    <Fact>
    Public Sub DrawPointLandsOnTheSeriesPointWhenXscaleMinIsNotZero()
        Dim g = Sheet()
        g.AddPoint(4, 30) : g.AddPoint(8, 30)
        g.DrawGraph(GraphSheet.PlotType.LineGraph, Color.Blue, True)
        ' The snapshot is cloned so that later drawing on the same bitmap cannot change it.
        Dim before = CType(Shot(g).Clone(), Bitmap)
        g.DrawPoint(4, 30, Color.Blue, 4)
        ' (4, 30) maps to (80, 140), where the series already drew a blue mark, so the new dot
        ' changes no pixel.
        Assert.True(Same(before, Shot(g), New Rectangle(0, 0, 200, 200)))
    End Sub

    <Fact>
    Public Sub DrawGraphWithoutPointsReturnsFalse()
        Assert.False(Sheet().DrawGraph(GraphSheet.PlotType.LineGraph, Color.Blue))
    End Sub

    <Fact>
    Public Sub XLabelsCountFromXscaleMin()
        Dim a = Sheet(yUnits:=False, xMin:=0), b = Sheet(yUnits:=False, xMin:=2)
        a.initializeGraphSheet() : b.initializeGraphSheet()
        ' With xMin 0 and xMin 2 the X labels have different values, so the label strip must
        ' differ.
        Assert.False(Same(Shot(a), Shot(b), New Rectangle(60, 180, 140, 20)))
    End Sub

    <Fact>
    Public Sub YLabelsAreNotOverprintedByXValues()
        Dim a = Sheet(xUnits:=False), b = Sheet(xUnits:=True)
        a.initializeGraphSheet() : b.initializeGraphSheet()
        ' The Y label strip is identical with X units on and off, so no X value is printed into
        ' columns 40 to 60 above row 180.
        Assert.True(Same(Shot(a), Shot(b), New Rectangle(40, 0, 20, 180)))
    End Sub
End Class
