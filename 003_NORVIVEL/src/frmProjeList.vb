''' <summary>
''' Lists the saved projects (PROJE): the chosen one is opened or deleted.
''' </summary>
Public Class frmProjeList

    Private Sub frmProjeList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlFooter.BackColor = AppMgr.colorFooter
        listele()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch on each call. The item text is PROJE_ID, which the open and
    ''' delete handlers read back; project name and building name follow as sub-items.
    ''' </summary>
    Private Sub listele()
        viewProje.Items.Clear()
        For Each satir As DataRow In TALNORIXUtils.TabloGetirInt("PROJE", "", "", "").Rows
            viewProje.Items.Add(New ListViewItem(New String() {satir("PROJE_ID").ToString, satir("PROJE_ADI").ToString, satir("BINA_ADI").ToString}))
        Next
    End Sub

    ''' <summary>
    ''' Both the button and a double-click on the list open the project. With no selection it
    ''' returns silently, while delete shows a message.
    ''' </summary>
    Private Sub btnAc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAc.Click, viewProje.DoubleClick
        If viewProje.SelectedItems.Count = 0 Then Exit Sub
        Dim id As String = viewProje.SelectedItems(0).Text
        Me.Close()
        AppMgr.frmMain.projeAc(id)
    End Sub

    Private Sub btnSil_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSil.Click
        If viewProje.SelectedItems.Count = 0 Then
            frmMain.mesajVer("19", False, False, "")
            Exit Sub
        End If
        ' CInt expects the ID text to be numeric. The list is then reloaded, so the deleted row
        ' disappears.
        TALNORIXUtils.deleteProje(CInt(viewProje.SelectedItems(0).Text))
        listele()
    End Sub

    Private Sub btnVazgec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVazgec.Click
        Me.Close()
    End Sub

    Private Sub frmProjeList_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clears the shared reference so that AppMgr does not keep pointing at a disposed form.
        AppMgr.frmProjeList = Nothing
    End Sub

End Class
