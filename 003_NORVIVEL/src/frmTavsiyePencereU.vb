' Shows a picture of a lookup table and turns a double-click on one of its cells into a number.
' The MouseMove handler keeps recording the pointer position in x and y, and the double-click
' handler uses the last recorded position to pick a column band and a row band. It then writes the
' matching value to AppMgr.PencereUdegeri, marks that a choice was made, and closes the form. The
' Closing handler depends on that flag: any close without a choice sets AppMgr.PencereUdegeri to
' 0. The Disposed handler clears AppMgr.frmTavsiyePencereU, so the application no longer holds
' this instance.
Imports System.Data.Odbc
Imports System.Data.OleDb
Partial Public Class frmTavsiyePencereU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' x and y hold the last pointer position over PictureBox1, in that control's own coordinates,
    ''' and only the MouseMove handler writes them. They start at 0, so a double-click before any
    ''' movement over the picture falls into the early exit and picks nothing.
    ''' </summary>
    Dim x As Double = 0
    Dim y As Double = 0
    ''' <summary>
    ''' Geridonen holds the value read from the table until the double-click handler copies it to
    ''' AppMgr.PencereUdegeri.
    ''' </summary>
    Dim Geridonen As Double = 0
    ''' <summary>
    ''' secimYapildimi tells the Closing handler whether a cell was picked. It stays False on every
    ''' other way of closing, and in that case the shared value is reset to 0.
    ''' </summary>
    Dim secimYapildimi As Boolean = False

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region
    ''' <summary>
    ''' AppMgr.frmTavsiyePencereU is set to Nothing last, after the base Dispose, so other code that
    ''' checks it for Nothing sees that no live instance remains.
    ''' </summary>
    Private Sub frmTavsiyePencereU_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        If Disposing Then
            If AppMgr.frmTavsiyePencereU Is Nothing = False Then
                AppMgr.frmTavsiyePencereU.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
        AppMgr.frmTavsiyePencereU = Nothing
    End Sub


    ''' <summary>
    ''' A double-click carries no position, so the cell comes from the last MouseMove coordinates.
    ''' The ten If blocks below split x into integer bands 86-114, 115-151, 152-187, 188-224,
    ''' 225-260, 261-296, 297-332, 333-369, 370-406 and 407 upward. These bands touch without
    ''' overlapping, so exactly one block runs for any x above 85, and inside it the ElseIf chain
    ''' over y always assigns Geridonen.
    ''' </summary>
    Private Sub PictureBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick
        ' A double-click at or left of x 85, or above y 46, does nothing, and the form stays open.
        If x <= 85 Or y < 46 Then Exit Sub

        ' A y of exactly 46 passes the early exit but fails the y > 46 test, so it falls to the y
        ' < 90 row and gets 3.3 in this column.
        If x > 85 And x < 115 Then
            Geridonen = 1.3

            ' The row bands are 47-68, 69-89, 90-112, 113-135, 136-148 and 149-171, then roughly
            ' 23 pixels each up to 513-535, and y > 535 takes the rest. In every column the values
            ' fall over the first thirteen rows, jump up at 333-355 and fall again, so the table
            ' holds two descending runs.
            If y > 46 And y < 69 Then : Geridonen = 5.7
            ElseIf y < 90 Then : Geridonen = 3.3
            ElseIf y < 113 Then : Geridonen = 3.1
            ElseIf y < 136 Then : Geridonen = 2.9
            ElseIf y < 149 Then : Geridonen = 2.7
            ElseIf y < 172 Then : Geridonen = 2.5
            ElseIf y < 195 Then : Geridonen = 2.3
            ElseIf y < 218 Then : Geridonen = 2.1
            ElseIf y < 240 Then : Geridonen = 1.9
            ElseIf y < 264 Then : Geridonen = 1.7
            ElseIf y < 286 Then : Geridonen = 1.5
            ElseIf y < 310 Then : Geridonen = 1.3
            ElseIf y < 333 Then : Geridonen = 1.1
            ElseIf y < 356 Then : Geridonen = 2.3
            ElseIf y < 379 Then : Geridonen = 2.1
            ElseIf y < 400 Then : Geridonen = 1.9
            ElseIf y < 423 Then : Geridonen = 1.7
            ElseIf y < 446 Then : Geridonen = 1.5
            ElseIf y < 469 Then : Geridonen = 1.3
            ElseIf y < 490 Then : Geridonen = 1.1
            ElseIf y < 513 Then : Geridonen = 0.9
            ElseIf y < 536 Then : Geridonen = 0.7
            ElseIf y > 535 Then : Geridonen = 0.5
            ElseIf x > 112 And x < 152 Then : Geridonen = 1.3
            End If
        End If
        ' The second column starts at x 115 because the first block already takes 114. The y chain
        ' here has the same band edges as every other column, so only the numbers differ.
        If x > 114 And x < 152 Then
            If y > 46 And y < 69 Then : Geridonen = 4.8
            ElseIf y < 90 Then : Geridonen = 2.9
            ElseIf y < 113 Then : Geridonen = 2.8
            ElseIf y < 136 Then : Geridonen = 2.6
            ElseIf y < 149 Then : Geridonen = 2.4
            ElseIf y < 172 Then : Geridonen = 2.3
            ElseIf y < 195 Then : Geridonen = 2.1
            ElseIf y < 218 Then : Geridonen = 2.0
            ElseIf y < 240 Then : Geridonen = 1.8
            ElseIf y < 264 Then : Geridonen = 1.7
            ElseIf y < 286 Then : Geridonen = 1.5
            ElseIf y < 310 Then : Geridonen = 1.4
            ElseIf y < 333 Then : Geridonen = 1.2
            ElseIf y < 356 Then : Geridonen = 2.1
            ElseIf y < 379 Then : Geridonen = 2.0
            ElseIf y < 400 Then : Geridonen = 1.8
            ElseIf y < 423 Then : Geridonen = 1.6
            ElseIf y < 446 Then : Geridonen = 1.5
            ElseIf y < 469 Then : Geridonen = 1.4
            ElseIf y < 490 Then : Geridonen = 1.2
            ElseIf y < 513 Then : Geridonen = 1.0
            ElseIf y < 536 Then : Geridonen = 0.9
            ElseIf y > 535 Then : Geridonen = 0.7
            ElseIf x > 112 And x < 152 Then : Geridonen = 1.3
            End If
        End If

        ' Worked example: x 160 and y 120 land in this column (152-187) and in the fourth row
        ' (113-135), so Geridonen becomes 2.7.
        If x > 151 And x < 188 Then
            If y > 46 And y < 69 Then : Geridonen = 4.8
            ElseIf y < 90 Then : Geridonen = 3.0
            ElseIf y < 113 Then : Geridonen = 2.8
            ElseIf y < 136 Then : Geridonen = 2.7
            ElseIf y < 149 Then : Geridonen = 2.5
            ElseIf y < 172 Then : Geridonen = 2.4
            ElseIf y < 195 Then : Geridonen = 2.2
            ElseIf y < 218 Then : Geridonen = 2.1
            ElseIf y < 240 Then : Geridonen = 1.9
            ElseIf y < 264 Then : Geridonen = 1.8
            ElseIf y < 286 Then : Geridonen = 1.6
            ElseIf y < 310 Then : Geridonen = 1.4
            ElseIf y < 333 Then : Geridonen = 1.3
            ElseIf y < 356 Then : Geridonen = 2.2
            ElseIf y < 379 Then : Geridonen = 2.0
            ElseIf y < 400 Then : Geridonen = 1.9
            ElseIf y < 423 Then : Geridonen = 1.7
            ElseIf y < 446 Then : Geridonen = 1.6
            ElseIf y < 469 Then : Geridonen = 1.4
            ElseIf y < 490 Then : Geridonen = 1.3
            ElseIf y < 513 Then : Geridonen = 1.1
            ElseIf y < 536 Then : Geridonen = 1.0
            ElseIf y > 535 Then : Geridonen = 0.8
            End If
        End If

        ' Worked example: x 200 and y 100 land in this column (188-224) and in the third row
        ' (90-112), so Geridonen becomes 2.9.
        If x > 187 And x < 225 Then
            If y > 46 And y < 69 Then : Geridonen = 4.9
            ElseIf y < 90 Then : Geridonen = 3.1
            ElseIf y < 113 Then : Geridonen = 2.9
            ElseIf y < 136 Then : Geridonen = 2.8
            ElseIf y < 149 Then : Geridonen = 2.6
            ElseIf y < 172 Then : Geridonen = 2.5
            ElseIf y < 195 Then : Geridonen = 2.3
            ElseIf y < 218 Then : Geridonen = 2.2
            ElseIf y < 240 Then : Geridonen = 2.0
            ElseIf y < 264 Then : Geridonen = 1.8
            ElseIf y < 286 Then : Geridonen = 1.7
            ElseIf y < 310 Then : Geridonen = 1.5
            ElseIf y < 333 Then : Geridonen = 1.4
            ElseIf y < 356 Then : Geridonen = 2.3
            ElseIf y < 379 Then : Geridonen = 2.1
            ElseIf y < 400 Then : Geridonen = 2.0
            ElseIf y < 423 Then : Geridonen = 1.8
            ElseIf y < 446 Then : Geridonen = 1.7
            ElseIf y < 469 Then : Geridonen = 1.5
            ElseIf y < 490 Then : Geridonen = 1.4
            ElseIf y < 513 Then : Geridonen = 1.2
            ElseIf y < 536 Then : Geridonen = 1.0
            ElseIf y > 535 Then : Geridonen = 0.9
            End If
        End If

        ' Going right along a row, the values mostly rise or stay level, so within one row a wider
        ' column never gives a smaller number. For example, the 47-68 row goes 5.7, 4.8, 4.8, 4.9,
        ' 5.0 across the first five columns.
        If x > 224 And x < 261 Then
            If y > 46 And y < 69 Then : Geridonen = 5.0
            ElseIf y < 90 Then : Geridonen = 3.2
            ElseIf y < 113 Then : Geridonen = 3.0
            ElseIf y < 136 Then : Geridonen = 2.8
            ElseIf y < 149 Then : Geridonen = 2.7
            ElseIf y < 172 Then : Geridonen = 2.6
            ElseIf y < 195 Then : Geridonen = 2.4
            ElseIf y < 218 Then : Geridonen = 2.2
            ElseIf y < 240 Then : Geridonen = 2.1
            ElseIf y < 264 Then : Geridonen = 1.9
            ElseIf y < 286 Then : Geridonen = 1.8
            ElseIf y < 310 Then : Geridonen = 1.6
            ElseIf y < 333 Then : Geridonen = 1.4
            ElseIf y < 356 Then : Geridonen = 2.4
            ElseIf y < 379 Then : Geridonen = 2.2
            ElseIf y < 400 Then : Geridonen = 2.0
            ElseIf y < 423 Then : Geridonen = 1.9
            ElseIf y < 446 Then : Geridonen = 1.8
            ElseIf y < 469 Then : Geridonen = 1.6
            ElseIf y < 490 Then : Geridonen = 1.4
            ElseIf y < 513 Then : Geridonen = 1.3
            ElseIf y < 536 Then : Geridonen = 1.1
            ElseIf y > 535 Then : Geridonen = 1.0
            End If
        End If

        If x > 260 And x < 297 Then
            If y > 46 And y < 69 Then : Geridonen = 5.1
            ElseIf y < 90 Then : Geridonen = 3.3
            ElseIf y < 113 Then : Geridonen = 3.1
            ElseIf y < 136 Then : Geridonen = 3.0
            ElseIf y < 149 Then : Geridonen = 2.8
            ElseIf y < 172 Then : Geridonen = 2.7
            ElseIf y < 195 Then : Geridonen = 2.5
            ElseIf y < 218 Then : Geridonen = 2.3
            ElseIf y < 240 Then : Geridonen = 2.2
            ElseIf y < 264 Then : Geridonen = 2.0
            ElseIf y < 286 Then : Geridonen = 1.9
            ElseIf y < 310 Then : Geridonen = 1.7
            ElseIf y < 333 Then : Geridonen = 1.5
            ElseIf y < 356 Then : Geridonen = 2.5
            ElseIf y < 379 Then : Geridonen = 2.3
            ElseIf y < 400 Then : Geridonen = 2.2
            ElseIf y < 423 Then : Geridonen = 2.0
            ElseIf y < 446 Then : Geridonen = 1.9
            ElseIf y < 469 Then : Geridonen = 1.7
            ElseIf y < 490 Then : Geridonen = 1.5
            ElseIf y < 513 Then : Geridonen = 1.4
            ElseIf y < 536 Then : Geridonen = 1.2
            ElseIf y > 535 Then : Geridonen = 1.1
            End If
        End If

        If x > 296 And x < 333 Then
            If y > 46 And y < 69 Then : Geridonen = 5.2
            ElseIf y < 90 Then : Geridonen = 3.4
            ElseIf y < 113 Then : Geridonen = 3.2
            ElseIf y < 136 Then : Geridonen = 3.0
            ElseIf y < 149 Then : Geridonen = 2.9
            ElseIf y < 172 Then : Geridonen = 2.7
            ElseIf y < 195 Then : Geridonen = 2.6
            ElseIf y < 218 Then : Geridonen = 2.4
            ElseIf y < 240 Then : Geridonen = 2.3
            ElseIf y < 264 Then : Geridonen = 2.1
            ElseIf y < 286 Then : Geridonen = 1.9
            ElseIf y < 310 Then : Geridonen = 1.8
            ElseIf y < 333 Then : Geridonen = 1.6
            ElseIf y < 356 Then : Geridonen = 2.6
            ElseIf y < 379 Then : Geridonen = 2.4
            ElseIf y < 400 Then : Geridonen = 2.2
            ElseIf y < 423 Then : Geridonen = 2.1
            ElseIf y < 446 Then : Geridonen = 1.9
            ElseIf y < 469 Then : Geridonen = 1.8
            ElseIf y < 490 Then : Geridonen = 1.6
            ElseIf y < 513 Then : Geridonen = 1.5
            ElseIf y < 536 Then : Geridonen = 1.3
            ElseIf y > 535 Then : Geridonen = 1.2
            End If
        End If

        If x > 332 And x < 370 Then
            If y > 46 And y < 69 Then : Geridonen = 5.2
            ElseIf y < 90 Then : Geridonen = 3.4
            ElseIf y < 113 Then : Geridonen = 3.3
            ElseIf y < 136 Then : Geridonen = 3.1
            ElseIf y < 149 Then : Geridonen = 3.0
            ElseIf y < 172 Then : Geridonen = 2.8
            ElseIf y < 195 Then : Geridonen = 2.7
            ElseIf y < 218 Then : Geridonen = 2.5
            ElseIf y < 240 Then : Geridonen = 2.3
            ElseIf y < 264 Then : Geridonen = 2.2
            ElseIf y < 286 Then : Geridonen = 2.0
            ElseIf y < 310 Then : Geridonen = 1.9
            ElseIf y < 333 Then : Geridonen = 1.7
            ElseIf y < 356 Then : Geridonen = 2.6
            ElseIf y < 379 Then : Geridonen = 2.5
            ElseIf y < 400 Then : Geridonen = 2.3
            ElseIf y < 423 Then : Geridonen = 2.2
            ElseIf y < 446 Then : Geridonen = 2.0
            ElseIf y < 469 Then : Geridonen = 1.9
            ElseIf y < 490 Then : Geridonen = 1.7
            ElseIf y < 513 Then : Geridonen = 1.6
            ElseIf y < 536 Then : Geridonen = 1.4
            ElseIf y > 535 Then : Geridonen = 1.2
            End If
        End If

        If x > 369 And x < 407 Then
            If y > 46 And y < 69 Then : Geridonen = 5.3
            ElseIf y < 90 Then : Geridonen = 3.5
            ElseIf y < 113 Then : Geridonen = 3.4
            ElseIf y < 136 Then : Geridonen = 3.2
            ElseIf y < 149 Then : Geridonen = 3.0
            ElseIf y < 172 Then : Geridonen = 2.9
            ElseIf y < 195 Then : Geridonen = 2.7
            ElseIf y < 218 Then : Geridonen = 2.6
            ElseIf y < 240 Then : Geridonen = 2.4
            ElseIf y < 264 Then : Geridonen = 2.3
            ElseIf y < 286 Then : Geridonen = 2.1
            ElseIf y < 310 Then : Geridonen = 2.0
            ElseIf y < 333 Then : Geridonen = 1.8
            ElseIf y < 356 Then : Geridonen = 2.7
            ElseIf y < 379 Then : Geridonen = 2.6
            ElseIf y < 400 Then : Geridonen = 2.4
            ElseIf y < 423 Then : Geridonen = 2.2
            ElseIf y < 446 Then : Geridonen = 2.1
            ElseIf y < 469 Then : Geridonen = 2.0
            ElseIf y < 490 Then : Geridonen = 1.8
            ElseIf y < 513 Then : Geridonen = 1.6
            ElseIf y < 536 Then : Geridonen = 1.5
            ElseIf y > 535 Then : Geridonen = 1.3
            End If
        End If

        ' The last column has no upper x limit, so any double-click from x 407 to the picture's
        ' right edge reads this column. For example, x 450 and y 540 give 1.8.
        If x > 406 Then
            If y > 46 And y < 69 Then : Geridonen = 5.9
            ElseIf y < 90 Then : Geridonen = 4.0
            ElseIf y < 113 Then : Geridonen = 3.9
            ElseIf y < 136 Then : Geridonen = 3.7
            ElseIf y < 149 Then : Geridonen = 3.6
            ElseIf y < 172 Then : Geridonen = 3.4
            ElseIf y < 195 Then : Geridonen = 3.3
            ElseIf y < 218 Then : Geridonen = 3.1
            ElseIf y < 240 Then : Geridonen = 3.0
            ElseIf y < 264 Then : Geridonen = 2.8
            ElseIf y < 286 Then : Geridonen = 2.6
            ElseIf y < 310 Then : Geridonen = 2.5
            ElseIf y < 333 Then : Geridonen = 2.3
            ElseIf y < 356 Then : Geridonen = 3.2
            ElseIf y < 379 Then : Geridonen = 3.1
            ElseIf y < 400 Then : Geridonen = 2.9
            ElseIf y < 423 Then : Geridonen = 2.8
            ElseIf y < 446 Then : Geridonen = 2.6
            ElseIf y < 469 Then : Geridonen = 2.5
            ElseIf y < 490 Then : Geridonen = 2.3
            ElseIf y < 513 Then : Geridonen = 2.2
            ElseIf y < 536 Then : Geridonen = 2.0
            ElseIf y > 535 Then : Geridonen = 1.8
            End If
        End If


        ' The value and the flag must be set before Close, because Close raises Closing, and
        ' Closing would reset AppMgr.PencereUdegeri to 0 if secimYapildimi were still False.
        AppMgr.PencereUdegeri = Geridonen
        secimYapildimi = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' MouseEventArgs gives coordinates relative to PictureBox1, so the table bands above are
    ''' measured from the picture's top-left corner, not from the form's.
    ''' </summary>
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        x = e.X
        y = e.Y
    End Sub

    ''' <summary>
    ''' Load does no setup. The table lives entirely in the double-click handler, and the starting
    ''' state comes from the field initialisers.
    ''' </summary>
    Private Sub frmTavsiyePencereU_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Any close without a pick, whether from the title bar or from code elsewhere, leaves
    ''' AppMgr.PencereUdegeri at 0, so a caller can read 0 as no choice made. A picked value
    ''' survives the close because secimYapildimi was set first.
    ''' </summary>
    Private Sub frmTavsiyePencereU_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If secimYapildimi = False Then
            AppMgr.PencereUdegeri = 0
        End If
    End Sub
End Class
