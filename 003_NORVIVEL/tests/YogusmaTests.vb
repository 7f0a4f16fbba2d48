''' <summary>
''' The Glaser check of TopluHesap in a project's climate, the report parts it feeds and the
''' full report list.
''' </summary>
Public Class YogusmaTests
    Implements IDisposable

    Public Sub New()
        VeritabaniYenile()
        ' Ankara (region 3), 19 °C and the 65 % of a dwelling inside, as the project form stores it.
        Dim frm As New frmProje
        frm.Show()
        frm.tbProjeAdi.Text = "Yoğuşma Konutu" : frm.cmbIl.SelectedItem = "Ankara"
        frm.tbBrutHacim.Text = "1000" : frm.tbIcSicaklik.Text = "19"
        frm.btnOK.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In New ArrayList(Application.OpenForms)
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' An outer wall stored as the module's import does, with the editor's condensation defaults: plaster
    ''' 2 cm, brick 19 cm, EPS eps cm and, with folyo, a polyethylene foil of Sd 20 m outside.
    ''' </summary>
    Private Shared Function Duvar(ByVal no As String, ByVal folyo As Boolean, Optional ByVal eps As String = "5") As String
        Dim id As String = TALNORIXUtils.getSequence("TMP_YAPI_ELEMANLARI")
        Dim ds As New dsYapiElemanlari
        Dim r As DataRow = ds.Tables(0).NewRow()
        For Each c As DataColumn In ds.Tables(0).Columns
            r(c) = If(c.DataType Is GetType(String), CObj("0"), If(c.DataType Is GetType(Boolean), CObj(False), CObj(0)))
        Next
        Dim degerler() As String = {"ELEMAN_NO", no, "TIPI", "DH", "TIPI_ADI", "Dış Duvar", "ALAN", "100", "U_DEGERI", "0,531", "ALPHA_I", "0,13", "ALPHA_D", "0,04", _
                                    "YOGUS_IC_SICAKLIK", "20", "YOGUS_DIS_SICAKLIK", "-10", "YOGUS_IC_NEM", "50", "YOGUS_DIS_NEM", "80", "YOGUS_SURE", "1440", _
                                    "BUHAR_IC_SICAKLIK", "12", "BUHAR_DIS_SICAKLIK", "12", "BUHAR_IC_NEM", "70", "BUHAR_DIS_NEM", "70", "BUHAR_SURE", "2160"}
        For i As Integer = 0 To degerler.Length - 1 Step 2
            r(degerler(i)) = degerler(i + 1)
        Next
        r("YAPI_ELEMANI_ID") = CInt(id)
        ds.Tables(0).Rows.Add(r)
        TALNORIXUtils.insertYapiElemanlari(ds.Tables(0).Rows(0), "TMP_YAPI_ELEMANLARI")
        Dim katmanlar As New List(Of String()) From {New String() {"2", "Kireç-çimento harcı", "2", "1,00", "20"},
            New String() {"21", "Düşey delikli tuğla", "19", "0,45", "5"}, New String() {"31", "EPS", eps, "0,040", "20"}}
        If folyo Then katmanlar.Add(New String() {"0", "Polietilen folyo", "0,02", "0,33", "100000"})
        For i As Integer = 0 To katmanlar.Count - 1
            Dim b As New dsYapiBilesenleri
            Dim k As DataRow = b.Tables(0).NewRow()
            k("YAPI_BILESENI_ID") = CInt(TALNORIXUtils.getSequence("TMP_YAPI_BILESENLERI")) : k("YAPI_ELEMANI_ID") = CInt(id)
            k("YAPI_BILESENI_SIRA") = i + 1 : k("BILESEN_LIST_ID") = CInt(katmanlar(i)(0)) : k("BILESEN_ADI") = katmanlar(i)(1)
            k("KALINLIK") = katmanlar(i)(2) : k("LAMBDA") = katmanlar(i)(3) : k("MU") = katmanlar(i)(4)
            k("YOGUNLUK") = "" : k("DOSYA_YOLU") = "/pix/KTB.jpg" : k("YOGUSMA") = "c"
            b.Tables(0).Rows.Add(k)
            TALNORIXUtils.insertYapiBilesenleri(b.Tables(0).Rows(0), "TMP_YAPI_BILESENLERI")
        Next
        Return id
    End Function

    Private Shared Function Aylar(ByVal id As String) As DataRow()()
        Return Enumerable.Range(1, 12).Select(Function(ay) TALNORIXUtils.TabloGetirInt("YOGUSMA_HESAP_TABLOSU", "YAPI_ELEMANI_ID", id & " AND AY=" & ay, "KAYIT_ID").Rows.Cast(Of DataRow).ToArray).ToArray
    End Function

    ''' <summary>
    ''' The months (1 = September) in which a plane is flagged.
    ''' </summary>
    Private Shared Function YogusanAylar(ByVal id As String) As Integer()
        Dim tablo = Aylar(id)
        Return Enumerable.Range(1, 12).Where(Function(ay) tablo(ay - 1).Any(Function(r) CInt(r("YOGUSMA_SARTI")) > 0)).ToArray
    End Function

    ''' <summary>
    ''' The text of a saved document: runs joined, each paragraph and cell ending in "|".
    ''' </summary>
    Private Shared Function Metin(ByVal yol As String) As String
        Dim s As String = Text.RegularExpressions.Regex.Replace(File.ReadAllText(yol), "</?span[^>]*>", "")
        Return Text.RegularExpressions.Regex.Replace(s, "(\s*<[^>]*>\s*)+", "|")
    End Function

    <Fact>
    Public Sub Buhar_gecirmez_dis_katman_kisin_yogusturur_acik_duvar_yogusturmaz()
        Dim folyolu As String = Duvar("1", True), acik As String = Duvar("2", False)
        Dim elemanlar As DataTable = New Hesaplamalar().TopluHesap("")
        Assert.Equal({folyolu, acik}, elemanlar.Rows.Cast(Of DataRow).Select(Function(r) r("YAPI_ELEMANI_ID").ToString))
        ' December to February condense behind the foil; June to August do not.
        Assert.Subset(New HashSet(Of Integer)(YogusanAylar(folyolu)), New HashSet(Of Integer)({4, 5, 6}))
        Assert.DoesNotContain(11, YogusanAylar(folyolu))
        Assert.Equal("EPS / Polietilen folyo", TALNORIXUtils.Tekdeger("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", folyolu, "YOGUSAN_MALZEME"))
        Assert.NotEqual("0", TALNORIXUtils.Tekdeger("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", folyolu, "YOGUSMA_KOLON1"))
        Assert.Empty(YogusanAylar(acik))
        Assert.Equal("0", TALNORIXUtils.Tekdeger("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", acik, "YOGUSMA_KOLON1"))
    End Sub

    <Fact>
    Public Sub Kismi_basinc_doymayi_gecmez_Sd_katmanlarin_toplami()
        Dim id As String = Duvar("1", True)
        Call New Hesaplamalar().TopluHesap(id)
        For Each ay As DataRow() In Aylar(id)
            ' Inside air, inside surface, behind each of the four layers, outside air.
            Assert.Equal(7, ay.Length)
            Assert.All(ay, Sub(r) Assert.True(CDbl(r("KISMI_BASINC")) <= CDbl(r("DOYMUS_BASINC"))))
            ' 0,02·20 + 0,19·5 + 0,05·20 + 0,0002·100000
            Assert.Equal(22.35, ay.Sum(Function(r) CDbl(r("YUZEY_DIFIZYON"))), 6)
        Next
        ' 1 / (0,25 + 0,02/1 + 0,19/0,45 + 0,05/0,04 + 0,0002/0,33 + 0,04)
        Assert.Equal("0.504", TALNORIXUtils.Tekdeger("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", id, "YOGUS_U_DEGERI"))
    End Sub

    <Fact>
    Public Sub Uc_derece_siniri_profilin_ic_yuzey_sicakligiyla()
        ' 20 °C inside, −10 °C outside, Rsi 0,25: with EPS 7 cm the inner surface is 3,02 K colder than the room,
        ' with 8 cm 2,75 K.
        Dim yedi As String = Duvar("1", False, "7"), sekiz As String = Duvar("2", False, "8")
        Call New Hesaplamalar().TopluHesap("")
        Assert.Equal("False", TALNORIXUtils.Tekdeger("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", yedi, "UC_DERECE"))
        Assert.Equal("True", TALNORIXUtils.Tekdeger("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", sekiz, "UC_DERECE"))
    End Sub

    <Fact>
    Public Sub Sifir_derecede_doyma_basinci_sifir_degil()
        Assert.Equal(612, TALNORIXUtils.calcDoymusBuharBasinci(0))
    End Sub

    <Fact>
    Public Sub Rapor_parcalari_elemanin_degerleriyle_yazilir()
        Dim id As String = Duvar("1", True)
        Dim dogal As New frmDogalHavalandirma
        dogal.Show()
        dogal.btnOK.PerformClick()
        Call New Hesaplamalar().TopluHesap(id)
        ' What rptTotal sets before each element's parts.
        AppMgr.uDegeri = TALNORIXUtils.Tekdeger("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", id, "YOGUS_U_DEGERI")
        AppMgr.yapiElemaniAdi = "Dış Duvar DH - 1"
        Dim wb As New WordBasimi
        Dim fiziksel As String = Metin(wb.fizikselCizelgeWord(id))
        ' Sd of the foil, the sum of Sd and U.
        For Each deger As String In {"Dış Duvar DH - 1", "Polietilen folyo", "20,000", "22,350", "0,504"}
            Assert.Contains(deger, fiziksel)
        Next
        ' Inside 20 °C at 50 %: pi = 1170 Pa; the plane behind the EPS.
        Dim basinc As String = Metin(wb.BasincCizelgeWord(id))
        Assert.Contains("pi = 1170 Pa", basinc)
        ' Its row: θ, Ps, Sd, p = Ps.
        Assert.Matches("\|EPS / Polietilen folyo\|[-0-9,]+\|(?<ps>[0-9]+)\|2,350\|\k<ps>\|Yoğuşma\|", basinc)
        Dim miktar As String = Metin(wb.YogusmaMiktariCizelgeWord(id))
        Assert.Contains("Buharlaşan su miktarı yoğuşan su miktarından azdır", miktar)
        Assert.Contains("264", Metin(wb.HavalandirmaCizelgeWord()))
        Assert.Contains("Ankara", Metin(TALNORIXUtils.rptGenelBilgiler()))
        ' 100 m² · 0,531 + 264 W/K.
        Assert.Contains("317,10", Metin(TALNORIXUtils.rptOzgulIsiKaybiHesabi()))
        Dim kesitli As String = File.ReadAllText(TALNORIXUtils.rptKesitliIsiKaybiHesabi())
        Assert.Contains("Dış Duvar DH - 1", kesitli)
        Assert.Contains("<img", kesitli)
    End Sub

    ''' <summary>
    ''' Runs baslat, which starts a report dialog's run, and waits until its worker has closed the dialog;
    ''' returns the message boxes shown.
    ''' </summary>
    Private Shared Function Bekle(ByVal frm As Form, ByVal baslat As Action) As List(Of String)
        Return KutulariYanitla(DialogResult.OK, Sub()
                                                    baslat()
                                                    Dim sinir As Date = Now.AddMinutes(3)
                                                    Do Until frm.IsDisposed Or Now > sinir
                                                        Application.DoEvents()
                                                        Threading.Thread.Sleep(20)
                                                    Loop
                                                End Sub)
    End Function

    ''' <summary>
    ''' Clicks the report button of a report dialog and waits until its worker has closed it. Nothing here
    ''' opens the saved file, which the program says once it is written.
    ''' </summary>
    Private Shared Function Raporla(ByVal frm As Form, ByVal dugme As Button) As String
        Dim kutular = Bekle(frm, AddressOf dugme.PerformClick)
        Assert.All(kutular, Sub(k) Assert.StartsWith("Sisteminizde Word", k))
        Return AppDomain.CurrentDomain.BaseDirectory & "temp/Raporlar."
    End Function

    <Fact>
    Public Sub Rapor_listesinin_on_bir_maddesi_pdf_ve_word()
        Duvar("1", True)
        For Each pdf As Boolean In {True, False}
            Dim frm As New frmRaporListesi
            frm.Show()
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.ChkHepsi, New Object() {EventArgs.Empty})
            frm.chkPdf.Checked = pdf
            Dim rapor As String = Raporla(frm, frm.btnOK) & If(pdf, "pdf", "doc")
            Assert.True(File.GetLastWriteTime(rapor) > Now.AddMinutes(-3))
        Next
        Dim word As String = Metin(AppDomain.CurrentDomain.BaseDirectory & "temp/Raporlar.doc")
        For Each baslik As String In {"BİNA HAKKINDA GENEL BİLGİLER", "ISI İHTİYACI KİMLİK BELGESİ", "BİNANIN ÖZGÜL ISI KAYBI HESABI", "YILLIK ISITMA ENERJİSİ İHTİYACI",
                                      "PENCERE VE KAPI BİLGİLERİ", "KESİTLİ YAPI ELEMANLARI LİSTESİ", "HAVALANDIRMA BİLGİLERİ", "TERMO FİZİKSEL ÖZELLİKLERİ",
                                      "BASINÇ VE SICAKLIK DAĞILIM ÇİZELGESİ", "YOĞUŞMA VE BUHARLAŞMA MİKTARI ÇİZELGESİ", "YOĞUŞMA GRAFİKLERİ"}
            Assert.Contains(baslik, word)
        Next
    End Sub

    <Fact>
    Public Sub Rapor_listesi_denetimlerini_arayuz_is_parcaciginda_degistirir()
        Dim frm As New frmRaporListesi
        frm.Show()
        frm.ckbPencereKapi.Checked = True
        Dim isParcaciklari As New List(Of Threading.Thread)
        AddHandler frm.ProgressBar1.VisibleChanged, Sub() isParcaciklari.Add(Threading.Thread.CurrentThread)
        AddHandler frm.FormClosed, Sub() isParcaciklari.Add(Threading.Thread.CurrentThread)
        Raporla(frm, frm.btnOK)
        Assert.Equal({Threading.Thread.CurrentThread, Threading.Thread.CurrentThread}, isParcaciklari)
    End Sub

    <Fact>
    Public Sub Rapor_listesi_okunamayan_kapida_raporu_durdurur_ve_kapanir()
        ' A door stored without its U value: the door query's rows cannot be read, so Q cannot be had.
        TALNORIXUtils.Kaydet("TMP_KAPI", New ArrayList({"KAPI_ID", "PROJE_ID", "SIRA_NO", "TOPLAM_ALAN"}), New ArrayList({"7", "1", "2", "10"}))
        Dim frm As New frmRaporListesi
        frm.Show()
        frm.ckbYillikIsıtmaIhtiyaci.Checked = True
        Dim kutular = Bekle(frm, AddressOf frm.btnOK.PerformClick)
        ' The error, then the run's end with it: no report with the doors left out.
        Assert.Equal(2, kutular.Count)
        Assert.Equal("İşleme Devam Edilemiyor " & kutular(1), kutular(0))
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub Yogusma_ozellikleri_calisirken_ikinci_rapor_baslamaz()
        AppMgr.yapielemaniId = Duvar("1", False)
        Dim frm As New frmYogusmaOzellikleri
        frm.Show()
        frm.Chkfiziksel.Checked = True
        Dim kutular = Bekle(frm, Sub()
                                     frm.btnTamam.PerformClick()
                                     ' A second click while the report runs starts no second run.
                                     Assert.False(frm.btnTamam.Enabled)
                                     frm.btnTamam.PerformClick()
                                 End Sub)
        Assert.StartsWith("Sisteminizde Word", Assert.Single(kutular))
    End Sub

    <Fact>
    Public Sub Yogusma_ozellikleri_bes_maddesi_bir_eleman_icin()
        Duvar("1", False)
        AppMgr.yapielemaniId = Duvar("2", True)
        Dim frm As New frmYogusmaOzellikleri
        frm.Show()
        For Each kutu As CheckBox In {frm.Chkfiziksel, frm.ChckBasinc, frm.ChckYogusma, frm.ChckEylul, frm.ChckOcak}
            kutu.Checked = True
        Next
        Dim rapor As String = File.ReadAllText(Raporla(frm, frm.btnTamam) & "doc")
        Assert.Contains("Dış Duvar DH - 2", rapor)
        Assert.DoesNotContain("Dış Duvar DH - 1", rapor)
        ' The three tables and the charts of all twelve months.
        Assert.Equal(3, Text.RegularExpressions.Regex.Matches(rapor, "Polietilen folyo").Count)
        Assert.Equal(12, Text.RegularExpressions.Regex.Matches(rapor, "<img").Count)
    End Sub

End Class
