''' <summary>
''' A new project and its data: stored in TMP_PROJE as the open project. Its shared members read and check
''' the boxes of the other entry forms (windows, doors, ventilation) the same way.
''' </summary>
Public Class frmProje

    Private Sub frmProje_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlFooter.BackColor = AppMgr.colorFooter
        ' BOLGE_ADI is the province; its BOLGE_KODU picks the climate region.
        Dim iller As DataTable = TALNORIXUtils.TabloGetirIntMain("BOLGELER", "", "", "")
        iller.DefaultView.Sort = "BOLGE_ADI"
        For Each il As DataRowView In iller.DefaultView
            cmbIl.Items.Add(il("BOLGE_ADI").ToString)
        Next
        cmbBinaTipi.DisplayMember = "BINA_TIPI_ADI"
        cmbBinaTipi.ValueMember = "BINA_TIPI_ID"
        cmbBinaTipi.DataSource = TALNORIXUtils.TabloGetirIntMain("BINA_TIPLERI", "", "", "")
        cmbTavan.SelectedIndex = 0 : cmbYakit.SelectedIndex = 0 : cmbHavalandirma.SelectedIndex = 0
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ErrorProvider1.Clear()
        If Not (doluMu(ErrorProvider1, False, tbProjeAdi, cmbIl) And doluMu(ErrorProvider1, True, tbBrutHacim, tbIcSicaklik)) Then Exit Sub

        Dim ds As New dsProje
        Dim r As dsProje.PROJERow = ds.PROJE.NewPROJERow
        r.PROJE_ID = 1 : r.PROJE_ADI = tbProjeAdi.Text : r.BINA_ADI = tbBinaAdi.Text : r.SAHIBI = tbSahibi.Text
        r.ADA_PARSEL = tbAdaParsel.Text : r.SOKAK_NO = tbSokakNo.Text : r.SEMT = tbSemt.Text : r.ILCE = tbIlce.Text
        r.IL = cmbIl.Text : r.BOLGE_KODU = cmbIl.Text
        r.BRUT_HACIM = deger(tbBrutHacim) : r.IC_SICAKLIK = deger(tbIcSicaklik)
        ' The codes stored are the item's position + 1 (TAVAN 1: kWh/m², 2: kWh/m³; YAKIT_KODU; HAVALANDIRMA_TIPI).
        r.TAVAN = CStr(cmbTavan.SelectedIndex + 1) : r.YAKIT_KODU = CStr(cmbYakit.SelectedIndex + 1)
        r.HAVALANDIRMA_TIPI = CStr(cmbHavalandirma.SelectedIndex + 1)
        r.BINA_TIPI = CInt(cmbBinaTipi.SelectedValue)
        r.IC_BAGIL_NEM = CInt(TALNORIXUtils.TekdegerMain("BINA_TIPLERI", "BINA_TIPI_ID", CStr(r.BINA_TIPI), "BAGIL_NEM"))
        r.IC_ISI_KAZANCI = CInt(TALNORIXUtils.TekdegerMain("BINA_TIPLERI", "BINA_TIPI_ID", CStr(r.BINA_TIPI), "IC_KAZANC"))
        r.PROJE_TARIHI = dtpTarih.Value.Date
        r.KAT_ADEDI = tbKatAdedi.Text
        r.ADI_SOYADI = tbAdiSoyadi.Text : r.MESLEGI = tbMeslegi.Text : r.SICIL_NO = tbSicilNo.Text
        r.KURULUSU = tbKurulusu.Text : r.ADRES_SATIR1 = tbAdres1.Text : r.ADRES_SATIR2 = tbAdres2.Text
        r.TELEFON = tbTelefon.Text : r.FAKS = tbFaks.Text : r.E_POSTA = tbEPosta.Text : r.WEB_ADRESI = tbWebAdresi.Text
        ds.PROJE.AddPROJERow(r)
        If TALNORIXUtils.insertProje(ds, "TMP_PROJE") Is Nothing Then Exit Sub

        ' The rest of what copyProje sets for an opened project; a new one has no id of its own until it is saved.
        AppMgr.projectId = "0"
        AppMgr.fiIc = r.IC_ISI_KAZANCI
        AppMgr.yBagilIc = r.IC_BAGIL_NEM
        AppMgr.bBagilIc = r.IC_BAGIL_NEM
        AppMgr.camalama_kucukmu = CBool(TALNORIXUtils.Tekdeger("TMP_PROJE", "PROJE_ID", "1", "CAMLAMA_KUCUKMU"))
        TALNORIXUtils.DissicaklikDoldur()
        ' Natural ventilation is stored with the project, with the Hv insertProje reckons: calcQDegeri reads it there.
        If r.HAVALANDIRMA_TIPI = "1" Then
            frmDogalHavalandirma.kaydet("TIPI", "D", "HACIM", r.BRUT_HACIM, "HAVA_DEGISIM_SAYISI", "0,8", "ISI_KAYBI", TALNORIXUtils.noktaToVirgul(CStr(Math.Round(AppMgr.ozgulIsiKaybi, 2))))
        End If
        TALNORIXUtils.KayitDegisti()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmProje_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        AppMgr.frmProje = Nothing
    End Sub

    ''' <summary>
    ''' The value a box holds, with a decimal comma as the tables store numbers; of a choice like "Tek Katlı Cam (0,85)"
    ''' the value in its last brackets.
    ''' </summary>
    Friend Shared Function deger(ByVal kutu As Control) As String
        Dim s As String = kutu.Text.Trim
        If s.EndsWith(")") AndAlso s.LastIndexOf("("c) >= 0 Then s = s.Substring(s.LastIndexOf("("c) + 1).TrimEnd(")"c)
        Return TALNORIXUtils.noktaToVirgul(s)
    End Function

    ''' <summary>
    ''' Selects the item of a choice box whose value is d, or writes d into the box.
    ''' </summary>
    Friend Shared Sub degerYaz(ByVal kutu As ComboBox, ByVal d As String)
        kutu.Text = d.Trim
        For Each s As String In kutu.Items
            If s.EndsWith("(" & d.Trim & ")") OrElse s = d.Trim Then kutu.SelectedItem = s
        Next
    End Sub

    ''' <summary>
    ''' Marks each empty box "Boş Bırakılamaz" and, where sayi is set, each that holds no number "Sayı Giriniz";
    ''' True when none was marked.
    ''' </summary>
    Friend Shared Function doluMu(ByVal ep As ErrorProvider, ByVal sayi As Boolean, ByVal ParamArray kutular() As Control) As Boolean
        doluMu = True
        For Each kutu As Control In kutular
            Dim hata As String = ""
            If deger(kutu) = "" Then
                hata = "Boş Bırakılamaz"
            ElseIf sayi AndAlso Not IsNumeric(TALNORIXUtils.virgulToNokta(deger(kutu))) Then
                hata = "Sayı Giriniz"
            End If
            If hata <> "" Then
                ep.SetError(kutu, hata)
                ep.SetIconAlignment(kutu, ErrorIconAlignment.MiddleLeft)
                doluMu = False
            End If
        Next
    End Function

End Class
