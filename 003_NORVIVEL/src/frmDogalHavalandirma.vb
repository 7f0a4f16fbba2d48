''' <summary>
''' Natural ventilation of the open project: its heat loss Hv = 0,33 · n · Vbrüt with n = 0,8 1/h, that is
''' 0,264 · Vbrüt as insertProje and copyProje reckon it, stored in TMP_HAVALANDIRMA.
''' </summary>
Public Class frmDogalHavalandirma

    Private Sub frmDogalHavalandirma_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlFooter.BackColor = AppMgr.colorFooter
        tbHacim.Text = TALNORIXUtils.noktaToVirgul(AppMgr.brutHacim)
        tbHavaDegisim.Text = "0,8"
        tbIsiKaybi.Text = TALNORIXUtils.noktaToVirgul(CStr(Math.Round(0.264 * CDbl(TALNORIXUtils.virgulToNokta(AppMgr.brutHacim)), 2)))
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        kaydet("TIPI", "D", "HACIM", tbHacim.Text, "HAVA_DEGISIM_SAYISI", tbHavaDegisim.Text, "ISI_KAYBI", tbIsiKaybi.Text)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmDogalHavalandirma_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        AppMgr.frmDogalHavalandirma = Nothing
    End Sub

    ''' <summary>
    ''' Stores the project's ventilation from column and value pairs (the columns not named stay empty) in place of
    ''' the one stored before: calcQDegeri takes the loss of the last row.
    ''' </summary>
    Friend Shared Sub kaydet(ByVal ParamArray ciftler() As String)
        Dim ds As New dsHavalandirma
        Dim r As DataRow = ds.Tables(0).NewRow()
        For Each c As DataColumn In ds.Tables(0).Columns
            If c.DataType Is GetType(String) Then r(c) = ""
        Next
        For i As Integer = 0 To ciftler.Length - 1 Step 2
            r(ciftler(i)) = ciftler(i + 1)
        Next
        ds.Tables(0).Rows.Add(r)
        TALNORIXUtils.KayitSil("TMP_HAVALANDIRMA", "", "")
        TALNORIXUtils.insertHavalandirma(ds, "TMP_HAVALANDIRMA")
        TALNORIXUtils.KayitDegisti()
    End Sub

End Class
