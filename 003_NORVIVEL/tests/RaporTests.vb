''' <summary>
''' The reports whose producers exist, written from a project entered through the program's
''' forms, read back from the files they write (XHTML for the Word formats, PDFsharp for the PDF).
''' </summary>
Public Class RaporTests

    Private Const WordYok As String = "Sisteminizde Word uygulamasının yüklü olması gerekmektedir!"

    Public Sub New()
        VeritabaniYenile()
    End Sub

    ''' <summary>
    ''' Ankara, 1000 m³, high ceilings; a wall of 400 m² (U 0,5), a window of 100 m² (U 2,4; 60 m² south,
    ''' 40 m² east under trees) and a metal door of 10 m².
    ''' </summary>
    Private Shared Sub ProjeKur()
        Dim proje As New frmProje
        proje.Show()
        proje.tbProjeAdi.Text = "Konut A" : proje.cmbIl.SelectedItem = "Ankara"
        proje.tbBrutHacim.Text = "1000" : proje.tbIcSicaklik.Text = "22" : proje.cmbTavan.SelectedIndex = 1
        proje.btnOK.PerformClick()
        Dim pencere As New frmPencere
        pencere.Show()
        pencere.tbUDegeri.Text = "2,4" : pencere.cmbGecirme.SelectedIndex = 1
        pencere.tbYonAlan(0).Text = "60" : pencere.tbYonAlan(2).Text = "40" : pencere.cmbGolge(2).SelectedIndex = 1
        pencere.btnOK.PerformClick()
        Dim kapi As New frmKapi
        kapi.Show()
        kapi.cmbKapiTipi.SelectedIndex = 1 : kapi.tbToplamAlan.Text = "10"
        kapi.btnOK.PerformClick()
        Dim ds As New dsYapiElemanlari
        Dim r As DataRow = ds.Tables(0).NewRow()
        For Each c As DataColumn In ds.Tables(0).Columns
            r(c) = If(c.DataType Is GetType(String), CObj("0"), If(c.DataType Is GetType(Boolean), CObj(False), CObj(0)))
        Next
        r("YAPI_ELEMANI_ID") = 500 : r("PROJE_ID") = 1 : r("ELEMAN_NO") = "1" : r("TIPI") = "DH" : r("TIPI_ADI") = "Dış Duvar"
        r("ALAN") = "400" : r("U_DEGERI") = "0,5"
        ds.Tables(0).Rows.Add(r)
        TALNORIXUtils.insertYapiElemanlari(ds.Tables(0).Rows(0), "TMP_YAPI_ELEMANLARI")
    End Sub

    ''' <summary>A written Word-format file (XHTML), by its path or its parts under the application folder.</summary>
    Private Shared Function Oku(ByVal ParamArray yol() As String) As XElement
        Using s = File.OpenRead(Path.Combine({AppDomain.CurrentDomain.BaseDirectory}.Concat(yol).ToArray()))
            Return XElement.Load(s, LoadOptions.PreserveWhitespace)
        End Using
    End Function

    Private Shared Function Ogeler(ByVal belge As XElement, ByVal ad As String) As IEnumerable(Of XElement)
        Return belge.Descendants().Where(Function(e) e.Name.LocalName = ad)
    End Function

    Private Shared Function Paragraflar(ByVal belge As XElement) As List(Of String)
        Return Ogeler(belge, "p").Select(Function(p) p.Value.Trim()).ToList()
    End Function

    ''' <summary>The texts of the cells of the table row whose first cell is ilk.</summary>
    Private Shared Function Satir(ByVal belge As XElement, ByVal ilk As String) As String()
        Return Ogeler(belge, "tr").Select(Function(tr) tr.Elements().Select(Function(td) td.Value.Trim()).ToArray()).First(Function(h) h(0) = ilk)
    End Function

    Private Shared Function Hucre(ByVal belge As XElement, ByVal metin As String) As XElement
        Return Ogeler(belge, "td").First(Function(td) td.Value.Trim() = metin)
    End Function

    <Fact>
    Public Sub Kimlik_belgesi_Q_degerlerini_alani_ve_sinifi_yazar()
        ProjeKur()
        ' Mechanical ventilation with heat recovery in a sheltered single-facade building: Hv 1,98 W/K.
        Dim mekanik As New frmMekanikHavalandirma
        mekanik.Show()
        mekanik.tbGiris.Text = "10" : mekanik.tbCikis.Text = "10" : mekanik.tbN50.Text = "0,5"
        mekanik.cmbKonum.SelectedIndex = 2 : mekanik.cmbAcikYuzey.SelectedIndex = 1
        mekanik.chkGeriKazanim.Checked = True : mekanik.tbVerim.Text = "90"
        mekanik.btnOK.PerformClick()
        Dim q() As Double = TALNORIXUtils.calcQDegeri("0")
        Dim belge As XElement = Oku(TALNORIXUtils.rptIsiIhtiyaciKimlikBelgesi())
        Assert.Contains("Proje: Konut A", Paragraflar(belge))
        Assert.Equal("510", Satir(belge, "Isı kaybeden yüzey alanı, A (m²)")(1))
        ' High ceilings: the kWh/m³ column holds the values, the other one dashes.
        Assert.Equal({"Hesaplanan, Qyıl", TALNORIXUtils.noktaToVirgul(q(0)), "----"}, Satir(belge, "Hesaplanan, Qyıl"))
        Assert.Equal({"Sınır değer, Q'", TALNORIXUtils.noktaToVirgul(q(1)), "----"}, Satir(belge, "Sınır değer, Q'"))
        ' Q / Q' = 23,95 / 24,14 = 0,99.
        Assert.Equal({"0,90 ≤ Q / Q' < 1,00", "X"}, Satir(belge, "0,90 ≤ Q / Q' < 1,00"))
        Assert.Equal("", Satir(belge, "Q / Q' < 0,80")(1))
    End Sub

    <Fact>
    Public Sub Q_degeri_formunun_raporu_aylik_tabloyu_ve_sonucu_yazar()
        ProjeKur()
        Dim frm As New frmQDegeri
        frm.Show()
        ' Only the Word viewer is missing here; the file written is the result.
        Assert.Equal({WordYok}, KutulariYanitla(DialogResult.OK, Sub() frm.btnRapor.PerformClick()))
        Dim belge As XElement = Oku("temp", "YillikIsitmaEnerjisiIhtiyaci.doc")
        Assert.Contains("Proje: Konut A", Paragraflar(belge))
        Assert.Contains("Q = " & frm.lblQDegeri.Text & " kWh / m³", Paragraflar(belge))
        Assert.Contains("Q' = " & frm.lblQPrime.Text & " kWh / m³", Paragraflar(belge))
        ' January: H = 400·0,5 + 100·2,4 + 10·5,5 + 0,264·1000 = 759 W/K, Ti − Td = 22 − (−0,3), and their product.
        Assert.Equal({"Ocak", "759", "22,3", "16.926"}, Satir(belge, "Ocak").Take(4))
        ' A new project takes the program's default: its glazing is small, no special case 2.
        Assert.DoesNotContain("TS 825 Özel durum 2'ye uygundur.", Paragraflar(belge))
        ' The header's merged cells span their rows and columns.
        Assert.Equal("4", CStr(Hucre(belge, "Aylar").Attribute("rowspan")))
        Assert.Equal("3", CStr(Hucre(belge, "Isı Kaybı").Attribute("colspan")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Q_degeri_okunamayan_kapida_deger_gostermez()
        ProjeKur()
        ' A door stored without its U value: the door query's rows cannot be read.
        TALNORIXUtils.Kaydet("TMP_KAPI", New ArrayList({"KAPI_ID", "PROJE_ID", "SIRA_NO", "TOPLAM_ALAN"}), New ArrayList({"7", "1", "2", "10"}))
        Dim ana As New Form
        ana.Show()
        Dim frm As New frmQDegeri
        Dim kutular As List(Of String) = KutulariYanitla(DialogResult.OK, Sub() frm.Show())
        Assert.StartsWith("İşleme Devam Edilemiyor", Assert.Single(kutular))
        ' No Q, Q' or verdict without the doors: the window is gone, the program goes on.
        Assert.True(frm.IsDisposed)
        Assert.False(ana.IsDisposed)
        ana.Dispose()
    End Sub

    <Fact>
    Public Sub Pencere_kapi_listesi_alanlari_yazar()
        ProjeKur()
        Dim yol As String = TALNORIXUtils.rptPencereKapiList()
        Assert.Equal(TALNORIXUtils.App_Path() & "PencereVeKapiBilgileri.doc", yol)
        Dim belge As XElement = Oku(yol)
        Assert.Contains("Proje: Konut A", Paragraflar(belge))
        Assert.Equal("4", CStr(Hucre(belge, "PENCERE - 1").Attribute("colspan")))
        Assert.Equal({"100 m2", "2,4 W/m2k", "Çok Katlı Cam (0,75)"}, Satir(belge, "100 m2"))
        Assert.Equal({"Güney", "60 m2", "Ayrık Binalı Bölgeler (0,8)"}, Satir(belge, "Güney"))
        Assert.Equal({"Doğu", "40 m2", "Ağaç Gölgelenmesi (0,6)"}, Satir(belge, "Doğu"))
        Assert.Contains("Toplam pencere alanı: 100 m²", Paragraflar(belge))
        Assert.Equal({"10 m2", "Metal - Isı Yalıtımsız, Dış(5,5) W/m2K"}, Satir(belge, "10 m2"))
        Assert.Contains("Toplam kapı alanı: 10 m²", Paragraflar(belge))
    End Sub

    ' frmRaporListesi's worker hands its boxes on to rptTotal: here the yearly energy (r3), the certificate (r4)
    ' and the windows and doors (r5).
    Private Shared Function RaporListesi(ByVal pdf As Boolean) As List(Of String)
        Return KutulariYanitla(DialogResult.OK, Sub() TALNORIXUtils.rptTotal(False, False, True, True, True, False, False, False, False, False, False, pdf))
    End Function

    <Fact>
    Public Sub Rapor_listesi_Word_belgesi_parcalari_sirayla_birlestirir()
        ProjeKur()
        Dim q() As Double = TALNORIXUtils.calcQDegeri("0")
        Assert.Equal({WordYok}, RaporListesi(False))
        Dim bolumler As List(Of XElement) = Ogeler(Oku("temp", "Raporlar.doc"), "div").ToList()
        ' The template's own section is dropped; the parts follow in the code's order.
        Assert.Equal(3, bolumler.Count)
        Assert.Contains("ISI İHTİYACI KİMLİK BELGESİ", Paragraflar(bolumler(0)))
        Assert.Equal(TALNORIXUtils.noktaToVirgul(q(0)), Satir(bolumler(0), "Hesaplanan, Qyıl")(1))
        Assert.Contains("YILLIK ISITMA ENERJİSİ İHTİYACI", Paragraflar(bolumler(1)))
        Assert.Contains("Q' = " & TALNORIXUtils.noktaToVirgul(q(1)) & " kWh / m³", Paragraflar(bolumler(1)))
        Assert.Contains("PENCERE VE KAPI BİLGİLERİ", Paragraflar(bolumler(2)))
        Assert.Equal("Güney", Satir(bolumler(2), "Güney")(0))
    End Sub

    ''' <summary>The text a PDF's pages show, page by page, read back with PDFsharp.</summary>
    Private Shared Function PdfSayfalari(ByVal yol As String) As List(Of List(Of String))
        Dim sayfalar As New List(Of List(Of String))
        Using pdf = PdfSharp.Pdf.IO.PdfReader.Open(yol, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
            For Each sayfa As PdfSharp.Pdf.PdfPage In pdf.Pages
                ' Words in the WinAnsi-encoded fonts stand in the content as plain strings.
                sayfalar.Add(PdfSharp.Pdf.Content.ContentReader.ReadContent(sayfa).OfType(Of PdfSharp.Pdf.Content.Objects.COperator)() _
                    .Where(Function(o) o.OpCode.Name = "Tj").Select(Function(o) CType(o.Operands(0), PdfSharp.Pdf.Content.Objects.CString).Value).ToList())
            Next
        End Using
        Return sayfalar
    End Function

    <Fact>
    Public Sub Rapor_listesi_PDF_sayfalari_degerleri_tasir()
        ProjeKur()
        Dim q() As Double = TALNORIXUtils.calcQDegeri("0")
        Assert.Equal({WordYok}, RaporListesi(True))
        Dim sayfalar = PdfSayfalari(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "temp", "Raporlar.pdf"))
        Assert.Equal(3, sayfalar.Count)
        Assert.Contains("Konut", sayfalar(0))
        Assert.Contains(TALNORIXUtils.noktaToVirgul(q(0)), sayfalar(0))
        Assert.Contains(TALNORIXUtils.noktaToVirgul(q(1)), sayfalar(0))
        Assert.Contains("16.926", sayfalar(1))
        Assert.Contains("PENCERE", sayfalar(2))
        Assert.Contains("60", sayfalar(2))
    End Sub

    <Fact>
    Public Sub Yogusma_grafikleri_tablonun_basinclarini_cizer_ve_belgeye_koyar()
        ProjeKur()
        ' The wall's five surfaces for every month: saturation and partial pressure, diffusion thickness.
        For ay As Integer = 1 To 12
            For Each satir As String In {"2338.8,1520,0", "2200.5,1450,0.15", "900.25,700,3", "650.75,600,0.5", "610.5,580,0"}
                TALNORIXUtils.Kaydet("YOGUSMA_HESAP_TABLOSU", New ArrayList({"YAPI_ELEMANI_ID", "AY", "DOYMUS_BASINC", "KISMI_BASINC", "YUZEY_DIFIZYON", "YOGUSMA_SARTI"}),
                                     New ArrayList(("500," & ay & "," & satir & ",0").Split(","c)))
            Next
        Next
        Dim frm As New frmYogusmaGrafikYeni
        frm.Show()
        ' The blue curve: the saturation pressures but the last, in Pa as stored.
        Assert.Equal({2338.8, 2200.5, 900.25, 650.75}, frm.Chart1.Series("1").Points.Select(Function(p) p.Y))
        Dim belge As XElement = Oku("temp", "YogusmaGrafikleri.docx")
        Assert.Contains("Yapı elemanı: Dış Duvar DH - 1", Paragraflar(belge))
        ' No condensation: December and January on one page. Their month fields are merged a month apart,
        ' each Execute leaving the other field and the picture fields in place.
        Assert.Equal({"Aralık", "Ocak"}, Ogeler(belge, "tr").First().Elements().Select(Function(td) td.Value.Trim()))
        Assert.Equal(2, Ogeler(belge, "img").Count())
        frm.Dispose()
    End Sub

End Class
