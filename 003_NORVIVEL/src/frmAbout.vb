''' <summary>
''' Form whose only logic is cleanup: when it is disposed, it disposes the instance held in
''' AppMgr.frmAbout and then sets that reference to Nothing.
''' </summary>
Public Class frmAbout

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmAbout_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        If disposing Then
            If AppMgr.frmAbout IsNot Nothing Then

                AppMgr.frmAbout.Dispose()

            End If

        End If

        MyBase.Dispose(disposing)
        AppMgr.frmAbout = Nothing
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
