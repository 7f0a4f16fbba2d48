''' <summary>
''' Glaser condensation check of the project's walls, ceilings and floors (TS 825).
''' </summary>
Public Class Hesaplamalar

    ''' <summary>
    ''' Diffusion resistance of still air per metre of Sd, 1 / δ0 [m²·h·Pa/kg].
    ''' </summary>
    Friend Const HAVA_DIRENCI As Double = 1500000.0

    ''' <summary>
    ''' The layers of one element from the inside: name, list id, d [m], R = d / λ [m²K/W], Sd = μ·d [m]
    ''' and the condensation class (YOGUSMA: d is a layer that takes up no water).
    ''' </summary>
    Friend Class Kesit
        Public Ad As New List(Of String)
        Public ListeId As New List(Of String)
        Public d As New List(Of Double)
        Public R As New List(Of Double)
        Public Sd As New List(Of Double)
        Public Lambda As New List(Of String)
        Public Sinif As New List(Of String)
    End Class

    ''' <summary>
    ''' One Glaser profile, in the rows of loadDTYapiElemaniAll: 0 the inside air, 1 the inside surface,
    ''' k + 1 behind layer k, n + 2 the outside air. Sd is each row's own part, X the sum up to the row.
    ''' </summary>
    Friend Class Profil
        Public U, q, Pi, Pe As Double
        Public Sicaklik(), Doymus(), Kismi(), Sd(), X() As Double
        Public Sart() As Integer
        ''' <summary>Rows where the vapour pressure reaches saturation, inside first.</summary>
        Public Duzlem As New List(Of Integer)
    End Class

    ''' <summary>
    ''' The condensation and evaporation periods of an element and what they give.
    ''' </summary>
    Friend Class Miktar
        Public Yogusma, Buharlasma As Profil
        ''' <summary>kg/m²; the limit is 0,5 where the water meets a layer that takes up none, else 1,0.</summary>
        Public Yogusan, Buharlasan, Sinir As Double
        Public Malzeme As String = ""
        Public Mesaj As String
        ''' <summary>The inside surface is at most 3 °C colder than the room in the condensation period.</summary>
        Public UcDerece As Boolean
    End Class

    ''' <summary>
    ''' Computes the elements ("" all of the project, else one id) and fills YOGUSMA_HESAP_TABLOSU.
    ''' </summary>
    Public Function TopluHesap(ByVal yapiElemaniId As String) As DataTable
        If TDisDizi.Count < 12 Then TALNORIXUtils.DissicaklikDoldur()
        For Each dr As DataRow In Elemanlar(yapiElemaniId).Rows
            Dim id As Integer = CInt(dr("YAPI_ELEMANI_ID"))
            Dim k As Kesit = Katmanlar(id)
            If k.d.Count > 0 Then
                Dim yogusanAy As Integer = 0
                Dim ikiDuzlem As Boolean = False
                Komut("DELETE FROM YOGUSMA_HESAP_TABLOSU WHERE YAPI_ELEMANI_ID = ?", id)
                ' AY 1 is September; TDisDizi starts in January, yDisBagilNemDizi in September.
                For ay As Integer = 1 To 12
                    Dim p As Profil = Hesapla(k, Ti, yBagilIc, Sayi(TDisDizi((ay + 7) Mod 12)), Sayi(yDisBagilNemDizi(ay - 1)))
                    If p.Duzlem.Count > 0 Then yogusanAy += 1
                    If p.Duzlem.Count > 1 Then ikiDuzlem = True
                    Dim satirlar As New List(Of String)
                    Dim degerler As New List(Of Object)
                    For j As Integer = 0 To p.Sicaklik.Length - 1
                        satirlar.Add("(?, ?, ?, ?, ?, ?)")
                        degerler.AddRange(New Object() {id, ay, p.Doymus(j), p.Kismi(j), p.Sd(j), p.Sart(j)})
                    Next
                    Komut("INSERT INTO YOGUSMA_HESAP_TABLOSU (YAPI_ELEMANI_ID, AY, DOYMUS_BASINC, KISMI_BASINC, YUZEY_DIFIZYON, YOGUSMA_SARTI) VALUES " & _
                          String.Join(", ", satirlar), degerler.ToArray)
                Next
                Dim m As Miktar = Miktarlar(dr, k)
                Komut("UPDATE TMP_YAPI_ELEMANLARI SET YOGUS_U_DEGERI = ?, YOGUSMA_KOLON1 = ?, YOGUSMA_KOLON2 = ?, UC_DERECE = ?, " & _
                      "ANAMESAJ = ?, YOGUSAN_MALZEME = ?, LAST_UPDATE_STATU_R = ? WHERE YAPI_ELEMANI_ID = ?", _
                      Math.Round(m.Yogusma.U, 3).ToString(Globalization.CultureInfo.InvariantCulture), yogusanAy, If(ikiDuzlem, 1, 0), _
                      m.UcDerece, m.Mesaj, m.Malzeme, True, id)
            End If
        Next
        dtTopluHesap = Elemanlar(yapiElemaniId)
        Return dtTopluHesap
    End Function

    ''' <summary>
    ''' The elements checked for condensation, in the order of the charts: by RAPOR_SIRA, then ELEMAN_NO.
    ''' </summary>
    Friend Function Elemanlar(ByVal yapiElemaniId As String) As DataTable
        Dim sql As String = "SELECT TMP_YAPI_ELEMANLARI.* FROM TMP_YAPI_ELEMANLARI INNER JOIN RAPOR_SIRA ON TMP_YAPI_ELEMANLARI.TIPI = RAPOR_SIRA.YAPI_ELEMAN_KOD " & _
                            "WHERE PROJE_ID = 1 AND TIPI IN ('DH', 'DT', 'CC', 'CA', 'TT', 'TG')"
        If yapiElemaniId = "" Then Return Sorgu(sql & " ORDER BY RAPOR_SIRA.SIRA_NO, ELEMAN_NO")
        Return Sorgu(sql & " AND YAPI_ELEMANI_ID = ?", CInt(yapiElemaniId))
    End Function

    Friend Function Katmanlar(ByVal yapiElemaniId As Integer) As Kesit
        Dim k As New Kesit
        For Each r As DataRow In Sorgu("SELECT * FROM TMP_YAPI_BILESENLERI WHERE YAPI_ELEMANI_ID = ? ORDER BY YAPI_BILESENI_SIRA", yapiElemaniId).Rows
            Dim d As Double = Sayi(r("KALINLIK")) / 100
            k.Ad.Add(r("BILESEN_ADI").ToString.Trim)
            k.ListeId.Add(r("BILESEN_LIST_ID").ToString)
            k.d.Add(d)
            k.Lambda.Add(r("LAMBDA").ToString)
            ' An air layer has no lambda: it counts with the resistance its list entry gives, as in calcU_Degeri.
            k.R.Add(If(Sayi(r("LAMBDA")) = 0, Sayi(TALNORIXUtils.getHavaTabakasiRDegeri(r("BILESEN_LIST_ID").ToString)), d / Sayi(r("LAMBDA"))))
            k.Sd.Add(Sayi(r("MU")) * d)
            k.Sinif.Add(r("YOGUSMA").ToString.Trim)
        Next
        Return k
    End Function

    ''' <summary>
    ''' The temperatures, saturation and vapour pressures of the section between the inside (ti °C, fiI %)
    ''' and the outside (te, fiE), with the condensation surface resistances.
    ''' </summary>
    Friend Function Hesapla(ByVal k As Kesit, ByVal ti As Double, ByVal fiI As Double, ByVal te As Double, ByVal fiE As Double) As Profil
        Dim n As Integer = k.d.Count
        Dim rsi As Double = Sayi(alphai_yogusma)
        Dim p As New Profil
        ReDim p.Sicaklik(n + 2), p.Doymus(n + 2), p.Kismi(n + 2), p.Sd(n + 2), p.X(n + 2), p.Sart(n + 2)
        p.U = 1 / (rsi + k.R.Sum + Sayi(alphad_yogusma))
        p.q = TALNORIXUtils.calcQ(ti, te, p.U)
        p.Sicaklik(0) = ti
        p.Sicaklik(1) = Math.Round(ti - rsi * p.q, 2)
        For j As Integer = 2 To n + 1
            p.Sicaklik(j) = Math.Round(p.Sicaklik(j - 1) - k.R(j - 2) * p.q, 2)
            p.Sd(j) = k.Sd(j - 2)
        Next
        p.Sicaklik(n + 2) = te
        For j As Integer = 0 To n + 2
            p.Doymus(j) = TALNORIXUtils.calcDoymusBuharBasinci(p.Sicaklik(j))
            If j > 0 Then p.X(j) = p.X(j - 1) + p.Sd(j)
        Next
        p.Pi = TALNORIXUtils.calcKismiBuharBasinci(p.Doymus(0), fiI)
        p.Pe = TALNORIXUtils.calcKismiBuharBasinci(p.Doymus(n + 2), fiE)

        ' The vapour line is the lower convex hull from (0, Pi) to (Sd total, Pe) under the saturation
        ' pressures of the boundaries between layers; a boundary it touches is a condensation plane.
        ' Y(j): the pressure of row j's point, Pi and Pe at the two ends.
        Dim Y(n + 2) As Double
        For j As Integer = 0 To n + 2
            If j = 0 Then
                Y(j) = p.Pi
            ElseIf j = n + 2 Then
                Y(j) = p.Pe
            Else
                Y(j) = p.Doymus(j)
            End If
        Next
        Dim kose As New List(Of Integer)
        kose.Add(0)
        ' Rows 1 and n + 1, the surfaces, lie at the Sd of the air beside them and are left out.
        For j As Integer = 2 To n + 2
            If j <> n + 1 Then
                Do While kose.Count > 1
                    Dim a As Integer = kose(kose.Count - 2), b As Integer = kose(kose.Count - 1)
                    If (p.X(b) - p.X(a)) * (Y(j) - Y(a)) - (Y(b) - Y(a)) * (p.X(j) - p.X(a)) > 0 Then Exit Do
                    kose.RemoveAt(kose.Count - 1)
                Loop
                kose.Add(j)
            End If
        Next
        p.Duzlem = kose.GetRange(1, kose.Count - 2)
        If p.Duzlem.Count > 0 Then p.Sart(p.Duzlem(0)) = 1
        If p.Duzlem.Count > 1 Then p.Sart(p.Duzlem(p.Duzlem.Count - 1)) = 2
        Dim s As Integer = 0
        For j As Integer = 0 To n + 2
            If j > kose(s + 1) Then s += 1
            Dim a As Integer = kose(s), b As Integer = kose(s + 1)
            Dim deger As Double = If(p.X(b) = p.X(a), Y(If(j = b, b, a)), Y(a) + (Y(b) - Y(a)) * (p.X(j) - p.X(a)) / (p.X(b) - p.X(a)))
            p.Kismi(j) = Math.Min(Math.Round(deger, 1), p.Doymus(j))
        Next
        Return p
    End Function

    ''' <summary>
    ''' The element's condensation period (YOGUS_*) and evaporation period (BUHAR_*): the water condensed
    ''' at the planes and the water that can dry out again.
    ''' </summary>
    Friend Function Miktarlar(ByVal el As DataRow, ByVal k As Kesit) As Miktar
        Dim m As New Miktar
        m.Yogusma = Hesapla(k, Sayi(el("YOGUS_IC_SICAKLIK")), Sayi(el("YOGUS_IC_NEM")), Sayi(el("YOGUS_DIS_SICAKLIK")), Sayi(el("YOGUS_DIS_NEM")))
        m.Buharlasma = Hesapla(k, Sayi(el("BUHAR_IC_SICAKLIK")), Sayi(el("BUHAR_IC_NEM")), Sayi(el("BUHAR_DIS_SICAKLIK")), Sayi(el("BUHAR_DIS_NEM")))
        m.UcDerece = m.Yogusma.Sicaklik(0) - m.Yogusma.Sicaklik(1) <= 3
        m.Sinir = 1.0
        Dim y As Profil = m.Yogusma, b As Profil = m.Buharlasma
        If y.Duzlem.Count = 0 Then
            m.Mesaj = "Yapı elemanında yoğuşma olmamaktadır."
            Return m
        End If
        Dim j1 As Integer = y.Duzlem(0), j2 As Integer = y.Duzlem(y.Duzlem.Count - 1)
        Dim toplam As Double = y.X(y.X.Length - 1)
        Dim orta As Double = (y.X(j1) + y.X(j2)) / 2
        ' Plane j lies between layers j - 2 and j - 1.
        For Each j As Integer In New Integer() {j1, j2}
            If k.Sinif(j - 2) = "d" Or k.Sinif(j - 1) = "d" Then m.Sinir = 0.5
        Next
        m.Malzeme = k.Ad(j1 - 2) & " / " & k.Ad(j1 - 1) & If(j2 = j1, "", " ... " & k.Ad(j2 - 2) & " / " & k.Ad(j2 - 1))
        m.Yogusan = Sayi(el("YOGUS_SURE")) * ((y.Pi - y.Doymus(j1)) / (HAVA_DIRENCI * y.X(j1)) - (y.Doymus(j2) - y.Pe) / (HAVA_DIRENCI * (toplam - y.X(j2))))
        ' A zone of several planes dries from its middle.
        m.Buharlasan = Sayi(el("BUHAR_SURE")) * ((b.Doymus(j1) - b.Pi) / (HAVA_DIRENCI * orta) + (b.Doymus(j2) - b.Pe) / (HAVA_DIRENCI * (toplam - orta)))
        If m.Yogusan > m.Sinir Then
            m.Mesaj = "Yoğuşan su miktarı sınır değeri aşmaktadır. Yapı elemanı uygun değildir."
        ElseIf m.Buharlasan < m.Yogusan Then
            m.Mesaj = "Buharlaşan su miktarı yoğuşan su miktarından azdır. Yapı elemanı uygun değildir."
        Else
            m.Mesaj = "Yoğuşma olmakta, yoğuşan su buharlaşma döneminde kurumaktadır. Yapı elemanı uygundur."
        End If
        Return m
    End Function

    ''' <summary>
    ''' A stored number, comma or dot decimal; empty is 0.
    ''' </summary>
    Friend Shared Function Sayi(ByVal deger As Object) As Double
        Return Val(TALNORIXUtils.virgulToNokta(deger.ToString))
    End Function

    Private Shared Function Baglanti() As OleDb.OleDbConnection
        Dim yol As String = Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
        Return New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & yol & userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;")
    End Function

    Friend Shared Function Sorgu(ByVal sql As String, ByVal ParamArray degerler() As Object) As DataTable
        Return Doldur(New DataTable, sql, degerler)
    End Function

    ''' <summary>
    ''' Fills tablo, a typed one too, with the rows of sql; degerler go to its ? marks in order.
    ''' </summary>
    Friend Shared Function Doldur(ByVal tablo As DataTable, ByVal sql As String, ByVal ParamArray degerler() As Object) As DataTable
        Dim cmd As New OleDb.OleDbCommand(sql, Baglanti())
        For Each deger As Object In degerler
            cmd.Parameters.AddWithValue("?", deger)
        Next
        Dim da As New OleDb.OleDbDataAdapter(cmd)
        da.Fill(tablo)
        Return tablo
    End Function

    Friend Shared Sub Komut(ByVal sql As String, ByVal ParamArray degerler() As Object)
        Dim cn As OleDb.OleDbConnection = Baglanti()
        Dim cmd As New OleDb.OleDbCommand(sql, cn)
        For Each deger As Object In degerler
            cmd.Parameters.AddWithValue("?", deger)
        Next
        cn.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            cn.Close()
        End Try
    End Sub

End Class
