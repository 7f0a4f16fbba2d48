''' <summary>
''' Project entry through the entry forms' own save paths: a new project, its windows, doors and ventilation,
''' and a saved project opened again from the project list.
''' </summary>
Public Class ProjeTests

    Public Sub New()
        VeritabaniYenile()
    End Sub

    Friend Shared Sub ProjeGir()
        Dim frm As New frmProje
        frm.Show()
        frm.tbProjeAdi.Text = "Konut A" : frm.cmbIl.SelectedItem = "Ankara"
        frm.tbBrutHacim.Text = "1000" : frm.tbIcSicaklik.Text = "22" : frm.cmbTavan.SelectedIndex = 1
        frm.tbKatAdedi.Text = "4"
        frm.btnOK.PerformClick()
    End Sub

    ''' <summary>
    ''' A window of 100 m², 60 to the south and 40 to the east, the east one shaded by trees.
    ''' </summary>
    Friend Shared Sub PencereGir()
        Dim frm As New frmPencere
        frm.Show()
        frm.tbUDegeri.Text = "2,4" : frm.cmbGecirme.SelectedIndex = 1
        frm.tbYonAlan(0).Text = "60" : frm.tbYonAlan(2).Text = "40" : frm.cmbGolge(2).SelectedIndex = 1
        frm.btnOK.PerformClick()
    End Sub

    Friend Shared Sub KapiGir()
        Dim frm As New frmKapi
        frm.Show()
        frm.cmbKapiTipi.SelectedIndex = 1
        frm.tbToplamAlan.Text = "10"
        frm.btnOK.PerformClick()
    End Sub

    ''' <summary>
    ''' The rows of a table as text, sorted; the fields trimmed.
    ''' </summary>
    Private Shared Function Satirlar(ByVal tablo As String) As List(Of String)
        Return TALNORIXUtils.TabloGetirInt(tablo, "", "", "").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Select(Function(o) o.ToString.Trim))).OrderBy(Function(s) s).ToList
    End Function

    <Fact>
    Public Sub Yeni_proje_hesabin_hacim_bolge_ve_sicakligini_kurar()
        ProjeGir()
        Assert.Equal("Konut A", TALNORIXUtils.Tekdeger("TMP_PROJE", "PROJE_ID", "1", "PROJE_ADI"))
        Assert.Equal("Ankara", TALNORIXUtils.Tekdeger("TMP_PROJE", "PROJE_ID", "1", "BOLGE_KODU"))
        Assert.Equal(22, AppMgr.Ti)
        Assert.Equal("0", AppMgr.projectId)
        KapiGir()
        Dim q() As Double = TALNORIXUtils.calcQDegeri("0")
        ' A/V: the door's 10 m² over 1000 m³; below 0,2 the limit of region 3 (Ankara) in kWh/m³ is flat.
        Assert.Equal(0.01, q(2))
        Assert.Equal(16.6, q(1))
    End Sub

    <Fact>
    Public Sub Pencere_ve_kapi_tablolara_ve_Q_sonucuna_ulasir()
        ProjeGir()
        PencereGir()
        KapiGir()
        Dim pencere As DataRow = TALNORIXUtils.TabloGetirInt("TMP_PENCERE", "", "", "").Rows.Cast(Of DataRow).Single
        Assert.Equal("100", pencere("TOPLAM_ALAN"))
        Assert.Equal("0,75", pencere("GECIRME_FAKTORU"))
        Assert.Equal({"1|60|0,8", "3|40|0,6"}, TALNORIXUtils.TabloGetirInt("TMP_PENCERE_YON", "PENCERE_ID", pencere("PENCERE_ID").ToString, "").Rows.Cast(Of DataRow).Select(Function(r) r("YON_ID") & "|" & r("ALAN") & "|" & r("GOLGE_FAKTORU")).OrderBy(Function(s) s))
        Assert.Equal("5,5", TALNORIXUtils.TabloGetirInt("TMP_KAPI", "", "", "").Rows(0)("U_DEGERI"))
        Dim q() As Double = TALNORIXUtils.calcQDegeri("0")
        Assert.Equal(0.11, q(2))
        Assert.True(q(0) > 0)
        ' The sun through the window lowers the demand: the same window without facings loses more.
        TALNORIXUtils.KayitSil("TMP_PENCERE_YON", "", "")
        Assert.True(TALNORIXUtils.calcQDegeri("0")(0) > q(0))
    End Sub

    <Fact>
    Public Sub Duzeltilen_pencere_satirini_degistirir()
        ProjeGir()
        PencereGir()
        Dim id As String = TALNORIXUtils.TabloGetirInt("TMP_PENCERE", "", "", "").Rows(0)("PENCERE_ID").ToString
        AppMgr.blnPencereListesindenSec = True
        AppMgr.yapiElemaniListSecili = id
        Dim frm As New frmPencere
        frm.Show()
        Assert.Equal("2,4", frm.tbUDegeri.Text)
        Assert.Equal(1, frm.cmbGolge(2).SelectedIndex)
        frm.tbUDegeri.Text = "1,8" : frm.tbYonAlan(0).Text = ""
        frm.btnOK.PerformClick()
        Assert.Equal({id & "|1,8|40"}, Satirlar("TMP_PENCERE").Select(Function(s) s.Split("|"c)).Select(Function(a) a(0) & "|" & a(4) & "|" & a(6)))
        Assert.Single(Satirlar("TMP_PENCERE_YON"))
    End Sub

    <Fact>
    Public Sub Kaydedilen_proje_ayni_satirlarla_acilir_ve_silinir()
        ProjeGir()
        PencereGir()
        KapiGir()
        Dim dogal As New frmDogalHavalandirma
        dogal.Show()
        dogal.btnOK.PerformClick()
        Dim kaydet As New frmSaveAs
        kaydet.Show()
        KutulariYanitla(DialogResult.Yes, Sub() kaydet.btnOK.PerformClick())
        Dim tablolar() As String = {"TMP_PENCERE", "TMP_PENCERE_YON", "TMP_KAPI", "TMP_HAVALANDIRMA"}
        Dim once = tablolar.Select(AddressOf Satirlar).ToList
        TALNORIXUtils.deleteTemp()

        Dim liste As New frmProjeList
        liste.Show()
        liste.viewProje.Items(0).Selected = True
        liste.btnAc.PerformClick()
        Assert.Equal("Konut A", TALNORIXUtils.Tekdeger("TMP_PROJE", "PROJE_ID", "1", "PROJE_ADI"))
        Assert.Equal("4", TALNORIXUtils.Tekdeger("TMP_PROJE", "PROJE_ID", "1", "KAT_ADEDI"))
        Assert.Equal(once, tablolar.Select(AddressOf Satirlar).ToList)
        Assert.NotEmpty(once(1))

        liste = New frmProjeList
        liste.Show()
        liste.viewProje.Items(0).Selected = True
        liste.btnSil.PerformClick()
        Assert.Equal(0, liste.viewProje.Items.Count)
        Assert.Empty(Satirlar("PENCERE"))
    End Sub

    <Fact>
    Public Sub Yarim_kalan_kayit_basarili_sayilmaz()
        ProjeGir()
        KapiGir()
        Dim kaydet As New frmSaveAs
        kaydet.Show()
        KutulariYanitla(DialogResult.Yes, Sub() kaydet.btnOK.PerformClick())
        ' Saved again with a door the save cannot read: the error is shown, and no success after it.
        TALNORIXUtils.Degistir("TMP_KAPI", "PROJE_ID", "1", "KAPI_TIPI", "NULL")
        Dim kutular = KutulariYanitla(DialogResult.OK, AddressOf TALNORIXUtils.saveProje)
        Assert.Contains("KAPI_TIPI", kutular.Single())
    End Sub

    <Fact>
    Public Sub Havalandirma_isi_kaybi_dogal_ve_mekanik()
        ProjeGir()
        Dim mekanik As New frmMekanikHavalandirma
        mekanik.Show()
        mekanik.tbGiris.Text = "400" : mekanik.tbCikis.Text = "500" : mekanik.tbN50.Text = "2"
        mekanik.chkGeriKazanim.Checked = True : mekanik.tbVerim.Text = "60"
        mekanik.btnOK.PerformClick()
        ' Unshielded, several open facades: e = 0,1, f = 15. V̇x = 2000·0,1 / (1 + 150·(100/2000)²) = 145,45;
        ' V̇ = 500·(1 − 0,6) + 145,45 = 345,45 m³/h; Hv = 0,33 · 345,45 = 114 W/K. It replaces the natural one.
        Assert.Equal({"M|114"}, TALNORIXUtils.TabloGetirInt("TMP_HAVALANDIRMA", "", "", "").Rows.Cast(Of DataRow).Select(Function(r) r("TIPI") & "|" & r("ISI_KAYBI")))
        ' Opened again, the form shows what was stored (n50 is not stored).
        mekanik = New frmMekanikHavalandirma
        mekanik.Show()
        Assert.Equal({"400", "500", "Korunmasız", "True", "60", "114"}, {mekanik.tbGiris.Text, mekanik.tbCikis.Text, mekanik.cmbKonum.Text, CStr(mekanik.chkGeriKazanim.Checked), mekanik.tbVerim.Text, mekanik.tbIsiKaybi.Text})
        ' Well shielded: e = 0,04 gives V̇x = 80 / (1 + 375·(100/2000)²) = 41,29; the shown Hv follows the choice.
        mekanik.tbN50.Text = "2" : mekanik.cmbKonum.SelectedIndex = 2
        Assert.Equal("79,63", mekanik.tbIsiKaybi.Text)
        mekanik.Close()

        ' Natural ventilation chosen again replaces the mechanical one: 0,264 · 1000 m³.
        Dim dogal As New frmDogalHavalandirma
        dogal.Show()
        dogal.btnOK.PerformClick()
        Assert.Equal({"D|264"}, TALNORIXUtils.TabloGetirInt("TMP_HAVALANDIRMA", "", "", "").Rows.Cast(Of DataRow).Select(Function(r) r("TIPI") & "|" & r("ISI_KAYBI")))
    End Sub

    <Fact>
    Public Sub Bos_ya_da_sayi_olmayan_alan_reddedilir()
        Dim frm As New frmProje
        frm.Show()
        frm.cmbIl.SelectedItem = "Ankara" : frm.tbBrutHacim.Text = "bin"
        frm.btnOK.PerformClick()
        Assert.Equal("Boş Bırakılamaz", frm.ErrorProvider1.GetError(frm.tbProjeAdi))
        Assert.Equal("Sayı Giriniz", frm.ErrorProvider1.GetError(frm.tbBrutHacim))
        Assert.Equal("-1", TALNORIXUtils.Tekdeger("TMP_PROJE", "PROJE_ID", "1", "PROJE_ADI"))
        Assert.True(frm.Visible)
        frm.Close()
    End Sub

End Class
