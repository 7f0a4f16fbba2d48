''' <summary>
''' A new door of the open project, or the one frmYapiElemanlariList chose (blnKapiListesindenSec), in TMP_KAPI.
''' </summary>
Public Class frmKapi
    Inherits System.Windows.Forms.Form

    Friend tbTipi, tbSiraNo, tbUDegeri, tbToplamAlan As New TextBox
    Friend WithEvents cmbKapiTipi As New ComboBox
    Friend ErrorProvider1 As New ErrorProvider
    Friend pnlFooter As Panel
    Friend WithEvents btnOK As New Button
    Friend WithEvents btnCancel As New Button
    ''' <summary>
    ''' The KAPI_ID being edited; "" for a new door.
    ''' </summary>
    Private kapiId As String = ""

    Public Sub New()
        Dim etiketler() As String = {"Tipi", "Sıra No", "Kapı Tipi", "U Değeri (W/m²K)", "Toplam Alan (m²)"}
        Dim kutular() As Control = {tbTipi, tbSiraNo, cmbKapiTipi, tbUDegeri, tbToplamAlan}
        For i As Integer = 0 To kutular.Length - 1
            frmProje.alanEkle(Me, etiketler(i), kutular(i), 0, i)
        Next
        cmbKapiTipi.Width = 300
        cmbKapiTipi.Items.AddRange(New String() {"Ağaç - Plastik, Dış(3,5)", "Metal - Isı Yalıtımsız, Dış(5,5)", "Metal - Isı Yalıtımlı, Dış(4,0)", "Isıtılmayan İç Ortama Açılan Kapı, (2,0)"})
        pnlFooter = frmProje.altBolum(Me, btnOK, btnCancel)
        Me.Text = "Kapı"
    End Sub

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
