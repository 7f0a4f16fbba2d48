' Computes yearly heating-energy figures from one project's tables in a Jet database and, on
' request, writes them into a Word report. calcQDegeri reads element, door, window and ventilation
' rows through the connection cn, which lives outside this function, and sums area times U value
' into the loss coefficient HToplam. It then adds an internal gain and per-window solar gains and
' runs a twelve-month balance: ratio, utilisation factor, monthly demand. The yearly total is
' divided by a size figure from AppMgr and set against a limit Q_Prime chosen by AppMgr.tavan,
' AppMgr.bolge and the area-to-volume ratio. When word is "1", Aspose.Words fills a template with
' a table and merge fields, then saves it.
Imports System.Data.OleDb

Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal




Imports Aspose.Words
Imports Aspose.Words.Drawing
Imports Aspose.Words.Tables
Imports Aspose.Words.Font
Imports Aspose.Words.ParagraphFormat


Partial Module TALNORIXUtils

    ''' <summary>
    ''' Only word = "1" builds and saves the report; the default "0" or any other value returns the
    ''' numbers alone. The result holds QYil, Q_Prime, A_Bina and QHkWh at indexes 0 to 3, each
    ''' rounded to two places. Index 4 is never assigned, so it stays 0. The function reads
    ''' AppMgr.Ti, brutHacim, fiIc, tavan and bolge and writes AppMgr.netAlan, so those inputs must
    ''' be set before the call.
    ''' </summary>
    Function calcQDegeri(Optional ByVal word As String = "0") As Double()

        ' The ConnectionPath key must exist, because a missing key gives Nothing and the ToString
        ' call then throws. The trimmed value is joined directly to AppMgr.userDB below, so it
        ' must already end with any separator the path needs.
        Dim cnStr As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim

        ' ds, dsK, dsP and dsH are filled once each by the four queries below. dsPY starts empty
        ' and is replaced by a fresh result for every window in the solar-gain loop.
        Dim ds As dsYapiElemanlari = New dsYapiElemanlari
        Dim dsK As dsKapi = New dsKapi
        Dim dsP As dsPencere = New dsPencere
        Dim dsPY As dsPencereYon = New dsPencereYon
        Dim dsH As dsHavalandirma = New dsHavalandirma

        Dim sorgu As String = ""

        ' A query block that throws skips its own cn.Close, so cn can still be open from an
        ' earlier call. It is closed here because its ConnectionString can only be changed while
        ' it is closed.
        Try
            If cn.State = ConnectionState.Open Then cn.Close()
        Catch
            cn.Close()
        End Try

        ' The database file is the trimmed ConnectionPath value followed directly by
        ' AppMgr.userDB. This assignment only works because the block above left cn closed.
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & cnStr & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"

        ''start calculations To form Q ========================================================
        Dim QValues(4) As Double

        ' alan and uDeger are reused for every row of elements, doors and windows; each row
        ' overwrites both before they are used.
        Dim alan As Double = 0
        Dim uDeger As Double
        ' Per-category sums of area times U value. They are added into QH1 once all three queries
        ' have run.
        Dim QYapiElemani As Double = 0
        Dim QKapi As Double = 0
        Dim QPencere As Double = 0
        ' QH accumulates the monthly demand over the twelve months and is later converted into
        ' QHkWh.
        Dim QH As Double = 0

        ' QH1 collects the element, door and window sums; QH2 takes the ventilation value. Their
        ' sum is HToplam.
        Dim QH1 As Double = 0
        Dim QH2 As Double = 0

        ' HToplam is multiplied by the inside-outside temperature difference in every monthly
        ' ratio and demand term, and it is also printed in the report table.
        Dim HToplam As Double = 0

        ' totalAlan adds up the raw areas of elements, doors and windows, with no type factor. It
        ' becomes AppMgr.netAlan and the numerator of A_Bina.
        Dim totalAlan As Object = 0

        Dim QHkWh As Double = 0
        Dim icIsiKazanci As Double = 0

        ' Each array is declared with upper bound 12, which gives 13 slots, but only indexes 0 to
        ' 11 are read or written. tde, vdeg, pkda, pvda and phv are replaced by the arrays
        ' returned from GetTDis and GetIYon further down.
        Dim tde(12) As Double
        Dim vdeg(12) As Double
        Dim pkda(12) As Double
        Dim pvda(12) As Double
        Dim phv(12) As Double

        Dim GunesIsiKazanci(12) As Double

        ' In kazancKayipOrani, -1 marks a month where the outside value tde is not below
        ' AppMgr.Ti. In kazancKullanimFaktoru, -1 marks a month to skip. Every later loop and
        ' every table cell tests for these -1 markers.
        Dim kazancKayipOrani(12) As Double
        Dim kazancKullanimFaktoru(12) As Double

        Dim i As Integer

        For i = 0 To 11
            ''initialization
            GunesIsiKazanci(i) = 0
        Next

        ''YAPI ELEMANLARI========================================================================
        Try
            ' Each query block opens cn only if it is closed. It closes cn again on success, so
            ' the next block starts from the same state.
            If cn.State = ConnectionState.Closed Then cn.Open()

            ' Rows of type IT and ID are left out, so they add nothing to the losses or to
            ' totalAlan. Only project 1 is read.
            sorgu = "SELECT * FROM TMP_YAPI_ELEMANLARI WHERE PROJE_ID = 1 AND TIPI <> 'IT' AND TIPI <> 'ID' "

            Dim cmd As New OleDbCommand(sorgu, cn)
            Dim oleAdpYapiEleman As New OleDbDataAdapter(cmd)
            ' Rows land in the typed table TMP_YAPI_ELEMANLARI. The loop below reads them through
            ' Tables(0), which assumes that table is the dataset's first.
            oleAdpYapiEleman.Fill(ds, "TMP_YAPI_ELEMANLARI")

            Dim dr As dsYapiElemanlari.TMP_YAPI_ELEMANLARIRow

            Dim tipFaktoru As Double

            ' On an empty result the loop does nothing, and QYapiElemani and this category's area
            ' stay 0.
            For r As Integer = 0 To ds.Tables(0).Rows.Count - 1
                dr = ds.Tables(0).Rows(r)

                ' ALAN and U_DEGERI are converted by virgulToNokta before any arithmetic. The same
                ' conversion is used for every numeric column in this function.
                alan = virgulToNokta(dr.ALAN)
                uDeger = virgulToNokta(dr.U_DEGERI)

                ' tipFaktoru is reset to 1 for every row, so a type code not listed in the Select
                ' keeps full weight and never inherits the previous row's factor.
                tipFaktoru = 1

                Select Case dr.TIPI
                    Case "DO"
                        tipFaktoru = 0.5
                    Case "CC"
                        tipFaktoru = 0.8
                    Case "TT"
                        tipFaktoru = 0.5
                    Case "TO"
                        tipFaktoru = 0.5
                    Case "DT"
                        tipFaktoru = 0.5
                End Select

                ' Each row adds area times U value times the type factor. For example, a DO row
                ' with area 20 and U value 0.5 adds 20 × 0.5 × 0.5 = 5.
                QYapiElemani = QYapiElemani + (alan * uDeger * tipFaktoru)
                ' The raw area is added without the type factor, so a DO row of 20 still adds 20
                ' to totalAlan.
                totalAlan = totalAlan + alan
            Next r

            cn.Close()

        Catch ex As Exception
            ' After a failed query the message is shown and the error goes on to the caller: Q and
            ' Q' without that category's losses and areas would be wrong.
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
            Throw
        End Try


        ''Kapılar========================================================================
        Try
            ' The door block follows the same open, fill, sum and close pattern as the element
            ' block, but with no type factor.
            If cn.State = ConnectionState.Closed Then cn.Open()

            sorgu = "SELECT * FROM TMP_KAPI WHERE PROJE_ID = 1"

            Dim cmd As New OleDbCommand(sorgu, cn)
            Dim oleAdpKapi As New OleDbDataAdapter(cmd)
            oleAdpKapi.Fill(dsK, "KAPI")

            Dim drK As dsKapi.KAPIRow
            For r As Integer = 0 To dsK.Tables(0).Rows.Count - 1
                drK = dsK.Tables(0).Rows(r)

                alan = virgulToNokta(drK.TOPLAM_ALAN)
                uDeger = virgulToNokta(drK.U_DEGERI)

                ' A door with TOPLAM_ALAN 2 and U value 3 adds 2 × 3 = 6 to QKapi and 2 to
                ' totalAlan.
                QKapi = QKapi + (alan * uDeger)
                totalAlan = totalAlan + alan
            Next r

            cn.Close()

        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
            Throw
        End Try

        ''Pencereler========================================================================
        Try
            ' Windows are summed in the same way. dsP is kept after this block because the
            ' solar-gain loop iterates over it again.
            If cn.State = ConnectionState.Closed Then cn.Open()

            sorgu = "SELECT * FROM TMP_PENCERE WHERE PROJE_ID = 1"

            Dim cmd As New OleDbCommand(sorgu, cn)
            Dim oleAdpPencere As New OleDbDataAdapter(cmd)
            oleAdpPencere.Fill(dsP, "PENCERE")

            Dim drP As dsPencere.PENCERERow
            For r As Integer = 0 To dsP.Tables(0).Rows.Count - 1
                drP = dsP.Tables(0).Rows(r)

                alan = virgulToNokta(drP.TOPLAM_ALAN)
                uDeger = virgulToNokta(drP.U_DEGERI)

                ' A window with TOPLAM_ALAN 4 and U value 1.8 adds 4 × 1.8 = 7.2 to QPencere and 4
                ' to totalAlan.
                QPencere = QPencere + (alan * uDeger)
                totalAlan = totalAlan + alan
            Next r

            cn.Close()

        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
            Throw
        End Try

        ' QH1 is the transmission part of HToplam. It has to be computed after all three sums
        ' above are complete.
        QH1 = QYapiElemani + QPencere + QKapi

        ''Havalandirma========================================================================
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()

            ' Unlike the other three queries, this one has no PROJE_ID condition.
            sorgu = "SELECT * FROM TMP_HAVALANDIRMA "

            Dim cmd As New OleDbCommand(sorgu, cn)
            Dim oleAdpHav As New OleDbDataAdapter(cmd)
            oleAdpHav.Fill(dsH, "HAVALANDIRMA")

            Dim drH As dsHavalandirma.HAVALANDIRMARow
            For r As Integer = 0 To dsH.Tables(0).Rows.Count - 1
                drH = dsH.Tables(0).Rows(r)

                QH2 = virgulToNokta(drH.ISI_KAYBI)
            Next r

            cn.Close()

        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
            Throw
        End Try

        ' HToplam is fixed from here on. The ratio loop, the demand loop and the report cells all
        ' read this one value.
        HToplam = QH2 + QH1

        ' The internal gain is the same for every month. For example, fiIc 5 and brutHacim 1000
        ' give 5 × 1000 × 0.32 = 1600. Both values pass through a string conversion and
        ' virgulToNokta before the product.
        icIsiKazanci = virgulToNokta(CType(AppMgr.fiIc, String)) * virgulToNokta(CType(AppMgr.brutHacim, String)) * 0.32

        ' tde supplies the twelve monthly values, at indexes 0 to 11, that are compared with
        ' AppMgr.Ti and subtracted from it in every monthly formula.
        tde = GetTDis()
        vdeg = GetIYon(2)
        pkda = GetIYon(1)
        phv = GetIYon(3)
        pvda = GetIYon(3)

        Dim pencere_id As Integer = 0
        ' gecirgenlik is declared as Object but always receives a Double from CDbl, so the product
        ' in the solar loop is computed from numbers.
        Dim gecirgenlik As Object = 0

        ' Publishes the summed area of elements, doors and windows for use elsewhere.
        AppMgr.netAlan = totalAlan

        ' Iterates dsP as filled by the window query above.
        For w As Integer = 0 To dsP.Tables(0).Rows.Count - 1
            ' Each row is cast to the typed window row so that PENCERE_ID and GECIRME_FAKTORU can
            ' be read by name.
            Dim dr3 As dsPencere.PENCERERow = DirectCast(dsP.Tables(0).Rows(w), dsPencere.PENCERERow)

            pencere_id = dr3.PENCERE_ID
            gecirgenlik = CDbl(virgulToNokta(dr3.GECIRME_FAKTORU))
            ' getPencereYon returns the direction rows for this one window. Its result replaces
            ' dsPY on every pass of the outer loop.
            dsPY = getPencereYon(pencere_id)

            Dim alanP As Double = 0
            Dim golgeP As Double = 0
            Dim vdegP As Double() = Nothing
            For s As Integer = 0 To dsPY.Tables(0).Rows.Count - 1

                Dim dr4 As dsPencereYon.PENCERE_YONRow = DirectCast(dsPY.Tables(0).Rows(s), dsPencereYon.PENCERE_YONRow)
                ' A row whose ALAN text is exactly "0" is skipped. Any other zero spelling still
                ' passes, but it adds nothing because alanP multiplies the term.
                If dr4.ALAN <> "0" Then

                    alanP = virgulToNokta(dr4.ALAN)
                    golgeP = virgulToNokta(dr4.GOLGE_FAKTORU)

                    ' vdegP is the monthly array that GetIYon returns for this row's YON_ID.
                    ' Indexes 0 to 11 are read, so the array must cover twelve months.
                    vdegP = GetIYon(CInt(dr4.YON_ID))

                    For i = 0 To 11
                        ' Each month gains shade factor × transmission factor × monthly value ×
                        ' area × 0.8. For example, 0.5 × 0.75 × 100 × 2 × 0.8 = 60. Gains from
                        ' every direction of every window are added into the same month.
                        GunesIsiKazanci(i) = GunesIsiKazanci(i) + (golgeP * gecirgenlik * vdegP(i) * alanP * 0.8)
                    Next
                End If

            Next

        Next

        ' Closing a connection that is already closed does nothing, so this line is harmless after
        ' the query blocks.
        cn.Close()

        ''start calculations To form kazancKayipOrani and deltaT ===========================================

        Dim m As Integer = 0
        ' γ is the month's total gain divided by its loss, HToplam × (Ti − tde). For example,
        ' gains of 1600 + 400, H = 200, Ti = 19 and tde = 9 give 2000 / 2000 = 1.0. Months where
        ' tde is equal to or above Ti get -1 and never divide.
        While m <= 11
            If tde(m) < AppMgr.Ti Then
                Dim toplam As Double = icIsiKazanci + GunesIsiKazanci(m)
                Dim payda As Double = HToplam * (AppMgr.Ti - tde(m))
                kazancKayipOrani(m) = toplam / payda
            Else
                kazancKayipOrani(m) = -1
            End If
            m = m + 1
        End While

        ' Produces the same γ values as the loop above. If the formula changes, both loops must
        ' stay the same.
        Dim n As Integer = 0
        While n <= 11
            If tde(n) < AppMgr.Ti Then
                Dim toplam As Double = icIsiKazanci + GunesIsiKazanci(n)
                Dim payda As Double = HToplam * (AppMgr.Ti - tde(n))
                kazancKayipOrani(n) = toplam / payda
            Else
                kazancKayipOrani(n) = -1
            End If
            n = n + 1
        End While

        ' The utilisation factor is 1 − e^(−1/γ). For example, γ = 1.0 gives 1 − 0.368 ≈ 0.632,
        ' and γ = 0.5 gives 1 − e^(−2) ≈ 0.865. A -1 marker, or any γ of 2.5 or more, sets the
        ' factor to -1, and that month is left out of the demand.
        Dim p As Integer = 0
        While p <= 11
            If kazancKayipOrani(p) = -1.0 Then
                kazancKullanimFaktoru(p) = -1
            ElseIf kazancKayipOrani(p) >= 2.5 Then
                kazancKullanimFaktoru(p) = -1
            Else
                kazancKullanimFaktoru(p) = (1.0 - (Math.E ^ ((-1 / kazancKayipOrani(p)))))
            End If
            p = p + 1
        End While

        Dim ay As Integer = 0
        While ay <= 11
            ' A month where tde equals Ti is also skipped, because its γ of -1 has already set the
            ' factor to -1. So the > test here and the < test above never disagree.
            If tde(ay) > AppMgr.Ti Or kazancKullanimFaktoru(ay) = -1.0 Then
                QH = QH + 0.0
            Else
                ' Using the example values above, 2592 × (200 × 10 − 0.632 × 2000) = 2592 × 736 =
                ' 1,907,712 is added for that month. Report column 9 repeats this expression, so
                ' the two must change together.
                QH = QH + (2592 * (HToplam * (AppMgr.Ti - tde(ay)) - (kazancKullanimFaktoru(ay) * (icIsiKazanci + GunesIsiKazanci(ay)))))
            End If
            ay = ay + 1
        End While

        ' QH of 1,907,712 gives 1,907,712 × 0.278 × 0.001 ≈ 530.34 in QHkWh.
        QHkWh = QH * 0.278 * 0.001

        Dim QYil As Double

        ' The divisor depends on tavan. "B" divides by brutHacim; "K" divides by brutHacim × 0.32,
        ' rounded to two places. Any other value leaves QYil at 0.
        If AppMgr.tavan = "B" Then
            QYil = QHkWh / virgulToNokta(AppMgr.brutHacim)
        ElseIf AppMgr.tavan = "K" Then
            ' The rounded product goes through noktaToVirgul and back through virgulToNokta below.
            ' For brutHacim 1000, the divisor is 320.00.
            Dim kullanimAlani As String = noktaToVirgul(CType(Math.Round((virgulToNokta(AppMgr.brutHacim) * 0.32), 2), String))
            QYil = QHkWh / virgulToNokta(kullanimAlani)
        End If

        'Q_Prime Calculation
        Dim Q_Prime As Double = 0
        ' A_Bina is the summed area over brutHacim. For example, 500 / 1000 = 0.5. The result
        ' picks the band below and is also returned rounded.
        Dim A_Bina As Double = totalAlan / AppMgr.brutHacim

        ' Q_Prime has three bands: a fixed value at or below 0.2, a fixed value at or above 1.05,
        ' and a straight line in between. For example, tavan "B", bolge 2 and A_Bina 0.5 give 22.4
        ' × 0.5 + 7.8 = 19.0. A bolge outside 1 to 4 leaves Q_Prime at 0.
        If AppMgr.tavan = "B" Then
            If A_Bina <= 0.2 Then
                Select Case AppMgr.bolge
                    Case 1
                        Q_Prime = 6.2
                    Case 2
                        Q_Prime = 12.3
                    Case 3
                        Q_Prime = 16.6
                    Case 4
                        Q_Prime = 21.6
                End Select
            ElseIf A_Bina >= 1.05 Then
                Select Case AppMgr.bolge
                    Case 1
                        Q_Prime = 18.2
                    Case 2
                        Q_Prime = 31.3
                    Case 3
                        Q_Prime = 37.3
                    Case 4
                        Q_Prime = 44.1
                End Select
            Else
                Select Case AppMgr.bolge
                    Case 1
                        Q_Prime = (14.1 * A_Bina) + 3.4
                    Case 2
                        Q_Prime = (22.4 * A_Bina) + 7.8
                    Case 3
                        Q_Prime = (24.4 * A_Bina) + 11.7
                    Case 4
                        Q_Prime = (26.5 * A_Bina) + 16.3
                End Select
            End If
        ElseIf AppMgr.tavan = "K" Then
            ' The "K" branch uses the same band edges with its own constants. For example, bolge 3
            ' and A_Bina 0.5 give 76.3 × 0.5 + 36.4 = 74.55.
            If A_Bina <= 0.2 Then
                Select Case AppMgr.bolge
                    Case 1
                        Q_Prime = 19.2
                    Case 2
                        Q_Prime = 38.4
                    Case 3
                        Q_Prime = 51.7
                    Case 4
                        Q_Prime = 67.3
                End Select
            ElseIf A_Bina >= 1.05 Then
                Select Case AppMgr.bolge
                    Case 1
                        Q_Prime = 56.7
                    Case 2
                        Q_Prime = 97.9
                    Case 3
                        Q_Prime = 116.5
                    Case 4
                        Q_Prime = 137.6
                End Select
            Else
                Select Case AppMgr.bolge
                    Case 1
                        Q_Prime = (44.1 * A_Bina) + 10.4
                    Case 2
                        Q_Prime = (70 * A_Bina) + 24.4
                    Case 3
                        Q_Prime = (76.3 * A_Bina) + 36.4
                    Case 4
                        Q_Prime = (82.8 * A_Bina) + 50.7
                End Select
            End If
        End If

        ' Everything in this block only formats values that are already computed. The returned
        ' array is the same whether or not the report is built.
        If word = "1" Then


            Dim uygulamaDizini As String = App_Path()

            ' The template must sit in doc_templates under App_Path. Loading the Document throws
            ' if the file is missing, and that exception leaves this function.
            Dim sablon As String = uygulamaDizini & "\doc_templates\YillikIsitmaEnerjisiIhtiyaciSablon.doc"

            ''load the doc
            Dim doc As New Aspose.Words.Document(sablon)
            Dim oDB As New Aspose.Words.DocumentBuilder(doc)

            oDB.PageSetup.Orientation = Aspose.Words.Orientation.Portrait

            ' The cursor moves to the tablo merge field, so the whole table is built at that spot
            ' in the template.
            oDB.MoveToMergeField("tablo")

            oDB.Font.ClearFormatting()
            oDB.ParagraphFormat.ClearFormatting()


            ' The font and paragraph settings made here carry over to every cell inserted after
            ' them until a cell changes them.
            oDB.InsertParagraph()
            oDB.Font.Size = 10
            oDB.ParagraphFormat.LineSpacing = 15
            oDB.Font.Name = "Arial"
            oDB.Font.Bold = False
            oDB.ParagraphFormat.Alignment = ParagraphAlignment.Center

            oDB.RowFormat.AllowAutoFit = True

            ''add cell borders
            oDB.CellFormat.Borders(Aspose.Words.BorderType.Bottom).LineStyle = Aspose.Words.LineStyle.Single
            oDB.CellFormat.Borders(Aspose.Words.BorderType.Left).LineStyle = Aspose.Words.LineStyle.Single
            oDB.CellFormat.Borders(Aspose.Words.BorderType.Right).LineStyle = Aspose.Words.LineStyle.Single
            oDB.CellFormat.Borders(Aspose.Words.BorderType.Top).LineStyle = Aspose.Words.LineStyle.Single

            oDB.CellFormat.Borders(Aspose.Words.BorderType.Bottom).LineStyle = Aspose.Words.LineStyle.Single
            ' The border style and width are set once on CellFormat, and each cell inserted later
            ' inherits them.
            oDB.CellFormat.Borders.LineWidth = 1.0
            oDB.CellFormat.Borders(Aspose.Words.BorderType.Left).LineStyle = Aspose.Words.LineStyle.Single
            oDB.CellFormat.Borders(Aspose.Words.BorderType.Right).LineStyle = Aspose.Words.LineStyle.Single
            oDB.CellFormat.Borders(Aspose.Words.BorderType.Top).LineStyle = Aspose.Words.LineStyle.Single

            Dim satir As Integer = 0
            Dim kolon As Integer = 0

            ' The table has 16 rows of 10 cells each. Rows 0 to 3 are header lines and rows 4 to
            ' 15 are the months, so satir − 4 gives the month index 0 to 11 used in every data
            ' cell.
            For satir = 0 To 15
                For kolon = 0 To 9
                    ' Each column case inserts exactly one cell per row. CellFormat merge and
                    ' width settings persist from cell to cell, so every merge flag set here stays
                    ' in force until a later cell resets it.
                    Select Case kolon
                        Case 0
                            oDB.InsertCell()
                            oDB.ParagraphFormat.Alignment = ParagraphAlignment.Center
                            oDB.CellFormat.Width = ConvertUtil.InchToPoint(0.9)
                            oDB.CellFormat.VerticalAlignment = CellVerticalAlignment.Center

                            oDB.ParagraphFormat.Alignment = ParagraphAlignment.Left

                            Select Case satir
                                Case 0
                                    ' Rows 0 to 3 of column 0 form one vertical merge titled
                                    ' Aylar. Row 4 sets None, so the month names start unmerged
                                    ' cells.
                                    oDB.CellFormat.VerticalMerge = CellMerge.First
                                    oDB.Font.Bold = True
                                    oDB.Write("Aylar")
                                Case 1
                                    oDB.CellFormat.VerticalMerge = CellMerge.Previous
                                Case 2
                                    oDB.CellFormat.VerticalMerge = CellMerge.Previous
                                Case 3
                                    oDB.CellFormat.VerticalMerge = CellMerge.Previous
                                Case 4
                                    oDB.CellFormat.VerticalMerge = CellMerge.None
                                    oDB.Font.Bold = True
                                    oDB.Write("Ocak")
                                Case 5
                                    oDB.Font.Bold = True
                                    oDB.Write("Şubat")
                                Case 6
                                    oDB.Font.Bold = True
                                    oDB.Write("Mart")
                                Case 7
                                    oDB.Font.Bold = True
                                    oDB.Write("Nisan")
                                Case 8
                                    oDB.Font.Bold = True
                                    oDB.Write("Mayıs")
                                Case 9
                                    oDB.Font.Bold = True
                                    oDB.Write("Haziran")
                                Case 10
                                    oDB.Font.Bold = True
                                    oDB.Write("Temmuz")
                                Case 11
                                    oDB.Font.Bold = True
                                    oDB.Write("Ağustos")
                                Case 12
                                    oDB.Font.Bold = True
                                    oDB.Write("Eylül")
                                Case 13
                                    oDB.Font.Bold = True
                                    oDB.Write("Ekim")
                                Case 14
                                    oDB.Font.Bold = True
                                    oDB.Write("Kasım")
                                Case 15
                                    oDB.Font.Bold = True
                                    oDB.Write("Aralık")
                            End Select

                        Case 1
                            Select Case satir
                                Case 0
                                    oDB.Font.Size = 10
                                    oDB.InsertCell()
                                    oDB.ParagraphFormat.Alignment = ParagraphAlignment.Center
                                    oDB.CellFormat.Width = ConvertUtil.InchToPoint(1.0)
                                    oDB.Font.Bold = True
                                    ' Row 0 starts a horizontal merge across columns 1 to 3.
                                    ' Columns 2 and 3 continue it with Previous.
                                    oDB.CellFormat.HorizontalMerge = CellMerge.First
                                    oDB.Write("Isı Kaybı")
                                Case 1
                                    oDB.Font.Size = 10
                                    oDB.InsertCell()
                                    oDB.ParagraphFormat.Alignment = ParagraphAlignment.Center
                                    oDB.CellFormat.Width = ConvertUtil.InchToPoint(1.0)
                                    oDB.Font.Bold = True
                                    ' Setting VerticalMerge to None clears the Previous that
                                    ' column 0 set on this row, so the other cells of rows 1 to 3
                                    ' are not merged vertically.
                                    oDB.CellFormat.VerticalMerge = CellMerge.None
                                    oDB.Write("Özgül Isı Kaybı")
                                Case 2
                                    oDB.InsertCell()
                                    oDB.ParagraphFormat.Alignment = ParagraphAlignment.Center
                                    oDB.CellFormat.Width = ConvertUtil.InchToPoint(1.0)
                                    oDB.Font.Bold = True
                                    oDB.CellFormat.VerticalMerge = CellMerge.None
                                    oDB.Font.Size = "7"
                                    oDB.Write("H=H")
                                    oDB.Font.Subscript = True
                                    oDB.Write("i")
                                    oDB.Font.Subscript = False
                                    oDB.Write(" + H")
                                    oDB.Font.Subscript = True
                                    oDB.Write("v")
                                    oDB.Font.Subscript = False
                                    oDB.Font.Size = "12"
                                Case 3
                                    oDB.InsertCell()
                                    oDB.ParagraphFormat.Alignment = ParagraphAlignment.Center
                                    oDB.CellFormat.Width = ConvertUtil.InchToPoint(1.0)
                                    oDB.Font.Bold = True
                                    oDB.Font.Size = "8"
                                    oDB.CellFormat.VerticalMerge = CellMerge.None
                                    oDB.Write("(W/K)")
                                    oDB.Font.Size = "10"
                                Case Else
                                    oDB.Font.Size = 10
                                    oDB.InsertCell()
                                    oDB.ParagraphFormat.Alignment = ParagraphAlignment.Center
                                    oDB.CellFormat.Width = ConvertUtil.InchToPoint(1.0)
                                    oDB.Font.Bold = False
                                    ' The same rounded HToplam appears on every month row, because
                                    ' H does not depend on the month.
                                    oDB.Write(noktaToVirgul(Math.Round(HToplam)))
                            End Select
                        Case 2
                            oDB.Font.Size = 10
                            oDB.InsertCell()
                            oDB.CellFormat.Width = ConvertUtil.InchToPoint(1.0)
                            Select Case satir
                                Case 0
                                    oDB.Font.Bold = True
                                    oDB.CellFormat.HorizontalMerge = CellMerge.Previous
                                    oDB.Write("")
                                Case 1
                                    oDB.Font.Bold = True
                                    oDB.Write("Sıcaklık Farkı")
                                Case 2
                                    oDB.Font.Bold = True
                                    oDB.Font.Size = "8"
                                    oDB.Write("T")
                                    oDB.Font.Subscript = True
                                    oDB.Write("i")
                                    oDB.Font.Subscript = False
                                    oDB.Write(" - T")
                                    oDB.Font.Subscript = True
                                    oDB.Write("d")
                                    oDB.Font.Subscript = False
                                    oDB.Font.Size = "10"
                                Case 3
                                    oDB.Font.Size = "8"
                                    oDB.Write("(K,")
                                    oDB.Font.Superscript = True
                                    oDB.Write("o")
                                    oDB.Font.Superscript = False
                                    oDB.Write("C)")
                                    oDB.Font.Size = "10"
                                Case Else
                                    oDB.Font.Bold = False
                                    ' A month where Ti is not above tde shows a "Td yüksek" note
                                    ' instead of a temperature difference.
                                    If AppMgr.Ti > tde(satir - 4) Then
                                        Dim temp As String = noktaToVirgul(Math.Round(AppMgr.Ti - tde(satir - 4), 2))
                                        oDB.Write(temp)
                                    Else
                                        oDB.Font.Size = "7"
                                        oDB.Write("Td yüksek")
                                        oDB.Font.Size = "10"
                                    End If
                            End Select
                        Case 3
                            oDB.InsertCell()
                            oDB.CellFormat.Width = ConvertUtil.InchToPoint(1.0)
                            Select Case satir
                                Case 0
                                    oDB.CellFormat.HorizontalMerge = CellMerge.Previous
                                    oDB.Write(" ")
                                Case 1
                                    oDB.Font.Bold = True
                                    oDB.Write("Isı Kayıpları")
                                Case 2
                                    oDB.Font.Bold = True
                                    oDB.Font.Size = "8"
                                    oDB.Write("H(T")
                                    oDB.Font.Subscript = True
                                    oDB.Write("i")
                                    oDB.Font.Subscript = False
                                    oDB.Write(" - T")
                                    oDB.Font.Subscript = True
                                    oDB.Write("d")
                                    oDB.Font.Subscript = False
                                    oDB.Write(")")
                                    oDB.Font.Size = "10"
                                Case 3
                                    oDB.Font.Bold = True
                                    oDB.Font.Size = "8"
                                    oDB.Write("(W)")
                                    oDB.Font.Size = "10"
                                Case Else
                                    If AppMgr.Ti > tde(satir - 4) Then
                                        Dim temp As String = noktaToVirgul(Math.Round(HToplam * (AppMgr.Ti - tde(satir - 4))))
                                        ' The rounded number is formatted with grouping and no
                                        ' decimals, then any comma becomes a dot. Under a culture
                                        ' that groups with commas, 12345 becomes "12,345" and then
                                        ' "12.345".
                                        temp = FormatNumber(temp, 0, TriState.False, TriState.True, TriState.UseDefault)
                                        temp = temp.Replace(",", ".")
                                        oDB.Write(temp)
                                    Else
                                        oDB.Write("(-)")
                                    End If
                            End Select
                        Case 4
                            oDB.InsertCell()
                            oDB.CellFormat.Width = ConvertUtil.InchToPoint(0.9)
                            Select Case satir
                                Case 0
                                    oDB.Font.Bold = True
                                    oDB.CellFormat.HorizontalMerge = CellMerge.None
                                    ' Setting HorizontalMerge to None and then First ends the
                                    ' group of columns 1 to 3 and opens a new one across columns 4
                                    ' to 6 for the gains header.
                                    oDB.CellFormat.HorizontalMerge = CellMerge.First
                                    oDB.Write("Isı Kazançları")
                                Case 1
                                    oDB.Font.Bold = True
                                    oDB.Write("İç Isı Kazancı")
                                Case 2
                                    oDB.Font.Bold = True
                                    oDB.Font.Size = "8"
                                    ' The letter is written in the Symbol font so that it shows as
                                    ' a Greek capital phi. The font is switched back to Arial
                                    ' before the subscript.
                                    oDB.Font.Name = "Symbol"
                                    oDB.Write("F")
                                    oDB.Font.Name = "Arial"
                                    oDB.Font.Subscript = True
                                    oDB.Write("i")
                                    oDB.Font.Subscript = False
                                    oDB.Font.Size = "10"
                                Case 3
                                    oDB.Font.Bold = True
                                    oDB.Font.Size = "8"
                                    oDB.Write("(W)")
                                    oDB.Font.Size = "10"
                                Case Else
                                    oDB.Font.Bold = False
                                    ' The internal gain is constant, so every month row shows the
                                    ' same rounded value.
                                    Dim temp As String = noktaToVirgul(Math.Round(icIsiKazanci))
                                    temp = FormatNumber(temp, 0, TriState.False, TriState.True, TriState.UseDefault)
                                    temp = temp.Replace(",", ".")
                                    oDB.Write(temp)
                            End Select
                        Case 5
                            oDB.InsertCell()
                            oDB.CellFormat.Width = ConvertUtil.InchToPoint(1.0)
                            Select Case satir
                                Case 0
                                    oDB.Font.Bold = True
                                    oDB.CellFormat.HorizontalMerge = CellMerge.Previous
                                    oDB.Write(" ")
                                Case 1
                                    oDB.Font.Bold = True
                                    oDB.Write("Güneş Enerjisi Kazanci")
                                Case 2
                                    oDB.Font.Bold = True
                                    oDB.Font.Size = "8"
                                    oDB.Font.Name = "Symbol"
                                    oDB.Write("F")
                                    oDB.Font.Name = "Arial"
                                    oDB.Font.Subscript = True
                                    oDB.Write("g")
                                    oDB.Font.Subscript = False
                                    oDB.Font.Size = "10"
                                Case 3
                                    oDB.Font.Bold = True
                                    oDB.Font.Size = "8"
                                    oDB.Write("W")
                                    oDB.Font.Size = "10"
                                Case Else
                                    oDB.Font.Bold = False
                                    ' Unlike the internal gain, the solar gain is read per month
                                    ' through satir − 4.
                                    Dim temp As String = noktaToVirgul(Math.Round(GunesIsiKazanci(satir - 4)))
                                    temp = FormatNumber(temp, 0, TriState.False, TriState.True, TriState.UseDefault)
                                    temp = temp.Replace(",", ".")
                                    oDB.Write(temp)
                            End Select


                        Case 6
                            oDB.InsertCell()
                            oDB.CellFormat.Width = ConvertUtil.InchToPoint(0.8)
                            Select Case satir
                                Case 0
                                    oDB.CellFormat.HorizontalMerge = CellMerge.Previous
                                    oDB.Write(" ")
                                Case 1
                                    oDB.Font.Bold = True
                                    oDB.Write("Toplam")
                                Case 2
                                    oDB.Font.Bold = True
                                    oDB.Font.Size = "8"
                                    oDB.Font.Name = "Symbol"
                                    oDB.Write("F")
                                    oDB.Font.Name = "Arial"
                                    oDB.Font.Subscript = True
                                    oDB.Write("T")
                                    oDB.Font.Subscript = False
                                    oDB.Write("=")
                                    oDB.Font.Name = "Symbol"
                                    oDB.Write("F")
                                    oDB.Font.Name = "Arial"
                                    oDB.Font.Subscript = True
                                    oDB.Write("i")
                                    oDB.Font.Subscript = False
                                    oDB.Font.Name = "Arial"
                                    oDB.Write("+")
                                    oDB.Font.Name = "Symbol"
                                    oDB.Write("F")
                                    oDB.Font.Name = "Arial"
                                    oDB.Font.Subscript = True
                                    oDB.Write("g")
                                    oDB.Font.Subscript = False
                                    oDB.Font.Size = "10"
                                Case 3
                                    oDB.Font.Bold = True
                                    oDB.Font.Size = "8"
                                    oDB.Write("(W)")
                                    oDB.Font.Size = "10"
                                Case Else
                                    oDB.Font.Bold = False
                                    ' This total is the same numerator that the ratio loop divides
                                    ' by the monthly loss.
                                    Dim temp As String = noktaToVirgul(Math.Round(icIsiKazanci + GunesIsiKazanci(satir - 4)))
                                    temp = FormatNumber(temp, 0, TriState.False, TriState.True, TriState.UseDefault)
                                    temp = temp.Replace(",", ".")
                                    oDB.Write(temp)
                            End Select

                        Case 7
                            oDB.InsertCell()
                            oDB.CellFormat.Width = ConvertUtil.InchToPoint(0.6)
                            Select Case satir
                                Case 0
                                    oDB.Font.Bold = True
                                    ' HorizontalMerge None ends the gains group from column 6.
                                    ' VerticalMerge First, followed by Previous in row 1, joins
                                    ' rows 0 and 1 of column 7. Columns 8 and 9 repeat this
                                    ' pattern.
                                    oDB.CellFormat.HorizontalMerge = CellMerge.None
                                    oDB.CellFormat.VerticalMerge = CellMerge.First
                                    oDB.Write("KKO")
                                Case 1
                                    oDB.Font.Bold = True
                                    oDB.CellFormat.VerticalMerge = CellMerge.Previous
                                    oDB.Write("")
                                Case 2
                                    oDB.Font.Bold = True
                                    oDB.Font.Size = "8"
                                    oDB.CellFormat.VerticalMerge = CellMerge.None
                                    oDB.Font.Name = "Symbol"
                                    oDB.Write("g")
                                    oDB.Font.Name = "Arial"
                                    oDB.Font.Size = "10"
                                Case 3
                                    oDB.Font.Bold = True
                                    oDB.Font.Size = "8"
                                    oDB.Write("(-)")
                                    oDB.Font.Size = "10"
                                Case Else
                                    oDB.Font.Bold = False
                                    If kazancKayipOrani(satir - 4) <> -1 Then

                                        Dim temp As String
                                        ' The ratio is rounded to two places. When only one digit
                                        ' follows the comma, a zero is added, so "0,5" has length
                                        ' 3 with the comma at 1, and becomes "0,50".
                                        temp = noktaToVirgul(Math.Round(kazancKayipOrani(satir - 4), 2))
                                        Dim virgulYeri As Integer = temp.IndexOf(",")
                                        If temp.Length - virgulYeri = 2 And virgulYeri > 0 Then
                                            temp += "0"
                                        End If
                                        oDB.Write(temp)
                                    Else
                                        oDB.Write("(-)")
                                    End If
                            End Select
                        Case 8
                            oDB.InsertCell()
                            oDB.CellFormat.Width = ConvertUtil.InchToPoint(1.0)
                            Select Case satir
                                Case 0
                                    oDB.Font.Bold = True
                                    oDB.CellFormat.VerticalMerge = CellMerge.First
                                    oDB.Write("Kazanç Kullanım Faktörü")
                                Case 1
                                    oDB.Font.Bold = True
                                    oDB.CellFormat.VerticalMerge = CellMerge.Previous
                                    oDB.Write("")
                                Case 2
                                    oDB.Font.Bold = True
                                    oDB.Font.Size = "8"
                                    oDB.CellFormat.VerticalMerge = CellMerge.None
                                    oDB.Font.Name = "Symbol"
                                    oDB.Write("h")
                                    oDB.Font.Name = "Arial"
                                    oDB.Font.Subscript = True
                                    oDB.Write("ay")
                                    oDB.Font.Subscript = False
                                    oDB.Font.Size = "10"
                                Case 3
                                    oDB.Font.Bold = True
                                    oDB.Font.Size = "8"
                                    oDB.Write("(-)")
                                    oDB.Font.Size = "10"
                                Case Else
                                    oDB.Font.Bold = False
                                    If kazancKullanimFaktoru(satir - 4) <> -1 Then
                                        ' The factor is shown to three places, and flagged months
                                        ' show "(-)" as in the ratio column.
                                        oDB.Write(noktaToVirgul(Math.Round(kazancKullanimFaktoru(satir - 4), 3)))
                                    Else
                                        oDB.Write("(-)")
                                    End If
                            End Select
                        Case 9
                            oDB.InsertCell()
                            oDB.CellFormat.Width = ConvertUtil.InchToPoint(1.2)
                            Select Case satir
                                Case 0
                                    oDB.Font.Bold = True
                                    oDB.CellFormat.VerticalMerge = CellMerge.First
                                    oDB.Write("Isıtma Enerjisi İhtiyacı")
                                Case 1
                                    oDB.Font.Bold = True
                                    oDB.CellFormat.VerticalMerge = CellMerge.Previous
                                Case 2
                                    oDB.Font.Bold = True
                                    oDB.Font.Size = "8"
                                    oDB.CellFormat.VerticalMerge = CellMerge.None
                                    oDB.Write("Q")
                                    oDB.Font.Subscript = True
                                    oDB.Write("ay")
                                    oDB.Font.Subscript = False
                                    oDB.Font.Size = "10"

                                Case 3
                                    oDB.Font.Bold = True
                                    oDB.Font.Size = "8"
                                    oDB.Write("(kJ)")
                                    oDB.Font.Size = "10"
                                Case Else
                                    ' Right alignment carries over into the next row's first cell,
                                    ' and column 0 resets the alignment there.
                                    oDB.ParagraphFormat.Alignment = ParagraphAlignment.Right
                                    oDB.Font.Bold = False

                                    ' tempDeltaT is 0 when tde is above Ti. Otherwise it is Ti −
                                    ' tde. It feeds only the printed value below.
                                    Dim tempDeltaT As Double = 0.0
                                    If tde(satir - 4) > AppMgr.Ti Then
                                        tempDeltaT = 0.0

                                        If kazancKayipOrani(satir - 4) >= 2.5 Then
                                            tempDeltaT = 0.0
                                        End If
                                    Else
                                        tempDeltaT = AppMgr.Ti - tde(satir - 4)
                                    End If


                                    Dim tempAYCAL As Double = 0.0

                                    If kazancKullanimFaktoru(satir - 4) = -1 Then
                                        tempAYCAL = 0.0
                                    Else
                                        tempAYCAL = kazancKullanimFaktoru(satir - 4)
                                    End If

                                    ' A month with a -1 factor or a γ of 2.5 or more gets an empty
                                    ' cell. These are the same months the QH loop skips.
                                    If kazancKullanimFaktoru(satir - 4) = -1 Then
                                        oDB.Write("")
                                    ElseIf kazancKayipOrani(satir - 4) >= 2.5 Then
                                        oDB.Write("")
                                    Else

                                        ' This recomputes the monthly term from the QH loop. For
                                        ' example, using the numbers worked out there, the cell
                                        ' shows 1.907.712 after grouping.
                                        Dim tempQH As String = noktaToVirgul(Math.Round(2592 * (HToplam * tempDeltaT - (tempAYCAL * (icIsiKazanci + GunesIsiKazanci(satir - 4))))))

                                        tempQH = FormatNumber(tempQH, 0, TriState.False, TriState.True, TriState.UseDefault)
                                        tempQH = tempQH.Replace(",", ".")
                                        oDB.Write(tempQH)
                                    End If
                            End Select
                    End Select
                Next
                ' EndRow closes the row of ten cells. After row 15 the table holds all twelve
                ' months.
                oDB.EndRow()

            Next

            ''MailMerge con-----------------------------------

            Dim tarih As String = AppMgr.tarih
            Dim binaIsmi As String = AppMgr.binaAdi
            Dim bolge As String = CType(AppMgr.bolge, String)
            Dim sehir As String = AppMgr.il

            ' QPrime and Q are rounded to two places and converted by noktaToVirgul. YToplam and
            ' toplam are rounded to whole numbers and then grouped as in the table cells.
            Dim QPrime As String = noktaToVirgul(CType(Math.Round(Q_Prime, 2), String))
            Dim Q As String = noktaToVirgul(CType(Math.Round(QYil, 2), String))
            Dim YToplam As String = noktaToVirgul(CType(Math.Round(QHkWh), String))
            Dim toplam As String = noktaToVirgul(CType(Math.Round(QH), String))

            YToplam = FormatNumber(YToplam, 0, TriState.False, TriState.True, TriState.UseDefault)
            YToplam = YToplam.Replace(",", ".")

            toplam = FormatNumber(toplam, 0, TriState.False, TriState.True, TriState.UseDefault)
            toplam = toplam.Replace(",", ".")

            Dim proje_adi As String = AppMgr.projeAdi
            Dim yuzde60 As String = ""

            ' yuzde60 is filled only when AppMgr.camalama_kucukmu is False. Otherwise the field is
            ' merged with an empty string.
            If Not AppMgr.camalama_kucukmu Then
                yuzde60 = "TS 825 Özel durum 2'ye uygundur."
            End If

            ' Each Execute call fills one named field with one value. The fields are distinct, so
            ' the order of these calls does not change the result.
            doc.MailMerge.Execute(New String() {"tarih"}, New String() {tarih})
            doc.MailMerge.Execute(New String() {"bina_adi"}, New String() {binaIsmi})
            doc.MailMerge.Execute(New String() {"bolge"}, New String() {bolge})
            doc.MailMerge.Execute(New String() {"sehir"}, New String() {sehir})
            doc.MailMerge.Execute(New String() {"QPrime"}, New String() {QPrime})
            doc.MailMerge.Execute(New String() {"Q"}, New String() {Q})
            doc.MailMerge.Execute(New String() {"YToplam"}, New String() {YToplam})
            doc.MailMerge.Execute(New String() {"toplam"}, New String() {toplam})
            doc.MailMerge.Execute(New String() {"proje_adi"}, New String() {proje_adi})
            doc.MailMerge.Execute(New String() {"yuzde60"}, New String() {yuzde60})

            Dim Birim As String = ""

            Dim kurulusAd As String = AppMgr.kurulusAd
            Dim kurulusAdres1 As String = AppMgr.kurulusAdres1
            Dim kurulusAdres2 As String = AppMgr.kurulusAdres2
            Dim kurulusTel As String = AppMgr.kurulusTel
            Dim kurulusFaks As String = AppMgr.kurulusFaks
            Dim kurulusEPosta As String = AppMgr.kurulusEPosta

            doc.MailMerge.Execute(New String() {"kurulus"}, New String() {kurulusAd})
            doc.MailMerge.Execute(New String() {"adres1"}, New String() {kurulusAdres1})
            doc.MailMerge.Execute(New String() {"adres2"}, New String() {kurulusAdres2})
            doc.MailMerge.Execute(New String() {"telefon"}, New String() {kurulusTel})
            doc.MailMerge.Execute(New String() {"faks"}, New String() {kurulusFaks})
            doc.MailMerge.Execute(New String() {"eposta"}, New String() {kurulusEPosta})

            ' Chr(178) and Chr(179) are the superscript two and three characters in the default
            ' Windows code page. So each tavan value gets the unit that matches the divisor it
            ' used for QYil.
            If AppMgr.tavan = "K" Then
                Birim = "kWh / m" & Chr(178)
                doc.MailMerge.Execute(New String() {"PrimeBirim"}, New String() {Birim})
                doc.MailMerge.Execute(New String() {"QBirim"}, New String() {Birim})
            ElseIf AppMgr.tavan = "B" Then
                Birim = "kWh / m" & Chr(179)
                doc.MailMerge.Execute(New String() {"PrimeBirim"}, New String() {Birim})
                doc.MailMerge.Execute(New String() {"QBirim"}, New String() {Birim})
            End If

            Dim aciklama As String = ""

            ' The verdict compares the rounded strings that the report prints, not the raw
            ' Doubles. For example, QYil 50.004 and Q_Prime 50 both print 50,00 and take the equal
            ' branch.
            If (CDbl(virgulToNokta(Q)) < CDbl(virgulToNokta(QPrime))) Then
                aciklama = "Q < Q' olduğundan bu bina için yapılmış olan ısı yalıtım projesi TS 825 standardına uygundur."
                doc.MailMerge.Execute(New String() {"Aciklama"}, New String() {aciklama})
            ElseIf (CDbl(virgulToNokta(Q)) = CDbl(virgulToNokta(QPrime))) Then
                aciklama = "Q = Q' olduğundan bu bina için yapılmış olan ısı yalıtım projesi TS 825 standardına uygundur."
                doc.MailMerge.Execute(New String() {"Aciklama"}, New String() {aciklama})
            ElseIf (CDbl(virgulToNokta(Q)) > CDbl(virgulToNokta(QPrime))) Then
                aciklama = "Q > Q' olduğundan bu bina için yapılmış olan ısı yalıtım projesi TS 825 standardına uygun değildir!"
                doc.MailMerge.Execute(New String() {"Aciklama"}, New String() {aciklama})
            End If

            ' Camlama uses a fresh database read of CAMLAMA_KUCUKMU for project 1, not
            ' AppMgr.camalama_kucukmu. The value must be one CBool can convert.
            If Not CBool(Tekdeger("TMP_PROJE", "PROJE_ID", "1", "CAMLAMA_KUCUKMU")) Then
                ''camlamakucukdegilse
                doc.MailMerge.Execute(New String() {"Camlama"}, New String() {"TS 825 Özel durum 2'ye uygundur."})
            Else
                ''camlama kucukse
                doc.MailMerge.Execute(New String() {"Camlama"}, New String() {""})
            End If
            ''this Is Aspose's way of locking the document against editing 
            doc.Protect(Aspose.Words.ProtectionType.ReadOnly)

            ''save
            Dim dosyaAdi As String = "YillikIsitmaEnerjisiIhtiyaci.doc"
            ' The output name is fixed, so every run overwrites the previous report in the temp
            ' folder under uygulamaDizini.
            Dim dosyaYolu As String = uygulamaDizini & "temp\" & dosyaAdi

            ' A save failure shows the "open Word document" message with the error's own text.
            Try
                ' The saved file is protected by the ReadOnly setting applied just above. Because
                ' the failure is only shown in a message box, a save error does not stop the
                ' returned values.
                doc.Save(dosyaYolu)
            Catch ex As Exception
                MsgBox("Bu rapora ait açık bir Word Belgesi var!" & ex.Message)
            End Try


        End If
        ' The values are rounded only in the returned array. The report strings above did their
        ' own rounding from the unrounded values.
        QValues(0) = Math.Round(QYil, 2)
        QValues(1) = Math.Round(Q_Prime, 2)
        QValues(2) = Math.Round(A_Bina, 2)
        QValues(3) = Math.Round(QHkWh, 2)

        ''send
        Return QValues

    End Function

End Module
