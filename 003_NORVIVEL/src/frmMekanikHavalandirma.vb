''' <summary>
''' Mechanical ventilation of the open project: its heat loss Hv after TS 825 from the fans' flows, the heat recovery,
''' the air tightness n50 and the building's exposure, stored in TMP_HAVALANDIRMA.
''' </summary>
Public Class frmMekanikHavalandirma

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
        ' e: several open facades, then one; unshielded, moderately and well shielded. No choice: no index, no Hv.
        Dim katsayilar(,) As Double = {{0.1, 0.07, 0.04}, {0.03, 0.02, 0.01}}
        Dim e As Double = katsayilar(cmbAcikYuzey.SelectedIndex, cmbKonum.SelectedIndex)
        Dim f As Double = 20
        If cmbAcikYuzey.SelectedIndex = 0 Then f = 15
        Dim vn50 As Double = sayi(tbHacim) * sayi(tbN50)
        Dim vx As Double = vn50 * e / (1 + f / e * ((sayi(tbGiris) - sayi(tbCikis)) / vn50) ^ 2)
        Dim eta As Double = 0
        If chkGeriKazanim.Checked Then eta = sayi(tbVerim) / 100
        Dim beta As Double = 1
        Dim v0 As Double = 0
        If chkFanAralikli.Checked Then
            beta = sayi(tbZamanOrani)
            v0 = sayi(tbFansizDebi)
        End If
        Return beta * Math.Max(sayi(tbGiris), sayi(tbCikis)) * (1 - eta) + (1 - beta) * v0 + vx
    End Function

    ''' <summary>
    ''' The number a box holds; throws where it holds none.
    ''' </summary>
    Private Function sayi(ByVal kutu As TextBox) As Double
        Return CDbl(TALNORIXUtils.virgulToNokta(kutu.Text))
    End Function

    ''' <summary>
    ''' Shows Hv = 0,33 · V̇ [W/K] while the boxes hold numbers.
    ''' </summary>
    Private Sub hesapla(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbHacim.TextChanged, tbGiris.TextChanged, tbCikis.TextChanged, tbN50.TextChanged, _
            cmbKonum.SelectedIndexChanged, cmbAcikYuzey.SelectedIndexChanged, chkGeriKazanim.CheckedChanged, tbVerim.TextChanged, chkFanAralikli.CheckedChanged, _
            tbZamanOrani.TextChanged, tbFansizDebi.TextChanged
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
