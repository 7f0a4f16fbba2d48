''' <summary>
''' When the form is disposed, it disposes the instance held in AppMgr.frmTavsiyeU and then clears
''' that shared reference.
''' </summary>
Public Class frmTavsiyeU

	Private Sub frmTavsiyeU_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
		If Me.Disposing Then
			If AppMgr.frmTavsiyeU IsNot Nothing Then
				AppMgr.frmTavsiyeU.Dispose()
			End If
		End If
		MyBase.Dispose(Me.Disposing)
		AppMgr.frmTavsiyeU = Nothing
	End Sub

End Class
