''' <summary>
''' Draws a graph onto a bitmap that the control owns. initializeGraphSheet creates that bitmap,
''' works out how many pixels one scale unit spans, and draws the grid. It must run after the scale
''' and margin fields are set, and each drawing call runs it first if it has not yet succeeded.
''' AddPoint turns data values into pixel positions and stores them for DrawGraph to join, while
''' DrawPoint paints a single value straight away. The Paint handler shows the bitmap in
''' pictureMain, or a placeholder label while no bitmap exists.
''' </summary>
Public Class GraphSheet

    Public Xscale_units As Double = 1
    Public Yscale_units As Double = 1
    Public Xscale_Max As Long = 3
    Public Yscale_Max As Long = 3
    Public Xscale_Min As Long = 0
    Public Yscale_Min As Long = 0
    Public displayXUnits As Boolean = False
    Public displayYUnits As Boolean = False
    ''' <summary>
    ''' Stays Nothing until the first AddPoint, then grows by one element per call through ReDim
    ''' Preserve.
    ''' </summary>
    Dim Points() As PointF
    ''' <summary>
    ''' Set only when initialization finishes without an exception, so a failed attempt is retried
    ''' by the next drawing call.
    ''' </summary>
    Dim bInitializedSheet As Boolean = False

    Public Sub AddPoint(ByVal x As Decimal, ByVal y As Decimal)
        If bInitializedSheet = False Then initializeGraphSheet()
        If IsNothing(Points) = True Then
            ReDim Preserve Points(0)
        Else
            ReDim Preserve Points(UBound(Points) + 1)
        End If
        ' For example, with Xscale_Min 0, Xscale_units 1, Xscale_Max 3, width 300 and MarginX 0,
        ' Xaxis_scale is 100, so x = 2 is stored at pixel 200.
        x = x - Xscale_Min
        Points(UBound(Points)).X = (x / Xscale_units) * Xaxis_scale + MarginX
        ' Y is measured down from the top, so y = Yscale_Max gives pixel 0. With height 300,
        ' Yscale_Max 3 and units 1, y = 1 gives (3 - 1) / 1 * 100 = 200.
        Points(UBound(Points)).Y = ((Yscale_Max - y) / Yscale_units) * Yaxis_scale
    End Sub

    Public Sub clearPointsTable()
        ' Clears only the stored points. Anything already drawn stays on the bitmap until
        ' initializeGraphSheet creates a new one.
        Points = Nothing
    End Sub

    Public Function DrawPoint(ByVal x As Decimal, ByVal y As Decimal, ByVal color As Color, Optional ByVal pointSize As Single = 6) As Boolean
        Dim iX, iY As Single
        Try
            If bInitializedSheet = False Then initializeGraphSheet()
            iX = (((x - Xscale_Min) / Xscale_units) * Xaxis_scale + MarginX)
            iY = (((Yscale_Max - y) / Yscale_units) * Yaxis_scale)
            ' Moves back by half the size so the dot is centred on the data position rather than
            ' hanging from it.
            iX = iX - pointSize / 2
            iY = iY - pointSize / 2
            oG.FillEllipse(New SolidBrush(color), iX, iY, pointSize, pointSize)
            Invalidate()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Public Enum PlotType
        LineGraph = 0
        Curve = 1
    End Enum

    Public Function DrawGraph(ByVal PlotType As PlotType, ByVal color As Color, Optional ByVal bMarkPoints As Boolean = True) As Boolean
        Try
            If bInitializedSheet = False Then initializeGraphSheet()
            If PlotType = GraphSheet.PlotType.Curve Then
                ' If no points have been added, Points is Nothing and the draw call throws, so the
                ' function returns False.
                oG.DrawCurve(New Pen(color), Points)
            Else
                oG.DrawLines(New Pen(color), Points)
            End If

            If bMarkPoints = True Then
                For Each pt As PointF In Points
                    oG.FillEllipse(New SolidBrush(color), pt.X - 2, pt.Y - 2, 4, 4)
                Next
            End If
            Invalidate()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Dim Xaxis_scale As Decimal
    Dim Yaxis_scale As Decimal
    Public fontSize As Single = 8
    Public MarginX As Integer = 0
    Public MarginY As Integer = 0
    Dim XPoints, YPoints As Short

    Public Function initializeGraphSheet() As Boolean
        Dim i As Integer
        Dim iX, iY As Single
        Try
            ' Each call replaces the bitmap, which drops all earlier drawing, and sizes it to the
            ' control as it is now.
            oGraph = New Bitmap(Width, Height, Imaging.PixelFormat.Format24bppRgb)
            oG = Graphics.FromImage(oGraph)
            oG.Clear(Color.White)

            oPen = New Pen(Color.Black)
            oFont = New Font("Verdana", 7)
            oSolidBrush = New SolidBrush(Color.Black)

            pictureMain.Left = 0
            pictureMain.Top = 0
            pictureMain.Width = Me.Width
            pictureMain.Height = Me.Height

            ' Counts the grid steps, for example (3 - 0) / 1 = 3. Storing the result in a Short
            ' rounds any fractional count.
            XPoints = (Xscale_Max - Xscale_Min) / Xscale_units
            YPoints = (Yscale_Max - Yscale_Min) / Yscale_units

            ' Pixels per unit step, taken from the width that remains after the left margin.
            Xaxis_scale = (pictureMain.Width - MarginX) / XPoints
            Yaxis_scale = (pictureMain.Height - MarginY) / YPoints

            If showBorder = True Then Me.pictureMain.BorderStyle = Windows.Forms.BorderStyle.FixedSingle


            If showGridLines = True Then
                ' Starts at 1, so no line is drawn at Xscale_Min.
                For i = 1 To XPoints
                    oG.DrawLine(New Pen(Color.LightPink), CSng(i * Xaxis_scale + MarginX), pictureMain.Height - MarginY, CSng(i * Xaxis_scale + MarginX), 0)
                    iX = (i * Xaxis_scale + MarginX)
                    ' Labels sit 20 pixels above the bottom margin.
                    iY = pictureMain.Height - MarginY - 20
                    If displayXUnits = True Then
                        oG.DrawString(CStr(i * Xscale_units + Xscale_Min), New Font("Verdana", fontSize), New SolidBrush(Color.Black), iX, iY)
                    End If
                Next

                For i = 1 To YPoints
                    ' Horizontal lines are counted from the top, so line i is i steps below
                    ' Yscale_Max, which matches its label.
                    oG.DrawLine(New Pen(Color.LightPink), CSng(MarginX), CSng(i * Yaxis_scale), pictureMain.Width, CSng(i * Yaxis_scale))
                    iX = MarginX + 2
                    iY = i * Yaxis_scale
                    If displayYUnits = True Then
                        oG.DrawString(CStr(Yscale_Max - i * Yscale_units), New Font("Verdana", fontSize, FontStyle.Bold), New SolidBrush(Color.Black), iX, iY)
                    End If

                Next
            End If
            oG.Flush()
            Invalidate()
        Catch ex As Exception
            Return False
        End Try
        bInitializedSheet = True
        Return True
    End Function

    Dim oG As Graphics
    Dim oGraph As Bitmap
    Dim oPen As Pen
    Dim oFont As Font
    Dim oSolidBrush As SolidBrush

    Public showGridLines As Boolean = True
    Public showBorder As Boolean = True

    Private Sub GraphSheet_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' The bitmap stands in for the placeholder once initialization has created it.
        If Not IsNothing(oGraph) Then
            Me.lblDesc.Visible = False
            Me.pictureMain.Image = oGraph
            Me.pictureMain.Visible = True
        Else
            lblDesc.Left = 0
            lblDesc.Top = 0
            lblDesc.Width = Me.Width
            lblDesc.Height = Me.Height
            lblDesc.Text = "GraphSheet Control - " & vbCrLf & vbCrLf & "Not Initialized (or) No graph to display"
            lblDesc.TextAlign = ContentAlignment.MiddleCenter
            lblDesc.Visible = True
        End If
    End Sub
End Class
