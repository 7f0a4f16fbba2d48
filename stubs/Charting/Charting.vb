' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Mono build does not work: the members frmYogusmaGrafikYeni uses, drawn with ZedGraph.
Namespace Global.System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Only Line exists here, while the library's SeriesChartType has many more types, such as
    ''' Column, Bar and Pie; a Series whose ChartType is never set gets Line here, whereas the
    ''' library defaults to Column.
    ''' </summary>
    Public Enum SeriesChartType
        Line
    End Enum

    ''' <summary>
    ''' Only three of the library's marker styles exist here; others such as Square, Diamond and
    ''' Triangle are missing.
    ''' </summary>
    Public Enum MarkerStyle
        None
        Circle
        Star5
    End Enum

    ''' <summary>
    ''' Only three of the library's dash styles exist here; Dot, DashDot and DashDotDot are missing.
    ''' </summary>
    Public Enum ChartDashStyle
        NotSet
        Dash
        Solid
    End Enum

    ''' <summary>
    ''' Only Jpeg exists here, while the library also offers Png, Bmp, Gif, Tiff and Emf.
    ''' </summary>
    Public Enum ChartImageFormat
        Jpeg
    End Enum

    Public Class Grid
        Public Property LineColor As System.Drawing.Color = System.Drawing.Color.Gray
    End Class

    Public Class Axis
        Public Property Title As String = ""
        ' NaN leaves the end of the range to the data.
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public ReadOnly Property MajorGrid As New Grid
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.NotSet
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    Public Class DataPointCollection
        Inherits ZedGraph.PointPairList
        Public Sub AddXY(xValue As Double, yValue As Double)
            Add(xValue, yValue)
        End Sub
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property ChartType As SeriesChartType
        Public Property Color As System.Drawing.Color
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property IsVisibleInLegend As Boolean = True
        Public Property IsValueShownAsLabel As Boolean
        Public Property MarkerStyle As MarkerStyle
        Public Property MarkerColor As System.Drawing.Color
        Public Property MarkerSize As Integer = 5
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class SeriesCollection
        Inherits System.Collections.ObjectModel.Collection(Of Series)

        Public Overloads Function Add(name As String) As Series
            Dim s As New Series
            s.Name = name
            Add(s)
            Return s
        End Function

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                For Each s As Series In Me
                    If s.Name = name Then Return s
                Next
                Throw New ArgumentException("No series named " & name)
            End Get
        End Property
    End Class

    Public Class Chart
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As New System.Collections.ObjectModel.Collection(Of ChartArea)
        Public ReadOnly Property Legends As New System.Collections.ObjectModel.Collection(Of Legend)
        Public ReadOnly Property Series As New SeriesCollection

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Sub SaveImage(imageFileName As String, format As ChartImageFormat)
            Using bmp As New System.Drawing.Bitmap(Width, Height), g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
                Draw(g)
                bmp.Save(imageFileName, CType(New System.Drawing.ImageFormatConverter().ConvertFromString(format.ToString()), System.Drawing.Imaging.ImageFormat))
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Draw(e.Graphics)
        End Sub

        ' The pane is built afresh from the series each time, so a repaint shows the current data.
        Private Sub Draw(g As System.Drawing.Graphics)
            Dim pane As New ZedGraph.GraphPane(New System.Drawing.RectangleF(0, 0, Width, Height), "", "", "")
            pane.Title.IsVisible = False
            pane.Border.IsVisible = False
            pane.IsFontsScaled = False
            ' Only the first chart area is drawn and every series goes into it, since
            ' Series.ChartArea and Series.Legend are never read here, unlike the library, which
            ' places each series in the area and legend it names.
            Dim area As ChartArea = If(ChartAreas.Count > 0, ChartAreas(0), New ChartArea)
            pane.Chart.Border.IsVisible = area.BorderDashStyle <> ChartDashStyle.NotSet
            pane.Chart.Border.Style = PenStyle(area.BorderDashStyle)
            SetAxis(pane.XAxis, area.AxisX)
            SetAxis(pane.YAxis, area.AxisY)
            Dim colors As New ZedGraph.ColorSymbolRotator
            pane.Legend.IsVisible = False
            For Each s As Series In Series
                Dim c As System.Drawing.Color = If(s.Color.IsEmpty, colors.NextColor, s.Color)
                Dim m As System.Drawing.Color = If(s.MarkerColor.IsEmpty, c, s.MarkerColor)
                ' ChartType is never read here, so each series becomes a ZedGraph line curve
                ' whatever type it was given.
                Dim curve As ZedGraph.LineItem = pane.AddCurve(s.Name, s.Points, c, ZedGraph.SymbolType.None)
                curve.Label.IsVisible = s.IsVisibleInLegend
                If s.IsVisibleInLegend AndAlso Legends.Count > 0 Then pane.Legend.IsVisible = True
                curve.Line.Width = s.BorderWidth
                curve.Line.IsAntiAlias = True
                curve.Symbol.IsAntiAlias = True
                curve.Line.IsVisible = s.BorderDashStyle <> ChartDashStyle.NotSet
                curve.Line.Style = PenStyle(s.BorderDashStyle)
                curve.Symbol.IsVisible = s.MarkerStyle <> MarkerStyle.None
                curve.Symbol.Type = If(s.MarkerStyle = MarkerStyle.Circle, ZedGraph.SymbolType.Circle, ZedGraph.SymbolType.UserDefined)
                If s.MarkerStyle = MarkerStyle.Star5 Then curve.Symbol.UserSymbol = Star()
                curve.Symbol.Size = s.MarkerSize
                curve.Symbol.Fill = New ZedGraph.Fill(m)
                curve.Symbol.Border.Color = m
                If s.IsValueShownAsLabel Then
                    For Each p As ZedGraph.PointPair In s.Points
                        pane.GraphObjList.Add(New ZedGraph.TextObj(p.Y.ToString(), p.X, p.Y, ZedGraph.CoordType.AxisXYScale, ZedGraph.AlignH.Center, ZedGraph.AlignV.Bottom))
                    Next
                End If
            Next
            pane.AxisChange(g)
            pane.Draw(g)
            ' Axis lines are drawn here, since ZedGraph's axis segment has no dash style.
            Dim r As System.Drawing.RectangleF = pane.Chart.Rect
            AxisLine(g, area.AxisX, r.Left, r.Bottom, r.Right, r.Bottom)
            AxisLine(g, area.AxisY, r.Left, r.Top, r.Left, r.Bottom)
        End Sub

        Private Shared Sub SetAxis(z As ZedGraph.Axis, a As Axis)
            z.Title.Text = a.Title
            z.Title.FontSpec.Size = 9
            z.Scale.FontSpec.Size = 8
            z.IsAxisSegmentVisible = False
            z.Scale.MinAuto = Double.IsNaN(a.Minimum)
            z.Scale.MaxAuto = Double.IsNaN(a.Maximum)
            If Not z.Scale.MinAuto Then z.Scale.Min = a.Minimum
            If Not z.Scale.MaxAuto Then z.Scale.Max = a.Maximum
            z.MajorGrid.IsVisible = True
            z.MajorGrid.Color = a.MajorGrid.LineColor
            z.MajorGrid.DashOff = 0
            z.MajorTic.IsOpposite = False
            z.MinorTic.IsAllTics = False
        End Sub

        Private Shared Sub AxisLine(g As System.Drawing.Graphics, a As Axis, x1 As Single, y1 As Single, x2 As Single, y2 As Single)
            If a.LineDashStyle = ChartDashStyle.NotSet Then Return
            Using pen As New System.Drawing.Pen(System.Drawing.Color.Black)
                pen.DashStyle = PenStyle(a.LineDashStyle)
                g.DrawLine(pen, x1, y1, x2, y2)
            End Using
        End Sub

        Private Shared Function PenStyle(d As ChartDashStyle) As System.Drawing.Drawing2D.DashStyle
            Return If(d = ChartDashStyle.Dash, System.Drawing.Drawing2D.DashStyle.Dash, System.Drawing.Drawing2D.DashStyle.Solid)
        End Function

        ' A five-pointed star in ZedGraph's unit square around the point.
        Private Shared Function Star() As System.Drawing.Drawing2D.GraphicsPath
            Dim pts(9) As System.Drawing.PointF
            For i As Integer = 0 To 9
                Dim r As Double = If(i Mod 2 = 0, 0.5, 0.2)
                Dim t As Double = Math.PI * (i / 5.0 - 0.5)
                pts(i) = New System.Drawing.PointF(CSng(r * Math.Cos(t)), CSng(r * Math.Sin(t)))
            Next
            Dim path As New System.Drawing.Drawing2D.GraphicsPath
            path.AddPolygon(pts)
            Return path
        End Function
    End Class

End Namespace
