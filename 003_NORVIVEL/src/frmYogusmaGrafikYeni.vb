' Builds a Word report of condensation charts, one chart per building element and month, and
' returns the path of the saved .docx file. Loading the form hides it and runs
' YogusmaGrafikleriCizelgeWord with the period given to the constructor, so Chart1 serves only to
' render images that are saved as JPEG files under the temp folder. The function opens the shared
' connection cn, reads the elements, then for each element and each of the 12 months reads its
' layer rows, redraws Chart1, saves the image and places it into a six-month template document.
' Each finished half-year document may be appended to a combined document, which is saved at the
' end and the connection closed.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Runtime.InteropServices.Marshal
Imports System.Text
Imports System.Configuration
Imports Aspose.Words
Imports Aspose.Words.Fields
Imports Aspose.Words.Drawing
Imports Aspose.Words.Tables
Imports System.Windows
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing


Public Class frmYogusmaGrafikYeni


    ''' <summary>
    ''' Period selector: "1" and "2" limit the report to the element in AppMgr.yapielemaniId and
    ''' append only the first or second half-year; "0" reports all elements, with images and
    ''' appending depending on each element's yeniOk flag.
    ''' </summary>
    Dim donem As String = "0"
    ''' <summary>
    ''' Connection opened at the start of YogusmaGrafikleriCizelgeWord and closed on both its exit
    ''' paths.
    ''' </summary>
    Dim cn As New OleDbConnection

    Public Sub New()

        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra başlangıç işlemlerini 
        ' bunun altına ekleyin.
    End Sub

    ''' <summary>
    ''' Stores the period so that the Load handler can pass it to the report function.
    ''' </summary>
    Public Sub New(ByVal _donem As String)

        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()
        donem = _donem
        ' InitializeComponent() çağrısından sonra başlangıç işlemlerini 
        ' bunun altına ekleyin.
    End Sub

    Private Sub frmYogusmaGrafikYeni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form is hidden before the report runs, because Chart1 is used only to draw images
        ' that are written to disk.
        Me.Hide()
        YogusmaGrafikleriCizelgeWord(donem)
    End Sub

    ''' <summary>
    ''' Returns the full path of the saved .docx; if saving throws, execution jumps to the label and
    ''' the function ends without a Return, so the caller receives Nothing.
    ''' </summary>
    Public Function YogusmaGrafikleriCizelgeWord(ByVal HangiDonem As String) As String

        Dim yogusmaBeginDoc As Document
        Dim yukleme_basinc As Double, kismi_boslaltma_basinc As Double
        Dim baslik_sayisi As Integer = 0
        Dim aylar() As String = {"Eylül", "Ekim", "Kasım", "Aralık", "Ocak", "Şubat", "Mart", "Nisan", "Mayıs", "Haziran", "Temmuz", "Ağustos"}

        ' ConnectionPath is joined directly to AppMgr.userDB with no separator added, so the
        ' configured value must end with one.
        Dim veriYolu As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & veriYolu & AppMgr.userDB & ";Jet OLEDB:Database Password=<database-password>;"
        cn.Open()

        Dim ilaveWhere As String = ""
        ' Periods "1" and "2" add a positional filter on a single element; period "0" keeps every
        ' element of project 1.
        If HangiDonem = "1" Or HangiDonem = "2" Then
            ilaveWhere = " and YAPI_ELEMANI_ID=?"
        End If
        Dim ds As New dsYapiElemanlari
        Dim sqlSelect As New StringBuilder
        ' Only element types DH, CC, CA, TG, TT and DT are read, and the ORDER BY on SIRA_NO and
        ' ELEMAN_NO decides the order of pages in the report.
        sqlSelect.Append("SELECT * FROM TMP_YAPI_ELEMANLARI  INNER JOIN RAPOR_SIRA ON TMP_YAPI_ELEMANLARI.TIPI = RAPOR_SIRA.YAPI_ELEMAN_KOD where PROJE_ID = 1" + ilaveWhere + " AND ")
        sqlSelect.Append("(TIPI = 'DH' OR TIPI= 'CC' OR TIPI= 'CA' OR TIPI = 'TG' or  TIPI = 'TT' or  TIPI = 'DT' )")
        sqlSelect.Append(" ORDER BY TMP_YAPI_ELEMANLARI.PROJE_ID, RAPOR_SIRA.SIRA_NO, ELEMAN_NO ")
        Dim sql As String = sqlSelect.ToString
        Dim data As New OleDbDataAdapter(sql, cn)
        If ilaveWhere <> "" Then
            ' OleDb binds "?" placeholders by position and ignores the name, so this must stay the
            ' only parameter added.
            data.SelectCommand.Parameters.AddWithValue("@YAPI_ELEMANI_ID", CInt(AppMgr.yapielemaniId))
        End If
        data.Fill(ds, "TMP_YAPI_ELEMANLARI")


        Dim appPath As String = TALNORIXUtils.App_Path()
        ' Collects the half-year documents; its initial empty section is removed just before
        ' saving.
        Dim mybuharlasmaDoc As New Document
        Dim yeniOk As Boolean = False

        For k As Integer = 0 To ds.Tables("TMP_YAPI_ELEMANLARI").Rows.Count - 1

            ' yeniOk marks an element whose YOGUSMA_KOLON1 is positive or whose YOGUSMA_KOLON2
            ' test holds; in period "0" it decides whether every month gets a chart and which
            ' template is used.
            If ds.Tables("TMP_YAPI_ELEMANLARI").Rows(k).Item("YOGUSMA_KOLON1") > 0 Or  _
               ds.Tables("TMP_YAPI_ELEMANLARI").Rows(k).Item("YOGUSMA_KOLON2") Then
                yeniOk = True
            Else
                yeniOk = False
            End If

            'Her Yapı Elemanı için Ayrı Bir Sayfaya bir grafik bas
            For i As Integer = 0 To 11
                Dim baslik As String = ""

                Dim yogusmaDurumu(50) As Integer
                Dim toplam_Difizyon As Double = 0, maxPs As Double = 0
                Dim maxPs_sbk As Double = 0


                ' The third argument carries the element id followed by " AND AY=" and the month
                ' number i+1, so month i=0 reads AY=1; the rows come ordered by KAYIT_ID.
                Dim dsYogusmaHesap As DataTable = TALNORIXUtils.TabloGetirInt("YOGUSMA_HESAP_TABLOSU", "YAPI_ELEMANI_ID", ds.Tables("TMP_YAPI_ELEMANLARI").Rows(k).Item("YAPI_ELEMANI_ID") & " AND AY=" & i + 1, "KAYIT_ID")
                ' The first pass stops one row short of the end: with 5 rows j runs 0 to 3, and
                ' with 0 or 1 row the loop does not run.
                Dim son_kayit As Integer = dsYogusmaHesap.Rows.Count - 2

                Dim Ps_difizyon As Double

                For j As Integer = 0 To son_kayit
                    Ps_difizyon = TALNORIXUtils.virgulToNokta(dsYogusmaHesap.Rows(j).Item("DOYMUS_BASINC"))
                    ' Keeps the saturation pressure of row 0 and of row son_kayit-1; both are
                    ' later scaled by the inside and monthly outside relative humidity.
                    If j = 0 Then yukleme_basinc = Ps_difizyon
                    If j = son_kayit - 1 Then kismi_boslaltma_basinc = Ps_difizyon
                    ' Rounding happens before the maximum test, so 1234.6 counts as 1235 and the
                    ' Ps axis maximum is a whole number.
                    Ps_difizyon = Math.Round(Ps_difizyon)
                    ' The cumulative surface diffusion of the same rows becomes the Sd axis
                    ' maximum.
                    toplam_Difizyon = toplam_Difizyon + TALNORIXUtils.virgulToNokta(dsYogusmaHesap.Rows(j).Item("YUZEY_DIFIZYON"))
                    If Ps_difizyon > maxPs Then maxPs = Ps_difizyon
                Next
                Dim stSd As String = "", stPs As String = ""

                '###########################################################################
                'Sd eksenini ayarla
                Dim sdAxis As Axis = Chart1.ChartAreas(0).AxisX
                sdAxis.Title = "Sd"
                sdAxis.Minimum = 0
                sdAxis.Maximum = toplam_Difizyon
                sdAxis.MajorGrid.LineColor = Color.Black
                ' Setting the local to Nothing only drops the reference; the axis keeps the values
                ' just set.
                sdAxis = Nothing

                'Ps eksenini ayarla
                Dim psAxis As Axis = Chart1.ChartAreas(0).AxisY
                psAxis.Title = "Ps"
                psAxis.Minimum = 0
                psAxis.Maximum = maxPs
                ' maxPs_sbk freezes the axis maximum, because the next loop may raise maxPs with
                ' unrounded values; the layer boundary lines use this frozen height.
                maxPs_sbk = maxPs
                psAxis.MajorGrid.LineColor = Color.Black
                psAxis = Nothing
                '#########

                Chart1.Series.Clear()
                '###########################################################################
                'Buharlaşma eğrisini çiz
                Chart1.Series.Add("1")
                ' Series 1 is the saturation pressure curve: X is the running sum of
                ' YUZEY_DIFIZYON and Y is DOYMUS_BASINC rounded to two decimals, so rows with Sd
                ' 0.1 and 0.5 give points at X 0.1 and 0.6.
                With Chart1.Series("1")
                    .Color = Color.Blue
                    .ChartType = DataVisualization.Charting.SeriesChartType.Line
                    .BorderWidth = 3
                    .IsVisibleInLegend = False
                    .MarkerStyle = DataVisualization.Charting.MarkerStyle.Star5
                    .MarkerColor = Color.Blue
                    .MarkerSize = 5

                    toplam_Difizyon = 0
                    For j As Integer = 0 To son_kayit
                        Dim y As Double = dsYogusmaHesap.Rows(j).Item("DOYMUS_BASINC")
                        y = Math.Round(y, 2)
                        toplam_Difizyon = toplam_Difizyon + TALNORIXUtils.virgulToNokta(dsYogusmaHesap.Rows(j).Item("YUZEY_DIFIZYON"))
                        If j = 0 Then
                            stSd = toplam_Difizyon
                            stPs = y
                        Else
                            stSd = stSd & "*" & toplam_Difizyon
                            stPs = stPs & "*" & TALNORIXUtils.noktaToVirgul(y)
                        End If
                        If y > maxPs Then maxPs = y
                        .Points.AddXY(toplam_Difizyon, y)
                    Next
                End With
                '###########################################################################

                For j As Integer = 1 To son_kayit - 1
                    ' Clears the per-layer condensation status that is counted later to decide
                    ' which table cells get blanked.
                    yogusmaDurumu(j) = 0
                Next


                '###########################################################################
                'Yoğuşma izinin çizibilmesi gerekiyor
                Chart1.Series.Add("2")
                Dim s2 As Series
                s2 = Chart1.Series("2")

                With s2
                    .Color = Color.Red
                    .ChartType = DataVisualization.Charting.SeriesChartType.Line
                    .BorderWidth = 3
                    .IsVisibleInLegend = False

                    .MarkerStyle = DataVisualization.Charting.MarkerStyle.Star5
                    .MarkerColor = Color.Red
                    .MarkerSize = 5
                    ' Scales the two saved pressures by relative humidity percentages; the inside
                    ' value is fixed and the outside value is taken for month i.
                    yukleme_basinc *= TALNORIXUtils.virgulToNokta(AppMgr.yBagilIc) / 100
                    kismi_boslaltma_basinc *= TALNORIXUtils.virgulToNokta(AppMgr.yDisBagilNemDizi(i)) / 100

                    toplam_Difizyon = 0
                    stSd = "" : stPs = ""
                    Dim y As Double = 0
                    Dim yoguma_basinci As Double = 0
                    Dim yoguma1_bekliyor As Boolean = False
                    Dim yoguma2_bekliyor As Boolean = False
                    Dim yoguma1_ilk_indeks As Double = 0
                    Dim yoguma2_ilk_indeks As Double = 0
                    ' Scans rows 1 onward for YOGUSMA_SARTI values 1 and 2; a later match
                    ' overwrites an earlier one, so the last row with each value is kept as the
                    ' target.
                    For baslangic_indeksi As Integer = 1 To dsYogusmaHesap.Rows.Count - 1
                        If dsYogusmaHesap.Rows(baslangic_indeksi).Item("YOGUSMA_SARTI") = 1 Then
                            yoguma1_bekliyor = True
                            yoguma1_ilk_indeks = baslangic_indeksi
                        End If
                        If dsYogusmaHesap.Rows(baslangic_indeksi).Item("YOGUSMA_SARTI") = 2 Then
                            yoguma2_bekliyor = True
                            yoguma2_ilk_indeks = baslangic_indeksi
                        End If
                    Next
                    ' Unlike series 1, this loop skips row 0 and includes the last row, so the
                    ' cumulative Sd starts from row 1's diffusion.
                    For j As Integer = 1 To dsYogusmaHesap.Rows.Count - 1

                        y = TALNORIXUtils.virgulToNokta(dsYogusmaHesap.Rows(j).Item("DOYMUS_BASINC"))
                        yoguma_basinci = TALNORIXUtils.virgulToNokta(dsYogusmaHesap.Rows(j).Item("KISMI_BASINC"))

                        toplam_Difizyon = toplam_Difizyon + TALNORIXUtils.virgulToNokta(dsYogusmaHesap.Rows(j).Item("YUZEY_DIFIZYON"))

                        If j = 1 Then
                            'bu ilk nokta olacak
                            If (yoguma_basinci > y) Then
                                stPs = y
                            Else
                                stPs = yoguma_basinci
                            End If
                            stSd = toplam_Difizyon
                        Else

                            'Artık kısmı boşaltmaya başladı...
                            'ps birinci noktada azalmıyorsa dur, ilk yoğuşma piki de kaçabilir,
                            'bir de ilk nokta büyükte olabilir
                            If Not yoguma1_bekliyor And Not yoguma2_bekliyor Then
                                toplam_Difizyon = 0
                                For k2 As Integer = 1 To dsYogusmaHesap.Rows.Count - 1
                                    toplam_Difizyon = toplam_Difizyon + TALNORIXUtils.virgulToNokta(dsYogusmaHesap.Rows(k2).Item("YUZEY_DIFIZYON"))
                                Next
                                stSd = stSd & "*" & toplam_Difizyon
                                stPs = stPs & "*" & TALNORIXUtils.virgulToNokta(dsYogusmaHesap.Rows(dsYogusmaHesap.Rows.Count - 1).Item("KISMI_BASINC"))

                                Exit For
                            Else
                                If yoguma1_bekliyor Then '1.yoğuşmanın gerçekleştiği indeks
                                    If j = yoguma1_ilk_indeks Then
                                        stSd = stSd & "*" & toplam_Difizyon
                                        stPs = stPs & "*" & y
                                        yoguma1_bekliyor = False
                                    End If
                                ElseIf yoguma2_bekliyor Then
                                    If j = yoguma2_ilk_indeks Then
                                        stSd = stSd & "*" & toplam_Difizyon
                                        stPs = stPs & "*" & y
                                        yoguma2_bekliyor = False
                                    End If
                                Else
                                    stSd = stSd & "*" & toplam_Difizyon
                                    stPs = stPs & "*" & yoguma_basinci
                                End If
                            End If
                        End If
                    Next
                    ' If the trace holds only a starting point at Sd 0, the end point with the
                    ' last row's partial pressure is appended so that the line has two points.
                    If stSd = "0" Then
                        stSd = stSd & "*" & toplam_Difizyon
                        stPs = stPs & "*" & TALNORIXUtils.virgulToNokta(dsYogusmaHesap.Rows(dsYogusmaHesap.Rows.Count - 1).Item("KISMI_BASINC"))
                    End If

                    ' Doubles were turned into strings and are parsed back with CDec; both steps
                    ' use the current culture, and empty entries are skipped.
                    Dim arrSd As Array = stSd.Split("*")
                    Dim arrPs As Array = stPs.Split("*")


                    For nokta As Integer = 0 To arrSd.Length - 1
                        If arrPs(nokta).ToString.Trim <> "" And arrSd(nokta).ToString.Trim <> "" Then
                            .Points.AddXY(CDec(arrSd(nokta)), CDec(arrPs(nokta)))
                        End If
                    Next
                End With
                '###########################################################################

                '###########################################################################
                'Bina yüzey ısı kapasiteli elemanların her ayı için
                toplam_Difizyon = 0
                ' Draws one dashed vertical line per layer boundary, from 0 to the frozen axis
                ' maximum, in series named "3", "4" and so on. With 4 rows, son_kayit is 2, giving
                ' lines at Sd0 and Sd0+Sd1.
                For j As Integer = 0 To son_kayit - 1
                    Chart1.Series.Add((3 + j).ToString)
                    With Chart1.Series((3 + j).ToString)
                        .ChartType = DataVisualization.Charting.SeriesChartType.Line
                        .Color = Color.Black
                        .BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dash
                        .BorderWidth = 3
                        .IsVisibleInLegend = False
                        .IsValueShownAsLabel = False

                        .MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
                        .MarkerColor = Color.Black
                        .MarkerSize = 5

                        toplam_Difizyon = toplam_Difizyon + dsYogusmaHesap.Rows(j).Item("YUZEY_DIFIZYON")
                        stSd = toplam_Difizyon & "*" & toplam_Difizyon
                        stPs = "0*" & maxPs_sbk
                        .Points.AddXY(toplam_Difizyon, 0)
                        .Points.AddXY(toplam_Difizyon, maxPs_sbk)
                    End With
                Next

                ' An image is saved when the period is not "0", when the period is "0" and yeniOk
                ' is set, or for months i=3 and i=4 (Aralık and Ocak). The file name joins k and
                ' i.
                If HangiDonem <> "0" And Chart1.Series.Count > 0 Then
                    Dim resimYolu As String = TALNORIXUtils.App_Path() + "/temp/yogusma" + k.ToString + i.ToString + "rmz.jpg"
                    Chart1.SaveImage(resimYolu, ChartImageFormat.Jpeg)
                ElseIf HangiDonem = "0" And yeniOk And Chart1.Series.Count > 0 Then
                    Dim resimYolu As String = TALNORIXUtils.App_Path() + "/temp/yogusma" + k.ToString + i.ToString + "rmz.jpg"
                    Chart1.SaveImage(resimYolu, ChartImageFormat.Jpeg)
                ElseIf (i = 3 Or i = 4) And Chart1.Series.Count > 0 Then
                    Dim resimYolu As String = TALNORIXUtils.App_Path() + "/temp/yogusma" + k.ToString + i.ToString + "rmz.jpg"
                    Chart1.SaveImage(resimYolu, ChartImageFormat.Jpeg)

                End If
                toplam_Difizyon = 0
                'antet rapor oluşturma

                Dim rapor_new_Path As String = ""
                If TALNORIXUtils.Tekdeger("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", ds.Tables("TMP_YAPI_ELEMANLARI").Rows(k).Item("YAPI_ELEMANI_ID"), "LAST_UPDATE_STATU_R").ToUpper <> "FALSE" Then
                    rapor_new_Path = appPath & "\doc_templates\YogusmaRaporTek.doc"
                Else
                    rapor_new_Path = appPath & "\doc_templates\YogusmaRaporTek.doc"
                End If
                ' In period "0", an element without yeniOk uses the Aralik template instead.
                If HangiDonem = "0" And Not yeniOk Then rapor_new_Path = appPath & "\doc_templates\YogusmaRaporAralik.doc"

                ' Slot number within the half-year template: i=0 to 5 gives 0 to 5, and i=6 resets
                ' it, so i=6 to 11 again gives 0 to 5. A new template document is opened at i=0
                ' and at i=6.
                baslik_sayisi = baslik_sayisi + 1
                If i = 0 Or i = 6 Then
                    baslik_sayisi = 0
                    yogusmaBeginDoc = New Document(rapor_new_Path)

                End If
                Dim currentDate As DateTime = AppMgr.tarih
                ' Converting to a short date string and back drops the time part.
                currentDate = currentDate.ToShortDateString

                ' Fills the "tarih" merge field; on the first month of each half it is filled, and
                ' later calls on the same document find it already merged.
                yogusmaBeginDoc.MailMerge.Execute(New String() {"tarih"}, New String() {currentDate})

                Dim yogusmaBeginDocBuilder As Aspose.Words.DocumentBuilder
                yogusmaBeginDocBuilder = New DocumentBuilder(yogusmaBeginDoc)
                yogusmaBeginDocBuilder.ParagraphFormat.Alignment = ParagraphAlignment.Center
                Dim sonYogusmaIsim As String = "yogusma" + baslik_sayisi.ToString
                ' Places the cursor at the merge field yogusma0 to yogusma5 for this slot, so the
                ' image lands in that month's position in the template.
                yogusmaBeginDocBuilder.MoveToMergeField(sonYogusmaIsim)
                yogusmaBeginDocBuilder.Font.ClearFormatting()
                yogusmaBeginDocBuilder.ParagraphFormat.ClearFormatting()
                Dim dosyadi As String
                ' These conditions must match the ones used when saving the image, otherwise
                ' InsertImage would point at a file that this run did not write.
                If HangiDonem <> "0" Then
                    dosyadi = TALNORIXUtils.App_Path() + "\temp\yogusma" + k.ToString + i.ToString + "rmz.jpg"
                    yogusmaBeginDocBuilder.InsertImage(dosyadi)
                ElseIf HangiDonem = "0" And yeniOk Then
                    dosyadi = TALNORIXUtils.App_Path() + "\temp\yogusma" + k.ToString + i.ToString + "rmz.jpg"
                    yogusmaBeginDocBuilder.InsertImage(dosyadi)
                ElseIf (i = 3 Or i = 4) Then
                    dosyadi = TALNORIXUtils.App_Path() + "\temp\yogusma" + k.ToString + i.ToString + "rmz.jpg"
                    yogusmaBeginDocBuilder.InsertImage(dosyadi)
                End If

                yogusmaBeginDocBuilder.RowFormat.AllowAutoFit = True

                Dim toplamSdString As String = ""

                ' Merges toplamSd and q with empty strings so that those fields show no text.
                yogusmaBeginDoc.MailMerge.Execute(New String() {"toplamSd"}, New String() {toplamSdString})

                Dim qTabloString As String = ""
                yogusmaBeginDoc.MailMerge.Execute(New String() {"q"}, New String() {qTabloString})
                ' aylar starts at Eylül, so i=0 writes Eylül into AY_0 while the data rows for
                ' that month use AY=1.
                yogusmaBeginDoc.MailMerge.Execute(New String() {"AY_" + baslik_sayisi.ToString}, New String() {aylar(i)})

                If True Then
                    Dim yogusanKatman As Integer = 0
                    For j As Integer = 0 To son_kayit - 1
                        If yogusmaDurumu(j) = 1 Or yogusmaDurumu(j) = 2 Then
                            yogusanKatman += 1
                        End If
                    Next
                    ' With no condensing layer, bookmarks cell1 to cell33 are emptied; with
                    ' exactly one, only cells 9, 10, 14, 15, 18 and 19 are emptied. Bookmarks
                    ' missing from the template are skipped.
                    If yogusanKatman = 0 Then
                        For hucreNo As Integer = 1 To 33
                            Dim bookmarkname As String = "cell" & hucreNo
                            Dim bookmark As Aspose.Words.Bookmark = yogusmaBeginDoc.Range.Bookmarks(bookmarkname)
                            If (Not bookmark Is Nothing) Then
                                bookmark.Text = ""
                            End If
                        Next
                    ElseIf yogusanKatman = 1 Then
                        Dim bookmark As Aspose.Words.Bookmark = yogusmaBeginDoc.Range.Bookmarks("cell9")
                        If (Not bookmark Is Nothing) Then
                            bookmark.Text = ""
                        End If

                        bookmark = yogusmaBeginDoc.Range.Bookmarks("cell10")
                        If (Not bookmark Is Nothing) Then
                            bookmark.Text = ""
                        End If

                        bookmark = yogusmaBeginDoc.Range.Bookmarks("cell14")
                        If (Not bookmark Is Nothing) Then
                            bookmark.Text = ""
                        End If

                        bookmark = yogusmaBeginDoc.Range.Bookmarks("cell15")
                        If (Not bookmark Is Nothing) Then
                            bookmark.Text = ""
                        End If

                        bookmark = yogusmaBeginDoc.Range.Bookmarks("cell18")
                        If (Not bookmark Is Nothing) Then
                            bookmark.Text = ""
                        End If

                        bookmark = yogusmaBeginDoc.Range.Bookmarks("cell19")
                        If (Not bookmark Is Nothing) Then
                            bookmark.Text = ""
                        End If
                    End If
                End If

                ' The heading joins the trimmed type name, the type code and the element number,
                ' for example "Name DH - 3".
                baslik = ds.Tables("TMP_YAPI_ELEMANLARI").Rows(k).Item("TIPI_ADI").ToString.Trim & " " & ds.Tables("TMP_YAPI_ELEMANLARI").Rows(k).Item("TIPI") & " - " & ds.Tables("TMP_YAPI_ELEMANLARI").Rows(k).Item("ELEMAN_NO")
                yogusmaBeginDoc.MailMerge.Execute(New String() {"YapiElemani"}, New String() {baslik})
                If True Then


                    ' A half-year document is complete after its sixth month, i=5 or i=11, and
                    ' only then may it be appended. Period "1" appends the first half, period "2"
                    ' the second, and period "0" always appends the first half but appends the
                    ' second only for yeniOk elements.
                    If i = 5 Or i = 11 Then
                        If HangiDonem = "1" And i = 5 Then
                            ' Each part is made read-only before it is appended to the combined
                            ' document.
                            yogusmaBeginDoc.Protect(ProtectionType.ReadOnly)
                            TALNORIXUtils.AppendDocument(mybuharlasmaDoc, yogusmaBeginDoc)

                        ElseIf HangiDonem = "2" And i = 11 Then
                            yogusmaBeginDoc.Protect(ProtectionType.ReadOnly)
                            TALNORIXUtils.AppendDocument(mybuharlasmaDoc, yogusmaBeginDoc)
                        ElseIf HangiDonem = "0" And (yeniOk Or i = 5) Then
                            yogusmaBeginDoc.Protect(ProtectionType.ReadOnly)
                            TALNORIXUtils.AppendDocument(mybuharlasmaDoc, yogusmaBeginDoc)

                        End If
                    End If
                End If
            Next
        Next

        Try
            Dim dosyaAd As String = "YogusmaGrafikleri.docx"
            Dim tamYol As String = appPath & "temp/" & dosyaAd

            mybuharlasmaDoc.Protect(ProtectionType.ReadOnly)
            ' Removes the empty section that the new Document started with, so the file begins
            ' with the first appended part.
            mybuharlasmaDoc.Sections(0).Remove()
            mybuharlasmaDoc.Save(tamYol, SaveFormat.Docx)

            cn.Close()
            Return tamYol
        Catch myex As Exception
            ' Shown when saving throws, for example while the same file is open in Word; control
            ' then jumps to the label, which closes the connection.
            MsgBox("Bu rapora ait açık bir Word Belgesi var!" & myex.Message)
            GoTo son
        End Try
son:
        ' Closing here covers the failure path; the success path closes the connection before
        ' returning.
        cn.Close()
    End Function

End Class
