''' <summary>
''' Mechanical ventilation of the open project: its heat loss Hv after TS 825 from the fans' flows, the heat recovery,
''' the air tightness n50 and the building's exposure, stored in TMP_HAVALANDIRMA.
''' </summary>
Public Class frmMekanikHavalandirma
    Inherits System.Windows.Forms.Form

    Friend tbHacim, tbGiris, tbCikis, tbN50, tbVerim, tbZamanOrani, tbFansizDebi As New TextBox
    Friend tbIsiKaybi As New TextBox With {.ReadOnly = True}
    Friend cmbKonum, cmbAcikYuzey As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend chkGeriKazanim As New CheckBox With {.Text = "Var"}
    Friend chkFanAralikli As New CheckBox With {.Text = "Evet"}
    Friend ErrorProvider1 As New ErrorProvider
    Friend pnlFooter As Panel
    Friend WithEvents btnOK As New Button
    Friend WithEvents btnCancel As New Button

    Public Sub New()
        Dim etiketler() As String = {"Hacim V (m³)", "Hava Girişi (m³/h)", "Hava Çıkışı (m³/h)", "n50 (1/h)", "Binanın Konumu", "Açık Cephe",
                                     "Isı Geri Kazanımı", "Geri Kazanım Verimi (%)", "Fanlar Aralıklı", "Fanların Çalışma Oranı", "Fansız Debi (m³/h)", "Isı Kaybı Hv (W/K)"}
        Dim kutular() As Control = {tbHacim, tbGiris, tbCikis, tbN50, cmbKonum, cmbAcikYuzey, chkGeriKazanim, tbVerim, chkFanAralikli, tbZamanOrani, tbFansizDebi, tbIsiKaybi}
        For i As Integer = 0 To kutular.Length - 1
            frmProje.alanEkle(Me, etiketler(i), kutular(i), 0, i)
            AddHandler kutular(i).TextChanged, AddressOf hesapla
        Next
        AddHandler chkGeriKazanim.CheckedChanged, AddressOf hesapla
        AddHandler chkFanAralikli.CheckedChanged, AddressOf hesapla
        cmbKonum.Items.AddRange(New String() {"Korunmasız", "Orta Derecede Korunmuş", "Çok Korunmuş"})
        cmbAcikYuzey.Items.AddRange(New String() {"Birden Fazla Cephe", "Tek Cephe"})
        pnlFooter = frmProje.altBolum(Me, btnOK, btnCancel)
        Me.Text = "Mekanik Havalandırma"
    End Sub

    Private Sub frmMekanikHavalandirma_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlFooter.BackColor = AppMgr.colorFooter
        tbHacim.Text = TALNORIXUtils.noktaToVirgul(AppMgr.brutHacim)
        cmbKonum.SelectedIndex = 0
        cmbAcikYuzey.SelectedIndex = 0
        ' The ventilation stored before comes back; n50 is not among the columns insertHavalandirma writes.
        Dim dt As DataTable = TALNORIXUtils.TabloGetirInt("TMP_HAVALANDIRMA", "TIPI", "'M'", "")
        If dt.Rows.Count = 0 Then Exit Sub
        With dt.Rows(0)
            tbHacim.Text = .Item("HACIM").ToString : tbGiris.Text = .Item("HAVA_GIRIS").ToString : tbCikis.Text = .Item("HAVA_CIKIS").ToString
            cmbKonum.Text = .Item("BINA_KONUMU").ToString : cmbAcikYuzey.Text = .Item("ACIK_YUZEY").ToString
            chkGeriKazanim.Checked = .Item("GERI_KAZANIM").ToString = "1" : tbVerim.Text = .Item("ISI_KAZANIM_VERIMI").ToString
            chkFanAralikli.Checked = .Item("FAN_ARALIKLI").ToString = "1" : tbZamanOrani.Text = .Item("ZAMAN_ORANI").ToString
            tbFansizDebi.Text = .Item("FANSIZ_DEBI").ToString : tbIsiKaybi.Text = .Item("ISI_KAYBI").ToString
        End With
    End Sub

    ''' <summary>
    ''' The air flow V̇ = β·V̇f·(1 − ηv) + (1 − β)·V̇0 + V̇x [m³/h]: V̇f the larger of the supply and exhaust flows, ηv the
    ''' heat recovery efficiency (0 without recovery), β the share of time the fans run (1 when they run all the time),
    ''' V̇0 the flow while they stand, and the infiltration V̇x = V·n50·e / (1 + f/e·((V̇giriş − V̇çıkış)/(V·n50))²) with
    ''' the shielding coefficients e and f of the exposure. Throws where a box holds no number.
    ''' </summary>
    Private Function havaDebisi() As Double
        Dim s As Func(Of TextBox, Double) = Function(tb) CDbl(TALNORIXUtils.virgulToNokta(tb.Text))
        Dim e As Double = {New Double() {0.1, 0.07, 0.04}, New Double() {0.03, 0.02, 0.01}}(cmbAcikYuzey.SelectedIndex)(cmbKonum.SelectedIndex)
        Dim f As Double = If(cmbAcikYuzey.SelectedIndex = 0, 15, 20)
        Dim vn50 As Double = s(tbHacim) * s(tbN50)
        Dim vx As Double = vn50 * e / (1 + f / e * ((s(tbGiris) - s(tbCikis)) / vn50) ^ 2)
        Dim eta As Double = If(chkGeriKazanim.Checked, s(tbVerim) / 100, 0)
        Dim beta As Double = If(chkFanAralikli.Checked, s(tbZamanOrani), 1)
        Dim v0 As Double = If(chkFanAralikli.Checked, s(tbFansizDebi), 0)
        Return beta * Math.Max(s(tbGiris), s(tbCikis)) * (1 - eta) + (1 - beta) * v0 + vx
    End Function

    ''' <summary>
    ''' Shows Hv = 0,33 · V̇ [W/K] while the boxes hold numbers.
    ''' </summary>
    Private Sub hesapla(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender Is tbIsiKaybi Then Exit Sub
        Try
            tbIsiKaybi.Text = TALNORIXUtils.noktaToVirgul(CStr(Math.Round(0.33 * havaDebisi(), 2)))
        Catch
            tbIsiKaybi.Text = ""
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ErrorProvider1.Clear()
        Dim tamam As Boolean = frmProje.doluMu(ErrorProvider1, True, tbHacim, tbGiris, tbCikis, tbN50)
        If chkGeriKazanim.Checked Then tamam = frmProje.doluMu(ErrorProvider1, True, tbVerim) And tamam
        If chkFanAralikli.Checked Then tamam = frmProje.doluMu(ErrorProvider1, True, tbZamanOrani, tbFansizDebi) And tamam
        If Not tamam Then Exit Sub
        Dim debi As Double = havaDebisi()
        frmDogalHavalandirma.kaydet("TIPI", "M", "HACIM", frmProje.deger(tbHacim), "HAVA_GIRIS", frmProje.deger(tbGiris),
                                    "HAVA_CIKIS", frmProje.deger(tbCikis), "HAVA_50_DEG", frmProje.deger(tbN50),
                                    "FAN_DEBISI", TALNORIXUtils.noktaToVirgul(CStr(Math.Max(CDbl(TALNORIXUtils.virgulToNokta(tbGiris.Text)), CDbl(TALNORIXUtils.virgulToNokta(tbCikis.Text))))),
                                    "HAVA_DEGISIM_SAYISI", TALNORIXUtils.noktaToVirgul(CStr(Math.Round(debi / CDbl(TALNORIXUtils.virgulToNokta(tbHacim.Text)), 2))),
                                    "BINA_KONUMU", cmbKonum.Text, "ACIK_YUZEY", cmbAcikYuzey.Text,
                                    "GERI_KAZANIM", If(chkGeriKazanim.Checked, "1", "0"), "ISI_KAZANIM_VERIMI", frmProje.deger(tbVerim),
                                    "FAN_ARALIKLI", If(chkFanAralikli.Checked, "1", "0"), "ZAMAN_ORANI", frmProje.deger(tbZamanOrani),
                                    "FANSIZ_DEBI", frmProje.deger(tbFansizDebi), "ISI_KAYBI", TALNORIXUtils.noktaToVirgul(CStr(Math.Round(0.33 * debi, 2))))
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmMekanikHavalandirma_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        AppMgr.frmMekanikHavalandirma = Nothing
    End Sub

End Class
