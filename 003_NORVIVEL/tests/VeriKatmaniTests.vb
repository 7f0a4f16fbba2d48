''' <summary>
''' Issue 3's jobs: the databases through the module's own helpers, ids, messages and their preferences,
''' and the main window's menu over a project stored with the module's insert function.
''' </summary>
Public Class VeriKatmaniTests

    Public Sub New()
        VeritabaniYenile()
    End Sub

    <Fact>
    Public Sub Yardimcilar_okur_yazar_ve_siler()
        Assert.Equal("True", TALNORIXUtils.Tekdeger("MESAJ", "MESAJ_NO", "7", "MESAJ_STATU"))
        TALNORIXUtils.Degistir("MESAJ", "MESAJ_NO", "7", "MESAJ_GRUP", "42")
        Assert.Equal("42", TALNORIXUtils.Tekdeger("MESAJ", "MESAJ_NO", "7", "MESAJ_GRUP"))
        Assert.Equal(1, TALNORIXUtils.TabloGetirInt("MESAJ", "MESAJ_GRUP", "42", "").Rows.Count)
        TALNORIXUtils.KayitSil("MESAJ", "MESAJ_NO", "7")
        ' No row: the helper's own answer.
        Assert.Equal("-1", TALNORIXUtils.Tekdeger("MESAJ", "MESAJ_NO", "7", "MESAJ_STATU"))
        Assert.Equal(0, TALNORIXUtils.TabloGetirInt("MESAJ", "MESAJ_GRUP", "42", "").Rows.Count)
    End Sub

    <Fact>
    Public Sub Sira_numarasi_her_tabloda_ayri_artar()
        Dim ilk As Integer = CInt(TALNORIXUtils.getSequence("PROJE"))
        Assert.Equal(CStr(ilk + 1), TALNORIXUtils.getSequence("PROJE"))
        Assert.Equal(CStr(ilk), TALNORIXUtils.getSequence("TMP_KAPI"))
    End Sub

    <Fact>
    Public Sub Susturulan_mesaj_gosterilmez_tercih_kaydedilir()
        Dim frm As New frmUyariList
        frm.Show()
        Dim i As Integer = frm.chklistUyari.Items.Cast(Of DataRowView).ToList.FindIndex(Function(r) CInt(r("MESAJ_NO")) = 7)
        frm.chklistUyari.SetItemChecked(i, False)
        Dim kutular = KutulariYanitla(DialogResult.OK, Sub() frm.btnKyt.PerformClick())
        Assert.Single(kutular)
        Assert.Equal("False", TALNORIXUtils.Tekdeger("MESAJ", "MESAJ_NO", "7", "MESAJ_STATU"))
        ' Muted: not shown, and it goes on as if confirmed.
        Dim sonuc As Integer
        Assert.Empty(KutulariYanitla(DialogResult.OK, Sub() sonuc = frmMain.mesajVer("7", False, False, "")))
        Assert.Equal(1, sonuc)
        Dim yeniden As New frmUyariList
        yeniden.Show()
        Assert.False(yeniden.chklistUyari.GetItemChecked(i))
        yeniden.Close()
    End Sub

    <Fact>
    Public Sub Soru_evet_icin_1_hayir_icin_baska_verir()
        Dim sonuc As Integer
        Dim kutular = KutulariYanitla(DialogResult.Yes, Sub() sonuc = frmMain.mesajVer("27", True, False, "Yeni Ad"))
        Assert.Equal(1, sonuc)
        Assert.Contains("Yeni Ad", kutular.Single())
        KutulariYanitla(DialogResult.No, Sub() sonuc = frmMain.mesajVer("27", True, False, "Yeni Ad"))
        Assert.NotEqual(1, sonuc)
    End Sub

    ''' <summary>
    ''' A project in TMP_PROJE as the program stores a new one.
    ''' </summary>
    Friend Shared Sub ProjeEkle(ByVal ad As String, ByVal il As String, ByVal hacim As String)
        Dim ds As New dsProje
        Dim r As DataRow = ds.Tables(0).NewRow()
        For Each c As DataColumn In ds.Tables(0).Columns
            If c.DataType Is GetType(String) OrElse c.DataType Is GetType(Integer) Then r(c) = "1"
        Next
        r("PROJE_ID") = 1 : r("PROJE_ADI") = ad : r("BOLGE_KODU") = il : r("BRUT_HACIM") = hacim : r("IC_SICAKLIK") = "19"
        r("PROJE_TARIHI") = New Date(2026, 1, 15)
        ds.Tables(0).Rows.Add(r)
        TALNORIXUtils.insertProje(ds, "TMP_PROJE")
    End Sub

    <Fact>
    Public Sub Ana_pencere_menusu_formlari_acar_proje_kapatinca_kapanir()
        ProjeEkle("Menü Projesi", "Ankara", "1000")
        Dim onceki As frmMain = AppMgr.frmMain
        Dim ana As New frmMain(New String() {})
        AppMgr.frmMain = ana
        ana.Show()
        Dim acilanlar As New Dictionary(Of ToolStripMenuItem, Func(Of Form)) From {
            {ana.mnuYeniProje, Function() AppMgr.frmProje}, {ana.mnuProjeAc, Function() AppMgr.frmProjeList},
            {ana.mnuYeniYapiElemani, Function() AppMgr.frmYapiElemanlari},
            {ana.mnuYapiElemanlariList, Function() AppMgr.frmYapiElemanlariList}, {ana.mnuPencere, Function() AppMgr.frmPencere},
            {ana.mnuKapi, Function() AppMgr.frmKapi}, {ana.mnuDogalHavalandirma, Function() AppMgr.frmDogalHavalandirma},
            {ana.mnuMekanikHavalandirma, Function() AppMgr.frmMekanikHavalandirma}, {ana.mnuQDegeri, Function() AppMgr.frmQDegeri},
            {ana.mnuRaporListesi, Function() AppMgr.frmRaporListesi}, {ana.mnuUyariList, Function() AppMgr.frmUyariList},
            {ana.mnuTavsiyeU, Function() AppMgr.frmTavsiyeU}, {ana.mnuTavsiyePencereU, Function() AppMgr.frmTavsiyePencereU},
            {ana.mnuAbout, Function() AppMgr.frmAbout}, {ana.mnuContact, Function() AppMgr.frmContact}}
        For Each giris In acilanlar
            KutulariYanitla(DialogResult.OK, Sub() giris.Key.PerformClick())
            Dim frm As Form = giris.Value.Invoke()
            Assert.True(frm IsNot Nothing AndAlso frm.Visible, giris.Key.Text)
            Assert.Same(ana, frm.Owner)
        Next
        KutulariYanitla(DialogResult.OK, Sub() ana.mnuProjeKapat.PerformClick())
        Assert.Null(AppMgr.frmYapiElemanlariList)
        Assert.Null(AppMgr.frmQDegeri)
        Assert.Equal("-1", TALNORIXUtils.Tekdeger("TMP_PROJE", "PROJE_ID", "1", "PROJE_ADI"))
        ana.Close()
        AppMgr.frmMain = onceki
    End Sub

    <Fact>
    Public Sub Zorunlu_uyari_kaldirilan_satira_gore_korunur()
        Dim frm As New frmUyariList
        frm.Show()
        Dim satirlar = frm.chklistUyari.Items.Cast(Of DataRowView).ToList
        Dim zorunlu As Integer = satirlar.FindIndex(Function(r) CInt(r("MESAJ_NO")) = 27)
        Dim serbest As Integer = satirlar.FindIndex(Function(r) CInt(r("MESAJ_NO")) = 7)
        ' Another row than the one unchecked is selected.
        frm.chklistUyari.SelectedIndex = serbest
        Dim kutular = KutulariYanitla(DialogResult.OK, Sub() frm.chklistUyari.SetItemChecked(zorunlu, False))
        Assert.Equal(New String() {"Bu seçenekteki değişikliğiniz kaydedilmeyecek!.."}, kutular.ToArray)
        frm.chklistUyari.SelectedIndex = zorunlu
        Assert.Empty(KutulariYanitla(DialogResult.OK, Sub() frm.chklistUyari.SetItemChecked(serbest, False)))
        frm.Close()
    End Sub

End Class
