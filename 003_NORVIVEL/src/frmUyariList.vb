''' <summary>
''' Shows the rows returned by selectMesaj in a checked list and checks each row whose MESAJ_STATU
''' is true. On save, each row's check state is passed to mesajTercihDegistir_true or
''' mesajTercihDegistir. Load, save and ItemCheck all reach rows in tablo by list index, so item i
''' must be row i. Unchecking a row whose stored MESAJ_GERCEK_STATU is true is undone with a
''' warning.
''' </summary>
Public Class frmUyariList
    Dim tablo As New DataTable

    Private Sub frmUyariList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer
        tablo = selectMesaj()
        chklistUyari.DataSource = tablo
        chklistUyari.DisplayMember = "FORM_ADI"
        chklistUyari.ValueMember = "MESAJ_NO"
        ' Row i is item i because the list is bound to tablo; the SetItemChecked calls raise
        ' ItemCheck, but only with a checked value.
        For i = 0 To chklistUyari.Items.Count - 1
            If tablo.Rows(i)("MESAJ_STATU").ToString.ToUpper.Trim = "TRUE" Then
                chklistUyari.SetItemChecked(i, True)
            End If
        Next
    End Sub

    Private Sub btnKyt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKyt.Click
        Dim i As Integer
        For i = 0 To chklistUyari.Items.Count - 1
            If chklistUyari.GetItemChecked(i) = True Then
                mesajTercihDegistir_true(Me.tablo.Rows(i)("MESAJ_NO").ToString)
            Else
                ' An unchecked row whose MESAJ_GERCEK_STATU in tablo is true is skipped, so no
                ' change is written for it.
                If Not Me.tablo.Rows(i)("MESAJ_GERCEK_STATU").ToString.ToUpper = "TRUE" Then
                    mesajTercihDegistir(Me.tablo.Rows(i)("MESAJ_NO").ToString)
                End If
            End If
        Next
        ' Set only on save; Vazgeç closes without it.
        AppMgr.mesajlarYenilendimi = True
        frmMain.mesajVer("13", False, False, "")
        Me.Close()
    End Sub

    Private Sub btnVazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVazgec.Click
        Me.Close()
    End Sub

    Private Sub frmUyariList_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If Me.Disposing Then
            If AppMgr.frmUyariList IsNot Nothing Then
                AppMgr.frmUyariList.Dispose()
            End If
        End If
        ' The base Dispose runs even when Disposing is false, and the shared reference is cleared
        ' in every case.
        MyBase.Dispose(Me.Disposing)
        AppMgr.frmUyariList = Nothing
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chklistUyari_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chklistUyari.ItemCheck
        ' Only unchecking is guarded, and the row is the one at e.Index, which need not be the
        ' selected one (Load checks rows itself).
        If e.NewValue = CheckState.Unchecked Then
            ' This reads the stored value through Tekdeger instead of the copy in tablo.
            If Tekdeger("MESAJ", "MESAJ_NO", CStr(tablo.Rows(e.Index)("MESAJ_NO")), "MESAJ_GERCEK_STATU").ToUpper = "TRUE" Then
                ' The new value is applied after this handler returns, so it is set back here.
                e.NewValue = CheckState.Checked

                MessageBox.Show("Bu seçenekteki değişikliğiniz kaydedilmeyecek!..")
            End If
        End If
    End Sub
End Class
