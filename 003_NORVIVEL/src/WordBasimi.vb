''' <summary>
''' Writes the ventilation and condensation tables as documents under temp\ and returns their paths.
''' </summary>
Public Class WordBasimi

    ''' <summary>
    ''' One calculation object serves every element table, so layers, element rows and condensation
    ''' amounts all come from this same instance.
    ''' </summary>
    Dim Hesap As New Hesaplamalar

    ''' <summary>
    ''' Reads the stored ventilation, fills the "tur" field, writes a two-column table of the filled
    ''' fields only, and returns the saved path.
    ''' </summary>
    Public Function HavalandirmaCizelgeWord() As String
        Dim doc As Aspose.Words.Document = Sablon("HavalandirmaBilgileri.doc")
        Dim hv As DataTable = TALNORIXUtils.TabloGetirInt("TMP_HAVALANDIRMA", "", "", "")
        Dim satirlar As New List(Of String())
        Dim tur As String = "Girilmemiştir"
        ' With no stored row, "tur" keeps its default and the list stays empty, not even a heading
        ' row.
        If hv.Rows.Count > 0 Then
            satirlar.Add(New String() {"", "Değer"})
            ' The last row counts, as in calcQDegeri.
            Dim r As DataRow = hv.Rows(hv.Rows.Count - 1)
            ' Any value other than "M" after trimming, including an empty one, is reported as
            ' natural ventilation.
            tur = If(r("TIPI").ToString.Trim = "M", "Mekanik", "Doğal")
            ' Column names sit at even positions and their labels right after them, which is why
            ' the loop below steps by two.
            Dim alanlar() As String = {"HACIM", "Havalandırılan hacim, V (m³)", "HAVA_GIRIS", "Giren hava debisi (m³/h)", _
                "HAVA_CIKIS", "Çıkan hava debisi (m³/h)", "HAVA_50_DEG", "50 Pa basınç farkında hava değişimi, n50 (1/h)", _
                "BINA_KONUMU", "Binanın konumu", "ACIK_YUZEY", "Rüzgâra açık cepheler", "ISI_KAZANIM_VERIMI", "Isı geri kazanım verimi (%)", _
                "ZAMAN_ORANI", "Fanın çalışma zaman oranı", "FANSIZ_DEBI", "Fan çalışmazken hava debisi (m³/h)", _
                "HAVA_DEGISIM_SAYISI", "Hava değişim sayısı, n (1/h)", "ISI_KAYBI", "Havalandırma ısı kaybı, Hv (W/K)"}
            For i As Integer = 0 To alanlar.Length - 1 Step 2
                Dim deger As String = r(alanlar(i)).ToString.Trim
                ' Empty columns are skipped, so a row holding only volume, change rate and loss
                ' gives three value rows under the heading.
                If deger <> "" Then satirlar.Add(New String() {alanlar(i + 1), deger})
            Next
        End If
        Alanlar(doc, "tur", tur)
        TabloYaz(doc, "tablo", New Double() {300, 130}, satirlar)
        Return Kaydet(doc, "HavalandirmaBilgileri.doc")
    End Function

    ''' <summary>
    ''' The layers with d, λ, R = d / λ, μ and Sd = μ·d between the condensation surface resistances.
    ''' </summary>
    Public Function fizikselCizelgeWord(ByVal yapiElemaniId As String) As String
        Dim doc As Aspose.Words.Document = Sablon("TermoFizikselCizelge.doc")
        ' CInt needs a numeric id; anything else raises an exception before any table is built.
        Dim k As Hesaplamalar.Kesit = Hesap.Katmanlar(CInt(yapiElemaniId))
        ' The condensation surface resistances are read here, not the ones of the U-value
        ' calculation, so the total below uses them.
        Dim rsi As Double = Hesaplamalar.Sayi(alphai_yogusma), rse As Double = Hesaplamalar.Sayi(alphad_yogusma)
        Dim satirlar As New List(Of String())
        satirlar.Add(New String() {"No", "Yapı bileşeni", "d (m)", "λ (W/mK)", "R = d/λ (m²K/W)", "μ", "Sd = μ·d (m)"})
        ' The surface rows fill only the R column; all rows keep seven cells so nothing is merged
        ' and only the heading is bold.
        satirlar.Add(New String() {"", "İç yüzey, Rsi", "", "", Yaz(rsi, 3), "", ""})
        For i As Integer = 0 To k.d.Count - 1
            ' μ is recovered as Sd / d: d = 0,2 and Sd = 2 give μ = 10, shown with no decimals; a
            ' zero-thickness layer shows 0 rather than dividing by zero, and a blank λ shows "-".
            satirlar.Add(New String() {Kod(k.ListeId(i)), k.Ad(i), Yaz(k.d(i), 3), If(k.Lambda(i) = "", "-", k.Lambda(i)), Yaz(k.R(i), 3), _
                                       Yaz(If(k.d(i) = 0, 0, k.Sd(i) / k.d(i)), 0), Yaz(k.Sd(i), 3)})
        Next
        satirlar.Add(New String() {"", "Dış yüzey, Rse", "", "", Yaz(rse, 3), "", ""})
        ' The R total adds both surface resistances to the layers, e.g. 0,13 + 2,50 + 0,04 = 2,67,
        ' while the d and Sd totals cover the layers only.
        satirlar.Add(New String() {"", "Toplam", Yaz(k.d.Sum, 3), "", Yaz(rsi + k.R.Sum + rse, 3), "", Yaz(k.Sd.Sum, 3)})
        Alanlar(doc, "U", Yaz(uDegeri, 3))
        TabloYaz(doc, "tablo", New Double() {35, 160, 45, 50, 70, 40, 60}, satirlar)
        Return Kaydet(doc, "TermoFizikselCizelge.doc")
    End Function

    ''' <summary>
    ''' Temperature, saturation and vapour pressure at each boundary in the element's condensation period.
    ''' </summary>
    Public Function BasincCizelgeWord(ByVal yapiElemaniId As String) As String
        Dim doc As Aspose.Words.Document = Sablon("BasincSicaklikCizelge.doc")
        Dim el As DataRow = Hesap.Elemanlar(yapiElemaniId).Rows(0)
        Dim k As Hesaplamalar.Kesit = Hesap.Katmanlar(CInt(yapiElemaniId))
        Dim p As Hesaplamalar.Profil = Hesap.Miktarlar(el, k).Yogusma
        Dim n As Integer = k.d.Count
        Dim satirlar As New List(Of String())
        satirlar.Add(New String() {"Düzlem", "θ (°C)", "Ps (Pa)", "Sd (m)", "p (Pa)", ""})
        ' n layers give n + 3 rows: the room, the inside surface, the n − 1 joints between layers,
        ' the outside surface and the outside air, so each profile array needs n + 3 entries. With
        ' n = 3, rows 2 and 3 are the two joints and row 4 is the outside surface.
        For j As Integer = 0 To n + 2
            Dim ad As String
            Select Case j
                Case 0 : ad = "İç ortam"
                Case 1 : ad = "İç yüzey"
                Case n + 1 : ad = "Dış yüzey"
                Case n + 2 : ad = "Dış ortam"
                Case Else : ad = k.Ad(j - 2) & " / " & k.Ad(j - 1)
            End Select
            ' X holds the Sd summed from the inside up to each plane; a plane whose index is
            ' listed in Duzlem is marked as condensing.
            satirlar.Add(New String() {ad, Yaz(p.Sicaklik(j), 2), Yaz(p.Doymus(j), 0), Yaz(p.X(j), 3), Yaz(p.Kismi(j), 0), If(p.Duzlem.Contains(j), "Yoğuşma", "")})
        Next
        ' Temperatures get one decimal, while the humidities go in as stored, without Yaz.
        Alanlar(doc, "Ti", Yaz(Hesaplamalar.Sayi(el("YOGUS_IC_SICAKLIK")), 1), "fii", el("YOGUS_IC_NEM").ToString, _
                "Te", Yaz(Hesaplamalar.Sayi(el("YOGUS_DIS_SICAKLIK")), 1), "fie", el("YOGUS_DIS_NEM").ToString, _
                "pi", Yaz(p.Pi, 0), "pe", Yaz(p.Pe, 0), "q", Yaz(p.q, 2), "U", Yaz(uDegeri, 3))
        TabloYaz(doc, "tablo", New Double() {190, 50, 55, 55, 55, 55}, satirlar)
        Return Kaydet(doc, "BasincSicaklikCizelge.doc")
    End Function

    ''' <summary>
    ''' The water condensed in the condensation period and dried in the evaporation period, and the verdict.
    ''' </summary>
    Public Function YogusmaMiktariCizelgeWord(ByVal yapiElemaniId As String) As String
        Dim doc As Aspose.Words.Document = Sablon("YogusmaMiktariCizelge.doc")
        Dim el As DataRow = Hesap.Elemanlar(yapiElemaniId).Rows(0)
        Dim k As Hesaplamalar.Kesit = Hesap.Katmanlar(CInt(yapiElemaniId))
        Dim m As Hesaplamalar.Miktar = Hesap.Miktarlar(el, k)
        Dim y As Hesaplamalar.Profil = m.Yogusma, b As Hesaplamalar.Profil = m.Buharlasma
        ' Condensation counts as present only when the condensation profile lists a plane; j1 is
        ' then its first plane, and 0 is never read otherwise because every use is guarded by
        ' yogusur.
        Dim yogusur As Boolean = y.Duzlem.Count > 0
        Dim j1 As Integer = If(yogusur, y.Duzlem(0), 0)
        Dim satirlar As New List(Of String())
        satirlar.Add(New String() {"", "Yoğuşma dönemi", "Buharlaşma dönemi"})
        satirlar.Add(New String() {"Süre, t (h)", el("YOGUS_SURE").ToString, el("BUHAR_SURE").ToString})
        ' These climate values are joined as stored, without Yaz formatting.
        satirlar.Add(New String() {"İç ortam sıcaklığı, θi (°C) / bağıl nemi, φi (%)", el("YOGUS_IC_SICAKLIK") & " / " & el("YOGUS_IC_NEM"), el("BUHAR_IC_SICAKLIK") & " / " & el("BUHAR_IC_NEM")})
        satirlar.Add(New String() {"Dış ortam sıcaklığı, θe (°C) / bağıl nemi, φe (%)", el("YOGUS_DIS_SICAKLIK") & " / " & el("YOGUS_DIS_NEM"), el("BUHAR_DIS_SICAKLIK") & " / " & el("BUHAR_DIS_NEM")})
        satirlar.Add(New String() {"Kısmi buhar basıncı, pi / pe (Pa)", Yaz(y.Pi, 0) & " / " & Yaz(y.Pe, 0), Yaz(b.Pi, 0) & " / " & Yaz(b.Pe, 0)})
        satirlar.Add(New String() {"Yoğuşma düzlemi", If(yogusur, m.Malzeme, "Yok"), ""})
        ' The same plane index is read in both periods, so both columns give Ps at the first
        ' condensation plane.
        satirlar.Add(New String() {"Düzlemde doyma basıncı, Ps (Pa)", If(yogusur, Yaz(y.Doymus(j1), 0), "-"), If(yogusur, Yaz(b.Doymus(j1), 0), "-")})
        ' Inward Sd runs to the first plane and outward Sd from the last plane to the outside:
        ' with X ending at 5,0 and planes at 1,2 and 3,0 this gives 1,200 / 2,000.
        satirlar.Add(New String() {"İçe / dışa Sd (m)", If(yogusur, Yaz(y.X(j1), 3) & " / " & Yaz(y.X(y.X.Length - 1) - y.X(y.Duzlem(y.Duzlem.Count - 1)), 3), "-"), ""})
        satirlar.Add(New String() {"Yoğuşan / buharlaşan su, W (kg/m²)", Yaz(m.Yogusan, 3), If(yogusur, Yaz(m.Buharlasan, 3), "-")})
        satirlar.Add(New String() {"Yoğuşan su sınır değeri (kg/m²)", Yaz(m.Sinir, 1), ""})
        TabloYaz(doc, "tablo", New Double() {210, 130, 130}, satirlar)
        Alanlar(doc, "sonuc", m.Mesaj)
        ' UC_DERECE: the inside surface against the room in the condensation period.
        Alanlar(doc, "ucDerece", If(m.UcDerece, "İç yüzey sıcaklığı iç ortam sıcaklığından en çok 3 °C düşüktür.", _
                                 "İç yüzey sıcaklığı iç ortam sıcaklığından 3 °C'den fazla düşüktür; yüzeyde yoğuşma ve küf riski vardır."))
        Return Kaydet(doc, "YogusmaMiktariCizelge.doc")
    End Function

    ''' <summary>
    ''' A template of doc_templates\ with the office and project header filled.
    ''' </summary>
    Friend Shared Function Sablon(ByVal ad As String) As Aspose.Words.Document
        ' The file name is appended to the application path and the "\doc_templates\" folder.
        Dim doc As New Aspose.Words.Document(TALNORIXUtils.App_Path() & "\doc_templates\" & ad)
        ' The date is shortened to its date part only when it parses as one; otherwise the text
        ' goes in unchanged.
        Alanlar(doc, "kurulus", kurulusAd, "adres1", kurulusAdres1, "adres2", kurulusAdres2, "telefon", kurulusTel, _
                "faks", kurulusFaks, "eposta", kurulusEPosta, "proje_adi", projeAdi, "tarih", If(IsDate(tarih), CDate(tarih).ToShortDateString, tarih), _
                "bina_adi", binaAdi, "YapiElemani", yapiElemaniAdi)
        Return doc
    End Function

    ''' <summary>
    ''' Merges the fields given as name, value, name, value...
    ''' </summary>
    Friend Shared Sub Alanlar(ByVal doc As Aspose.Words.Document, ByVal ParamArray ciftler() As String)
        For i As Integer = 0 To ciftler.Length - 1 Step 2
            ' Each field is merged by its own one-record Execute call, so the pairs are handled in
            ' the order given.
            doc.MailMerge.Execute(New String() {ciftler(i)}, New String() {ciftler(i + 1)})
        Next
    End Sub

    ''' <summary>
    ''' A bordered Arial table at the merge field alan; widths in points. The first row is the heading, and
    ''' a row with fewer cells spans its last one to the end.
    ''' </summary>
    Friend Shared Sub TabloYaz(ByVal doc As Aspose.Words.Document, ByVal alan As String, ByVal genislik() As Double, ByVal satirlar As List(Of String()))
        Dim builder As New Aspose.Words.DocumentBuilder(doc)
        ' Without the named merge field, the document is left untouched.
        If Not builder.MoveToMergeField(alan) Then Return
        builder.Font.Name = "Arial"
        builder.Font.Size = 9
        ' Borders set on CellFormat carry over to every cell inserted afterwards, so they are set
        ' once for the whole table.
        For Each kenar As Aspose.Words.BorderType In New Aspose.Words.BorderType() {Aspose.Words.BorderType.Top, Aspose.Words.BorderType.Bottom, Aspose.Words.BorderType.Left, Aspose.Words.BorderType.Right}
            builder.CellFormat.Borders(kenar).LineStyle = Aspose.Words.LineStyle.Single
        Next
        For i As Integer = 0 To satirlar.Count - 1
            Dim satir() As String = satirlar(i)
            ' VB compares before Or, so a row is bold when it is the heading or is shorter than
            ' the widths list.
            builder.Font.Bold = i = 0 Or satir.Length < genislik.Length
            For c As Integer = 0 To genislik.Length - 1
                builder.InsertCell()
                ' CellFormat persists between cells, so the width and the merge state are set
                ' again for each one.
                builder.CellFormat.Width = genislik(c)
                If c >= satir.Length Then
                    builder.CellFormat.HorizontalMerge = Aspose.Words.Tables.CellMerge.Previous
                Else
                    ' With three widths and the row {"a", "b"}, cell 0 is None, cell 1 starts the
                    ' merge, and cell 2 joins it; a one-cell row starts the merge at cell 0.
                    builder.CellFormat.HorizontalMerge = If(c = satir.Length - 1 And satir.Length < genislik.Length, Aspose.Words.Tables.CellMerge.First, Aspose.Words.Tables.CellMerge.None)
                    builder.Write(satir(c))
                End If
            Next
            builder.EndRow()
        Next
        builder.EndTable()
    End Sub

    ''' <summary>
    ''' Saves the document read-only as temp\ad and returns the path.
    ''' </summary>
    Friend Shared Function Kaydet(ByVal doc As Aspose.Words.Document, ByVal ad As String) As String
        ' The same name always gives the same path, so a later table of that kind replaces the
        ' earlier file.
        Dim yol As String = TALNORIXUtils.App_Path() & "temp\" & ad
        ' Protection is applied without a password before the document is saved.
        doc.Protect(Aspose.Words.ProtectionType.ReadOnly)
        doc.Save(yol)
        Return yol
    End Function

    ''' <summary>
    ''' A number with a decimal comma.
    ''' </summary>
    Friend Shared Function Yaz(ByVal sayi As Double, ByVal basamak As Integer) As String
        ' The invariant culture always gives a point, which is then swapped for a comma, e.g. 0.13
        ' with 3 places gives "0,130". F format adds no group separators, so the comma stays the
        ' only separator.
        Return sayi.ToString("F" & basamak, Globalization.CultureInfo.InvariantCulture).Replace(".", ",")
    End Function

    ''' <summary>
    ''' The list code of a layer, "KTB" for a user's own, as on the section drawings.
    ''' </summary>
    Friend Shared Function Kod(ByVal listeId As String) As String
        Dim siraKod As String = TALNORIXUtils.getListSiraKod(listeId)
        ' A list code of "0" marks the user's own material, which is printed as "KTB".
        Return If(siraKod = "0", "KTB", siraKod)
    End Function

End Class
