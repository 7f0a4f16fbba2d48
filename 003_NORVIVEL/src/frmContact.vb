''' <summary>
''' Form with no logic beyond cleanup: when it is disposed, it disposes the AppMgr.frmContact
''' instance and then sets that reference to Nothing.
''' </summary>
Public Class frmContact

    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub frmContact_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If disposing Then
            If AppMgr.frmContact IsNot Nothing Then
                AppMgr.frmContact.Dispose()

            End If

        End If

        MyBase.Dispose(disposing)

        AppMgr.frmContact = Nothing
    End Sub
End Class
