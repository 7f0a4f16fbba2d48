''' <summary>
''' A new door of the open project, or the one frmYapiElemanlariList chose (blnKapiListesindenSec), in TMP_KAPI.
''' </summary>
Public Class frmKapi

    ''' <summary>
    ''' The KAPI_ID being edited; "" for a new door.
    ''' </summary>
    Private kapiId As String = ""

    Private Sub frmKapi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlFooter.BackColor = AppMgr.colorFooter
        tbTipi.Text = "Kapı"
        tbSiraNo.Text = CStr(TALNORIXUtils.TabloGetirInt("TMP_KAPI", "", "", "").Rows.Count + 1)
        listedenYukle()
    End Sub

    Private Sub frmKapi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        listedenYukle()
    End Sub

    ''' <summary>
    ''' Loads the door chosen in frmYapiElemanlariList, once per choice.
    ''' </summary>
    Friend Sub listedenYukle()
        If Not AppMgr.blnKapiListesindenSec Then Exit Sub
        AppMgr.blnKapiListesindenSec = False
        Dim dt As DataTable = TALNORIXUtils.TabloGetirInt("TMP_KAPI", "KAPI_ID", AppMgr.yapiElemaniListSecili, "")
        If dt.Rows.Count = 0 Then Exit Sub
        kapiId = AppMgr.yapiElemaniListSecili
        Me.Text = "Kapı - " & AppMgr.KapiAdi
        With dt.Rows(0)
            tbTipi.Text = .Item("TIPI").ToString.Trim : tbSiraNo.Text = .Item("SIRA_NO").ToString.Trim
            cmbKapiTipi.Text = .Item("KAPI_TIPI").ToString
            tbUDegeri.Text = .Item("U_DEGERI").ToString : tbToplamAlan.Text = .Item("TOPLAM_ALAN").ToString
        End With
    End Sub

    ''' <summary>
    ''' A door type from the list brings its U value.
    ''' </summary>
    Private Sub cmbKapiTipi_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKapiTipi.SelectedIndexChanged
        If cmbKapiTipi.SelectedIndex >= 0 Then tbUDegeri.Text = frmProje.deger(cmbKapiTipi)
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ErrorProvider1.Clear()
        If Not (frmProje.doluMu(ErrorProvider1, False, tbTipi, tbSiraNo) And frmProje.doluMu(ErrorProvider1, True, tbUDegeri, tbToplamAlan)) Then Exit Sub

        ' An edit replaces the door under the same id.
        If kapiId = "" Then
            kapiId = TALNORIXUtils.getSequence("TMP_KAPI")
        Else
            TALNORIXUtils.KayitSil("TMP_KAPI", "KAPI_ID", kapiId)
        End If
        Dim ds As New dsKapi
        Dim r As dsKapi.KAPIRow = CType(ds.Tables(0).NewRow(), dsKapi.KAPIRow)
        r.KAPI_ID = CInt(kapiId) : r("PROJE_ID") = 1
        r.TIPI = tbTipi.Text.Trim : r.SIRA_NO = tbSiraNo.Text.Trim : r.KAPI_TIPI = cmbKapiTipi.Text
        r.U_DEGERI = frmProje.deger(tbUDegeri) : r.TOPLAM_ALAN = frmProje.deger(tbToplamAlan)
        ds.Tables(0).Rows.Add(r)
        TALNORIXUtils.insertKapi(r, "TMP_KAPI")
        TALNORIXUtils.KayitDegisti()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmKapi_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        AppMgr.frmKapi = Nothing
    End Sub

End Class
