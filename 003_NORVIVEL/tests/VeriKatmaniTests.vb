''' <summary>
''' The databases through the module's own helpers, ids, messages and their preferences,
''' and the main window's menu over a project stored with the module's insert function.
''' </summary>
Public Class VeriKatmaniTests

    ''' <summary>
    ''' xUnit creates a new instance of the class for every test, so this constructor rebuilds the
    ''' database before each one; message states, sequences and project rows changed by one test
    ''' never reach the next.
    ''' </summary>
    Public Sub New()
        VeritabaniYenile()
    End Sub

    <Fact>
    Public Sub Yardimcilar_okur_yazar_ve_siler()
        ' Message 7 starts enabled in the fresh database, and its MESAJ_STATU reads back as the
        ' text "True".
        Assert.Equal("True", TALNORIXUtils.Tekdeger("MESAJ", "MESAJ_NO", "7", "MESAJ_STATU"))
        TALNORIXUtils.Degistir("MESAJ", "MESAJ_NO", "7", "MESAJ_GRUP", "42")
        ' The read by key and the search on the new value both confirm that Degistir wrote 42 into
        ' row 7.
        Assert.Equal("42", TALNORIXUtils.Tekdeger("MESAJ", "MESAJ_NO", "7", "MESAJ_GRUP"))
        Assert.Equal(1, TALNORIXUtils.TabloGetirInt("MESAJ", "MESAJ_GRUP", "42", "").Rows.Count)
        TALNORIXUtils.KayitSil("MESAJ", "MESAJ_NO", "7")
        ' No row: the helper's own answer.
        Assert.Equal("-1", TALNORIXUtils.Tekdeger("MESAJ", "MESAJ_NO", "7", "MESAJ_STATU"))
        ' The search on the new group value also finds nothing, so the delete removed the same row
        ' the update changed.
        Assert.Equal(0, TALNORIXUtils.TabloGetirInt("MESAJ", "MESAJ_GRUP", "42", "").Rows.Count)
    End Sub

    <Fact>
    Public Sub Sira_numarasi_her_tabloda_ayri_artar()
        ' getSequence returns text, so the first value is turned into a number to build the next
        ' expected values.
        Dim ilk As Integer = CInt(TALNORIXUtils.getSequence("PROJE"))
        ' A second call for the same table gives the next number: if ilk is 5, this call gives
        ' "6".
        Assert.Equal(CStr(ilk + 1), TALNORIXUtils.getSequence("PROJE"))
        ' The first call for TMP_KAPI still gives ilk, so each table keeps its own counter, and in
        ' a fresh database all counters start from the same value.
        Assert.Equal(CStr(ilk), TALNORIXUtils.getSequence("TMP_KAPI"))
    End Sub

    <Fact>
    Public Sub Susturulan_mesaj_gosterilmez_tercih_kaydedilir()
        Dim frm As New frmUyariList
        frm.Show()
        ' The index of message 7 is looked up by MESAJ_NO, not assumed. The second list below
        ' reuses it, which requires that list to load its rows in the same order.
        Dim i As Integer = frm.chklistUyari.Items.Cast(Of DataRowView).ToList.FindIndex(Function(r) CInt(r("MESAJ_NO")) = 7)
        frm.chklistUyari.SetItemChecked(i, False)
        ' Saving after unchecking message 7 shows exactly one box and stores "False" in its
        ' MESAJ_STATU.
        Dim kutular = KutulariYanitla(DialogResult.OK, Sub() frm.btnKyt.PerformClick())
        Assert.Single(kutular)
        Assert.Equal("False", TALNORIXUtils.Tekdeger("MESAJ", "MESAJ_NO", "7", "MESAJ_STATU"))
        ' Muted: not shown, and it goes on as if confirmed.
        Dim sonuc As Integer
        Assert.Empty(KutulariYanitla(DialogResult.OK, Sub() sonuc = frmMain.mesajVer("7", False, False, "")))
        Assert.Equal(1, sonuc)
        ' A new list reads the preference again, so the unchecked item must come from the database
        ' and not from the first form.
        Dim yeniden As New frmUyariList
        yeniden.Show()
        Assert.False(yeniden.chklistUyari.GetItemChecked(i))
        yeniden.Close()
    End Sub

    <Fact>
    Public Sub Soru_evet_icin_1_hayir_icin_baska_verir()
        Dim sonuc As Integer
        ' The last argument appears in the question text, so the single box must contain "Yeni
        ' Ad"; answering Yes gives 1.
        Dim kutular = KutulariYanitla(DialogResult.Yes, Sub() sonuc = frmMain.mesajVer("27", True, False, "Yeni Ad"))
        Assert.Equal(1, sonuc)
        Assert.Contains("Yeni Ad", kutular.Single())
        KutulariYanitla(DialogResult.No, Sub() sonuc = frmMain.mesajVer("27", True, False, "Yeni Ad"))
        ' Only "not 1" is checked for No; the exact value is not part of the test.
        Assert.NotEqual(1, sonuc)
    End Sub

    ''' <summary>
    ''' A project in TMP_PROJE as the program stores a new one.
    ''' </summary>
    Friend Shared Sub ProjeEkle(ByVal ad As String, ByVal il As String, ByVal hacim As String)
        Dim ds As New dsProje
        Dim r As DataRow = ds.Tables(0).NewRow()
        For Each c As DataColumn In ds.Tables(0).Columns
            ' Each String and Integer column gets "1" first, so none is left null; the text is
            ' converted to the column's type when assigned.
            If c.DataType Is GetType(String) OrElse c.DataType Is GetType(Integer) Then r(c) = "1"
        Next
        ' The named fields then replace those placeholders: id 1, the given name, region and
        ' volume, and an inside temperature of 19.
        r("PROJE_ID") = 1 : r("PROJE_ADI") = ad : r("BOLGE_KODU") = il : r("BRUT_HACIM") = hacim : r("IC_SICAKLIK") = "19"
        r("PROJE_TARIHI") = New Date(2026, 1, 15)
        ds.Tables(0).Rows.Add(r)
        TALNORIXUtils.insertProje(ds, "TMP_PROJE")
    End Sub

    <Fact>
    Public Sub Kaydet_bos_degeri_atlar_sonrakiler_kendi_kolonuna()
        ' A DBNull in the middle: its column is left out, and the values after it keep their own columns.
        TALNORIXUtils.Kaydet("MESAJ", New ArrayList(New String() {"MESAJ_NO", "FORM_ADI", "MESAJ_GRUP", "MESAJ_METNI"}), _
                             New ArrayList(New Object() {"50", DBNull.Value, "5", "'Yeni mesaj'"}))
        ' MESAJ_GRUP holds 5. The second value was skipped, yet the third still went to the third
        ' column.
        Assert.Equal("5", TALNORIXUtils.Tekdeger("MESAJ", "MESAJ_NO", "50", "MESAJ_GRUP"))
        ' The text was passed as a quoted SQL literal and reads back without the quotes.
        Assert.Equal("Yeni mesaj", TALNORIXUtils.Tekdeger("MESAJ", "MESAJ_NO", "50", "MESAJ_METNI"))
    End Sub

    <Fact>
    Public Sub Rapor_resmi_listeden_okunur()
        Dim yol As String = Nothing
        Assert.Empty(KutulariYanitla(DialogResult.OK, Sub() yol = TALNORIXUtils.getRaporPix("2")))
        Assert.Equal("/pix/SIVA_R.jpg", yol)
    End Sub

    <Fact>
    Public Sub Sayi_kutusu_harfi_her_zaman_durdurur()
        Dim kutu As New TextBox
        ' durdurur sets the box's text, sends one key through posnumeric and returns True when the
        ' key was refused, that is, when Handled is set.
        Dim durdurur = Function(metin As String, tus As Char) As Boolean
                           kutu.Text = metin
                           Dim e As New KeyPressEventArgs(tus)
                           TALNORIXUtils.posnumeric(kutu, e)
                           Return e.Handled
                       End Function
        Assert.True(durdurur("12", "a"c))
        Assert.True(durdurur("1.5", "a"c))
        ' A digit after a refused letter passes; a second point does not.
        Assert.False(durdurur("1.5", "7"c))
        Assert.True(durdurur("1.5", "."c))
    End Sub

    ''' <summary>
    ''' A project row without the fields the insert gives defaults for: date, volume, inside temperature,
    ''' ventilation type, ceiling and address lines; il is its region (BOLGE_KODU).
    ''' </summary>
    Private Shared Function EksikProje(ByVal il As Object) As dsProje
        Dim ds As New dsProje
        Dim r As DataRow = ds.Tables(0).NewRow()
        For Each c As DataColumn In ds.Tables(0).Columns
            ' Every String column starts as an empty string; only the fields below are then given
            ' values or set to DBNull.
            If c.DataType Is GetType(String) Then r(c) = ""
        Next
        r("PROJE_ID") = 1 : r("PROJE_ADI") = "Eksik" : r("IL") = "Ankara" : r("BOLGE_KODU") = il : r("BINA_TIPI") = 1
        For Each ad As String In New String() {"BRUT_HACIM", "IC_SICAKLIK", "HAVALANDIRMA_TIPI", "TAVAN", "ADRES_SATIR1", "ADRES_SATIR2"}
            r(ad) = DBNull.Value
        Next
        ds.Tables(0).Rows.Add(r)
        Return ds
    End Function

    <Fact>
    Public Sub Eksik_alanli_proje_kaydedilir_ve_acilir()
        ' No region either: insertProje warns once, stores the row and gives its id.
        Dim id As String = Nothing
        Dim kutular = KutulariYanitla(DialogResult.OK, Sub() id = TALNORIXUtils.insertProje(EksikProje(DBNull.Value), "TMP_PROJE"))
        Assert.Contains("İl Bilgisi", kutular.Single())
        ' The returned id is the PROJE_ID the row carried, "1".
        Assert.Equal("1", id)
        ' With a region given, storing into PROJE shows no box and still returns an id.
        Assert.Empty(KutulariYanitla(DialogResult.OK, Sub() id = TALNORIXUtils.insertProje(EksikProje("Ankara"), "PROJE")))
        Assert.NotNull(id)
        ' Opened again: the row without a date reaches the working table.
        AppMgr.projectId = id
        Assert.Empty(KutulariYanitla(DialogResult.OK, AddressOf TALNORIXUtils.projeRealtoTemp))
        Assert.Equal("Eksik", TALNORIXUtils.Tekdeger("TMP_PROJE", "PROJE_ID", "1", "PROJE_ADI"))
        ' Opening the project sets AppMgr.bolge to 3.
        Assert.Equal(3, AppMgr.bolge)
    End Sub

    <Fact>
    Public Sub Ana_pencere_menusu_formlari_acar_proje_kapatinca_kapanir()
        ProjeEkle("Menü Projesi", "Ankara", "1000")
        ' The current main window in AppMgr is kept so it can be restored after the test installs
        ' its own.
        Dim onceki As frmMain = AppMgr.frmMain
        Dim ana As New frmMain(New String() {})
        AppMgr.frmMain = ana
        ana.Show()
        ' Each form is read through a function after its click, because the form a menu item opens
        ' is known only once the click has run.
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
        ' Closing the project must clear these two forms from AppMgr and remove project row 1,
        ' which then reads as "-1".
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
        ' Unchecking 27 while 7 is selected shows exactly this warning, so the protection follows
        ' the item whose check changed and not the selected one.
        Dim kutular = KutulariYanitla(DialogResult.OK, Sub() frm.chklistUyari.SetItemChecked(zorunlu, False))
        Assert.Equal(New String() {"Bu seçenekteki değişikliğiniz kaydedilmeyecek!.."}, kutular.ToArray)
        frm.chklistUyari.SelectedIndex = zorunlu
        ' In the reverse case, unchecking 7 while 27 is selected shows no box.
        Assert.Empty(KutulariYanitla(DialogResult.OK, Sub() frm.chklistUyari.SetItemChecked(serbest, False)))
        frm.Close()
    End Sub

End Class
