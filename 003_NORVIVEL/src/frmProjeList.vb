''' <summary>
''' Lists the saved projects (PROJE): the chosen one is opened or deleted.
''' </summary>
Public Class frmProjeList
    Inherits System.Windows.Forms.Form

    Friend WithEvents viewProje As New System.Windows.Forms.ListView
    Friend WithEvents pnlFooter As New System.Windows.Forms.Panel
    Friend WithEvents btnAc As New System.Windows.Forms.Button
    Friend WithEvents btnSil As New System.Windows.Forms.Button
    Friend WithEvents btnVazgec As New System.Windows.Forms.Button

    Public Sub New()
        viewProje.View = View.Details
        viewProje.FullRowSelect = True
        viewProje.MultiSelect = False
        viewProje.Dock = DockStyle.Fill
        viewProje.Columns.Add("No", 60)
        viewProje.Columns.Add("Proje Adı", 260)
        viewProje.Columns.Add("Bina Adı", 200)
        pnlFooter.Dock = DockStyle.Bottom
        pnlFooter.Height = 44
        For Each b As Button In New Button() {btnAc, btnSil, btnVazgec}
            b.Font = New Font("Arial", 12.0!, FontStyle.Bold)
            b.ForeColor = Color.White
            b.Size = New Size(112, 32)
            pnlFooter.Controls.Add(b)
        Next
        btnAc.Text = "Aç" : btnAc.Location = New Point(160, 6)
        btnSil.Text = "Sil" : btnSil.Location = New Point(280, 6)
        btnVazgec.Text = "Vazgeç" : btnVazgec.Location = New Point(400, 6)
        Me.CancelButton = btnVazgec
        Me.ClientSize = New Size(530, 320)
        Me.Controls.Add(viewProje)
        Me.Controls.Add(pnlFooter)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Proje Aç"
    End Sub

    Private Sub frmProjeList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlFooter.BackColor = AppMgr.colorFooter
        listele()
    End Sub

    Private Sub listele()
        viewProje.Items.Clear()
        For Each satir As DataRow In TALNORIXUtils.TabloGetirInt("PROJE", "", "", "").Rows
            viewProje.Items.Add(New ListViewItem(New String() {satir("PROJE_ID").ToString, satir("PROJE_ADI").ToString, satir("BINA_ADI").ToString}))
        Next
    End Sub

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
        TALNORIXUtils.deleteProje(CInt(viewProje.SelectedItems(0).Text))
        listele()
    End Sub

    Private Sub btnVazgec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVazgec.Click
        Me.Close()
    End Sub

    Private Sub frmProjeList_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        AppMgr.frmProjeList = Nothing
    End Sub

End Class
