Partial Module TALNORIXUtils

    ''' <summary>
    ''' The general project data section of the full report; returns the document's path.
    ''' </summary>
    Function rptGenelBilgiler() As String
        Dim doc As Aspose.Words.Document = WordBasimi.Sablon("GenelBilgiler.doc")
        Dim r As DataRow = TabloGetirInt("TMP_PROJE", "PROJE_ID", "1", "").Rows(0)
        Dim yakit() As String = {"", "Doğalgaz", "Kömür", "Fuel Oil"}
        ' The same readings of TAVAN, BINA_TIPI and YAKIT_KODU as rptIsiIhtiyaciKimlikBelgesi.
        WordBasimi.Alanlar(doc, "sahibi", r("SAHIBI").ToString, "ada_parsel", r("ADA_PARSEL").ToString, "sokak_no", r("SOKAK_NO").ToString, _
            "ilce_il", r("SEMT") & ", " & r("ILCE") & ", " & r("IL"), "bolge", CStr(bolge), _
            "bina_tipi", TekdegerMain("BINA_TIPLERI", "BINA_TIPI_ID", r("BINA_TIPI").ToString, "BINA_TIPI_ADI"), _
            "tavan", If(r("TAVAN").ToString = "2", "> 2,6 m", "< 2,6 m"), "kat", r("KAT_ADEDI").ToString, _
            "icsicaklik", r("IC_SICAKLIK").ToString, "icnem", r("IC_BAGIL_NEM").ToString, "hacim", r("BRUT_HACIM").ToString, _
            "yakit", yakit(CInt(Val(r("YAKIT_KODU").ToString)) Mod 4), "havalandirma", If(r("HAVALANDIRMA_TIPI").ToString = "2", "Mekanik", "Doğal"), _
            "kullanici_adi", r("ADI_SOYADI").ToString, "unvan", r("MESLEGI").ToString, "sicilno", r("SICIL_NO").ToString, _
            "web", r("WEB_ADRESI").ToString)
        Return WordBasimi.Kaydet(doc, "GenelBilgiler.doc")
    End Function

    ''' <summary>
    ''' The specific heat loss section of the full report; returns the document's path.
    ''' </summary>
    Function rptOzgulIsiKaybiHesabi() As String
        Dim doc As Aspose.Words.Document = WordBasimi.Sablon("OzgulIsiKaybi.doc")
        Dim satirlar As New List(Of String())
        satirlar.Add(New String() {"Yapı elemanı", "A (m²)", "U (W/m²K)", "f", "A·U·f (W/K)"})
        Dim hi As Double = 0
        ' The losses of calcQDegeri: elements without IT and ID, halved toward unheated spaces and the
        ' ground, 0,8 under the roof; windows and doors in full.
        For Each r As DataRow In RaporElemanlari().Rows
            If r("TIPI") <> "IT" And r("TIPI") <> "ID" Then
                Dim f As Double = 1
                Select Case r("TIPI")
                    Case "DO", "TT", "TO", "DT" : f = 0.5
                    Case "CC" : f = 0.8
                End Select
                hi += OzgulIsiKaybiSatiri(satirlar, r("TIPI_ADI").ToString.Trim & " " & r("TIPI") & " - " & r("ELEMAN_NO"), r("ALAN"), r("U_DEGERI"), f)
            End If
        Next
        For Each tablo As String In New String() {"TMP_PENCERE", "TMP_KAPI"}
            For Each r As DataRow In TabloGetirInt(tablo, "PROJE_ID", "1", "SIRA_NO").Rows
                Dim ad As String = r("TIPI").ToString.Trim
                hi += OzgulIsiKaybiSatiri(satirlar, If(ad = "", If(tablo = "TMP_KAPI", "Kapı", "Pencere"), ad) & " " & r("SIRA_NO").ToString.Trim, r("TOPLAM_ALAN"), r("U_DEGERI"), 1)
            Next
        Next
        Dim hv As Double = 0
        For Each r As DataRow In TabloGetirInt("TMP_HAVALANDIRMA", "", "", "").Rows
            hv = Hesaplamalar.Sayi(r("ISI_KAYBI"))
        Next
        WordBasimi.TabloYaz(doc, "tablo", New Double() {200, 60, 65, 40, 80}, satirlar)
        WordBasimi.Alanlar(doc, "Hi", WordBasimi.Yaz(hi, 2), "Hv", WordBasimi.Yaz(hv, 2), "H", WordBasimi.Yaz(hi + hv, 2))
        Return WordBasimi.Kaydet(doc, "OzgulIsiKaybi.doc")
    End Function

    ''' <summary>
    ''' Adds the row of one element, window or door to the specific heat loss table and returns its A·U·f.
    ''' </summary>
    Private Function OzgulIsiKaybiSatiri(ByVal satirlar As List(Of String()), ByVal ad As String, ByVal alan As Object, ByVal u As Object, ByVal f As Double) As Double
        Dim au As Double = Hesaplamalar.Sayi(alan) * Hesaplamalar.Sayi(u) * f
        satirlar.Add(New String() {ad, WordBasimi.Yaz(Hesaplamalar.Sayi(alan), 2), WordBasimi.Yaz(Hesaplamalar.Sayi(u), 3), WordBasimi.Yaz(f, 1), WordBasimi.Yaz(au, 2)})
        Return au
    End Function

    ''' <summary>
    ''' The sectional heat loss section of the full report; returns the document's path.
    ''' </summary>
    Function rptKesitliIsiKaybiHesabi() As String
        Dim kesitDoc As Aspose.Words.Document = Nothing
        Dim elemanlar As DataTable = RaporElemanlari()
        For i As Integer = 0 To elemanlar.Rows.Count - 1
            Dim r As DataRow = elemanlar.Rows(i)
            Dim parca As Aspose.Words.Document = WordBasimi.Sablon("KesitliYapiElemanlari.doc")
            Dim ds As New dsYapiBilesenleri
            Hesaplamalar.Doldur(ds.Tables(0), "SELECT * FROM TMP_YAPI_BILESENLERI WHERE YAPI_ELEMANI_ID = ? ORDER BY YAPI_BILESENI_SIRA", r("YAPI_ELEMANI_ID"))
            ' The section as the editor shows it: walls across, ceilings with the outside on top, floors down.
            Dim resim As String = App_Path() & "temp\tmp" & i & ".jpg"
            IO.File.Delete(resim)
            Select Case r("TIPI")
                Case "DH", "DO", "DT", "ID" : drawImageVertical(ds, i)
                Case "CC", "CA" : drawImageHorizontalTavan(ds, i)
                Case Else : drawImageHorizontal(ds, i)
            End Select
            Dim builder As New Aspose.Words.DocumentBuilder(parca)
            If builder.MoveToMergeField("resim") And IO.File.Exists(resim) Then builder.InsertImage(resim)
            Dim satirlar As New List(Of String())
            satirlar.Add(New String() {"No", "Yapı bileşeni", "d (m)", "λ (W/mK)", "R = d/λ (m²K/W)"})
            satirlar.Add(New String() {"", "İç yüzey, 1/αi", "", "", noktaToVirgul(r("ALPHA_I").ToString)})
            Dim toplamR As Double = Hesaplamalar.Sayi(r("ALPHA_I")) + Hesaplamalar.Sayi(r("ALPHA_D"))
            For Each b As DataRow In ds.Tables(0).Rows
                Dim d As Double = Hesaplamalar.Sayi(b("KALINLIK")) / 100
                ' An air layer has no lambda and counts with its list resistance, as in calcU_Degeri.
                Dim rb As Double = If(Hesaplamalar.Sayi(b("LAMBDA")) = 0, Hesaplamalar.Sayi(getHavaTabakasiRDegeri(b("BILESEN_LIST_ID").ToString)), d / Hesaplamalar.Sayi(b("LAMBDA")))
                toplamR += rb
                satirlar.Add(New String() {WordBasimi.Kod(b("BILESEN_LIST_ID").ToString), b("BILESEN_ADI").ToString.Trim, WordBasimi.Yaz(d, 3), _
                                           If(b("LAMBDA").ToString = "", "-", b("LAMBDA").ToString), WordBasimi.Yaz(rb, 3)})
            Next
            satirlar.Add(New String() {"", "Dış yüzey, 1/αd", "", "", noktaToVirgul(r("ALPHA_D").ToString)})
            satirlar.Add(New String() {"", "Toplam, ΣR", "", "", WordBasimi.Yaz(toplamR, 3)})
            WordBasimi.TabloYaz(parca, "tablo", New Double() {40, 250, 60, 70, 100}, satirlar)
            Dim u As Double = Hesaplamalar.Sayi(r("U_DEGERI")), alan As Double = Hesaplamalar.Sayi(r("ALAN"))
            WordBasimi.Alanlar(parca, "eleman", r("TIPI_ADI").ToString.Trim & " " & r("TIPI") & " - " & r("ELEMAN_NO"), _
                               "U", WordBasimi.Yaz(u, 3), "A", WordBasimi.Yaz(alan, 2), "UA", WordBasimi.Yaz(u * alan, 2))
            If kesitDoc Is Nothing Then kesitDoc = parca Else AppendDocument(kesitDoc, parca)
        Next
        If kesitDoc Is Nothing Then
            ' No element yet: the page says so.
            kesitDoc = WordBasimi.Sablon("KesitliYapiElemanlari.doc")
            WordBasimi.Alanlar(kesitDoc, "eleman", "Yapı elemanı girilmemiştir.", "resim", "", "tablo", "", "U", "-", "A", "-", "UA", "-")
        End If
        Return WordBasimi.Kaydet(kesitDoc, "KesitliYapiElemanlari.doc")
    End Function

    ''' <summary>
    ''' The project's elements in report order: by RAPOR_SIRA, then ELEMAN_NO.
    ''' </summary>
    Private Function RaporElemanlari() As DataTable
        Return Hesaplamalar.Sorgu("SELECT TMP_YAPI_ELEMANLARI.* FROM TMP_YAPI_ELEMANLARI INNER JOIN RAPOR_SIRA ON TMP_YAPI_ELEMANLARI.TIPI = RAPOR_SIRA.YAPI_ELEMAN_KOD " & _
                                  "WHERE PROJE_ID = 1 ORDER BY RAPOR_SIRA.SIRA_NO, ELEMAN_NO")
    End Function

    ''' <summary>
    ''' Appends the sections of srcDoc to dstDoc, keeping their formatting.
    ''' </summary>
    Sub AppendDocument(ByVal dstDoc As Aspose.Words.Document, ByVal srcDoc As Aspose.Words.Document)
        dstDoc.AppendDocument(srcDoc, Aspose.Words.ImportFormatMode.KeepSourceFormatting)
    End Sub

End Module
