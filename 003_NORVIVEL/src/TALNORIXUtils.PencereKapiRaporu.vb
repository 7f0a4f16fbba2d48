' Builds the window-and-door list report as a Word document and returns the path it was saved to.
' Window rows, the direction rows of each window and door rows are read over the shared connection
' cn and flattened into two DataTables. In each table, column 0 holds a row-kind code (B, B1, B2,
' A or Y) and the other columns hold the text for that row. The tables are then walked with an
' Aspose.Words DocumentBuilder at the template's "tablo" and "tablo2" merge fields, where the row
' kind decides bolding, horizontal merging and which columns are written. Header values, the two
' area totals and organisation details from AppMgr are filled in by mail merge, and the document
' is protected and saved.
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Math
Imports Aspose.Words
Imports Aspose.Words.Tables
Imports Aspose.Words.Reporting

Partial Module TALNORIXUtils

    ''' <summary>
    ''' The result is the full path of the saved report, and it is assigned only after doc.Save has
    ''' completed.
    ''' </summary>
    Public Function rptPencereKapiList() As String
        ' This setting is joined directly to AppMgr.userDB to form the data source, so any path
        ' separator between them has to come from one of the two values.
        Dim dbPath As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
        ' These are typed datasets. Later code reads Tables(0) of each one, so it relies on every
        ' Fill landing in the dataset's first table.
        Dim dsPencere As New dsPencere
        Dim dsYon As New dsPencereYon
        Dim dsKapi As New dsKapi
        Dim strSQL As String = ""
        ' The shared connection is closed first because an OleDbConnection does not allow its
        ' ConnectionString to be changed while it is open.
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        ' The connection uses the Jet 4.0 OLE DB provider against the file built from the
        ' configured path and the user database name.
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & dbPath & AppMgr.userDB & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        Dim pencereSayi As Integer = 0
        Dim yonSayi As Integer = 0
        Dim kapiSayi As Integer = 0
        ' Running totals are kept as Double. Each area is passed through virgulToNokta before it
        ' is added, and the totals are later turned back into text for the toplamPencere and
        ' toplamKapi fields.
        Dim toplamPencereAlan As Double = 0
        Dim toplamKapıAlan As Double = 0
        ' Window table. Each window adds, in this order: B (title), B1 (column captions), A
        ' (values) and B2 (direction captions), then one Y row per direction. The rendering loop
        ' below keys entirely on these codes.
        Dim data As New DataTable
        data.Columns.Add("0")
        data.Columns.Add("1")
        data.Columns.Add("2")
        data.Columns.Add("3")
        data.Columns.Add("4")
        ' Door table. Each door adds B (title), then B2 (captions), then B1 (values). Here B2
        ' carries the captions and B1 the values, the reverse of the window table, and the tablo2
        ' rendering loop follows this order.
        Dim data2 As New DataTable
        data2.Columns.Add("0")
        data2.Columns.Add("1")
        data2.Columns.Add("2")
        ' If any query or cast fails, its message is shown and execution continues after the Try,
        ' so the report is rendered from whatever rows were added before the failure.
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            'PENCERE
            strSQL = "SELECT * FROM TMP_PENCERE WHERE PROJE_ID = 1 ORDER BY SIRA_NO"
            ' The project id is fixed at 1, and rows are ordered by SIRA_NO so windows appear in
            ' their sequence order.
            Dim cmd As New OleDbCommand(strSQL, cn)
            Dim da As New OleDbDataAdapter(cmd)
            da.Fill(dsPencere, "PENCERE")
            pencereSayi = dsPencere.Tables(0).Rows.Count
            For p As Integer = 0 To pencereSayi - 1
                Dim pencereRow As dsPencere.PENCERERow
                With dsPencere.Tables(0)
                    ' The row is cast to the typed row so its columns can be read as properties
                    ' such as SIRA_NO and TOPLAM_ALAN.
                    pencereRow = CType(.Rows(p), dsPencere.PENCERERow)
                End With
                Dim rowp As DataRow = data.NewRow
                rowp(0) = "B"
                rowp(1) = "PENCERE - " & pencereRow.SIRA_NO
                rowp(2) = " "
                rowp(3) = " "
                rowp(4) = " "
                data.Rows.Add(rowp)
                Dim rowp1 As DataRow = data.NewRow
                rowp1(0) = "B1"
                rowp1(1) = "Toplam Alan"
                rowp1(2) = "U - Değeri"
                rowp1(3) = "Güneş Enerjisi Geçirme Faktörü (g)"
                rowp1(4) = " "
                data.Rows.Add(rowp1)
                Dim row As DataRow = data.NewRow
                row(0) = "A"
                ' The area text goes into the table as stored, while only the converted value
                ' feeds the running total.
                row(1) = pencereRow.TOPLAM_ALAN
                toplamPencereAlan = toplamPencereAlan + virgulToNokta(pencereRow.TOPLAM_ALAN)
                row(2) = pencereRow.U_DEGERI
                ' The factor is matched as text with a comma decimal. Only the exact strings
                ' "0,85", "0,75" and "0,5" get a named label; "0,50" or "0.5" fall to Case Else
                ' and render as "Kullanıcı Tanımlı - 0,50" or "Kullanıcı Tanımlı - 0.5".
                Select Case pencereRow.GECIRME_FAKTORU
                    Case "0,85"
                        row(3) = "Tek Katlı Cam (0,85)"
                    Case "0,75"
                        row(3) = "Çok Katlı Cam (0,75)"
                    Case "0,5"
                        row(3) = "<2W/m2K Üniteler (0,5)"
                    Case Else
                        row(3) = "Kullanıcı Tanımlı - " & pencereRow.GECIRME_FAKTORU
                End Select
                row(4) = " "
                data.Rows.Add(row)
                Dim rowp3 As DataRow = data.NewRow
                rowp3(0) = "B2"
                rowp3(1) = "Yönler"
                rowp3(2) = "Gölgelenme Faktörü"
                rowp3(3) = " "
                rowp3(4) = " "
                data.Rows.Add(rowp3)
                'YÖNLER
                dsYon.Tables(0).Rows.Clear()
                ' The ? placeholder is bound by position, since OleDb ignores parameter names;
                ' "PENCERE_ID" in AddWithValue is only a label.
                strSQL = "SELECT * FROM TMP_PENCERE_YON WHERE PROJE_ID = 1 AND PENCERE_ID = ? ORDER BY YON_ID"
                Dim cmd2 As New OleDbCommand(strSQL, cn)
                cmd2.Parameters.AddWithValue("PENCERE_ID", pencereRow.PENCERE_ID)
                Dim da2 As New OleDbDataAdapter(cmd2)
                da2.Fill(dsYon, "PENCERE_YON")
                ' A window with no direction rows gets no Y rows, and its B2 caption row is
                ' followed directly by the next window's title.
                yonSayi = dsYon.Tables(0).Rows.Count
                For y As Integer = 0 To yonSayi - 1
                    Dim yonRow As dsPencereYon.PENCERE_YONRow
                    With dsYon.Tables(0)
                        yonRow = CType(.Rows(y), dsPencereYon.PENCERE_YONRow)
                    End With
                    Dim rowy As DataRow = data.NewRow
                    rowy(0) = "Y"

                    ' YON_ID values 1 to 4 map to south, north, east and west. Any other value
                    ' leaves column 1 of the Y row unset.
                    Select Case yonRow.YON_ID
                        Case 1
                            rowy(1) = "Güney"
                        Case 2
                            rowy(1) = "Kuzey"
                        Case 3
                            rowy(1) = "Doğu"
                        Case 4
                            rowy(1) = "Batı"
                    End Select
                    rowy(2) = yonRow.ALAN
                    ' This is an exact text match like the glass factor, but an unmatched shading
                    ' factor renders as a blank cell rather than a user-defined label.
                    Select Case yonRow.GOLGE_FAKTORU
                        Case "0,8"
                            rowy(3) = "Ayrık Binalı Bölgeler (0,8)"
                        Case "0,6"
                            rowy(3) = "Ağaç Gölgelenmesi (0,6)"
                        Case "0,5"
                            rowy(3) = "Bitişik Nizam Çok Katlı Binalar (0,5)"
                        Case Else
                            rowy(3) = " "
                    End Select
                    rowy(4) = " "
                    data.Rows.Add(rowy)
                Next
            Next

            'KAPI
            strSQL = "SELECT * FROM TMP_KAPI WHERE PROJE_ID = 1 ORDER BY SIRA_NO"
            ' Doors use the same fixed project id and SIRA_NO ordering as windows, and they get no
            ' direction rows.
            Dim cmd3 As New OleDbCommand(strSQL, cn)
            Dim da3 As New OleDbDataAdapter(cmd3)
            da3.Fill(dsKapi, "KAPI")
            kapiSayi = dsKapi.Tables(0).Rows.Count
            For k As Integer = 0 To kapiSayi - 1
                Dim kapiRow As dsKapi.KAPIRow
                With dsKapi.Tables(0)
                    kapiRow = CType(.Rows(k), dsKapi.KAPIRow)
                End With
                Dim rowk As DataRow = data2.NewRow
                rowk(0) = "B"
                rowk(1) = "KAPI - " & kapiRow.SIRA_NO
                rowk(2) = " "
                data2.Rows.Add(rowk)
                Dim rowk1 As DataRow = data2.NewRow
                rowk1(0) = "B2"
                rowk1(1) = "Toplam Alan"
                rowk1(2) = "U - Değeri "
                data2.Rows.Add(rowk1)
                Dim row As DataRow = data2.NewRow
                row(0) = "B1"
                toplamKapıAlan = toplamKapıAlan + virgulToNokta(kapiRow.TOPLAM_ALAN)
                row(1) = kapiRow.TOPLAM_ALAN
                ' The U value is matched as text, so "4,0" needs its trailing zero. A stored "4"
                ' falls to Case Else and renders as "Kullanıcı Tanımlı - 4".
                Select Case kapiRow.U_DEGERI
                    Case "3,5"
                        row(2) = "Ağaç - Plastik, Dış(3,5)"
                    Case "5,5"
                        row(2) = "Metal - Isı Yalıtımsız, Dış(5,5)"
                    Case "4,0"
                        row(2) = "Metal - Isı Yalıtımlı, Dış(4,0)"
                    Case "2,0"
                        row(2) = "Isıtılmayan İç Ortama Açılan Kapı, (2,0)"
                    Case Else
                        row(2) = "Kullanıcı Tanımlı - " & kapiRow.U_DEGERI
                End Select

                data2.Rows.Add(row)
            Next
            cn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' The same base path is used twice: for the template, with a leading backslash added, and
        ' for the output file, with the name appended directly.
        Dim updatePath As String = App_Path()

        Dim sablon As String = updatePath & "\doc_templates\PencereKapiListesiSablon.doc"
        ' The template is loaded from the doc_templates folder and must contain the tablo, tablo2
        ' and header merge fields that the code below targets.
        Dim doc As New Document(sablon)
        Dim builder As New DocumentBuilder(doc)

        builder.PageSetup.Orientation = Orientation.Portrait
        ' The builder is positioned at the "tablo" field. No StartTable is called here, because
        ' the first InsertCell begins the table at this position.
        builder.MoveToMergeField("tablo")
        builder.Font.ClearFormatting()
        builder.ParagraphFormat.ClearFormatting()
        ' The empty paragraph keeps the table apart from the template text that precedes the
        ' field.
        builder.InsertParagraph()
        builder.Font.Size = 10
        builder.Font.Name = "Arial"
        builder.Font.Bold = FALSE
        builder.ParagraphFormat.Alignment = ParagraphAlignment.Center
        builder.RowFormat.AllowAutoFit = TRUE

        ' Borders, font and alignment set on the builder carry over to every cell inserted
        ' afterwards, so they are set once here rather than per cell.
        builder.CellFormat.Borders(BorderType.Bottom).LineStyle = LineStyle.Single
        builder.CellFormat.Borders(BorderType.Left).LineStyle = LineStyle.Single
        builder.CellFormat.Borders(BorderType.Right).LineStyle = LineStyle.Single
        builder.CellFormat.Borders(BorderType.Top).LineStyle = LineStyle.Single
        ' Each row of data becomes one table row of four cells, 1, 2, 2 and 3 inches wide.
        For rowIndex As Integer = 0 To data.Rows.Count - 1

            ' The row kind picks the merge pattern. B is First, Previous, Previous, Previous,
            ' giving one span. B1 and A are First, Previous, None, None. B2 is First, Previous,
            ' First, Previous, giving two spans of two cells. Y is None, None, First, Previous.
            For cell As Integer = 0 To 3
                Select Case cell
                    Case 0
                        builder.InsertCell()
                        builder.CellFormat.Width = ConvertUtil.InchToPoint(1.0)
                        ' HorizontalMerge stays on the CellFormat, so every branch sets it
                        ' explicitly for its cell instead of inheriting the previous cell's
                        ' setting.
                        If data.Rows(rowIndex)(0) = "B" Then
                            builder.Font.Bold = True
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.First
                            builder.Write(data.Rows(rowIndex)(1))
                            builder.Font.Bold = False
                        ElseIf data.Rows(rowIndex)(0) = "B1" Then
                            builder.Font.Bold = True
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.First
                            builder.Write(data.Rows(rowIndex)(1))
                            builder.Font.Bold = False
                        ElseIf data.Rows(rowIndex)(0) = "B2" Then
                            builder.Font.Bold = True
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.First
                            builder.Write(data.Rows(rowIndex)(1))
                            builder.Font.Bold = False
                        ElseIf data.Rows(rowIndex)(0) = "A" Then
                            builder.Font.Bold = False
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.First
                            ' The area is followed by "m" and a superscript 2 to show square
                            ' metres. Superscript is switched off right after so later text stays
                            ' normal.
                            builder.Write(data.Rows(rowIndex).ItemArray(1) & " m")
                            builder.Font.Superscript = True
                            builder.Write("2")
                            builder.Font.Superscript = False
                            builder.Font.Bold = False
                        ElseIf data.Rows(rowIndex)(0) = "Y" Then
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.None
                            builder.Write(data.Rows(rowIndex)(1))
                            builder.Font.Bold = False
                        End If
                    Case 1
                        builder.InsertCell()
                        builder.CellFormat.Width = ConvertUtil.InchToPoint(2)
                        If data.Rows(rowIndex)(0) = "B" Then
                            builder.Font.Bold = True
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.Previous
                            builder.Font.Bold = False
                        ElseIf data.Rows(rowIndex)(0) = "B1" Then
                            builder.Font.Bold = True
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.Previous
                            builder.Write(data.Rows(rowIndex)(1))
                            builder.Font.Bold = False
                        ElseIf data.Rows(rowIndex)(0) = "B2" Then
                            builder.Font.Bold = True
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.Previous
                            builder.Write(data.Rows(rowIndex)(1))
                            builder.Font.Bold = False
                        ElseIf data.Rows(rowIndex)(0) = "A" Then
                            builder.Font.Bold = False
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.Previous
                            builder.Write(data.Rows(rowIndex).ItemArray(1))
                        ElseIf data.Rows(rowIndex)(0) = "Y" Then
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.None
                            ' The direction area is given two decimals when it has one. For
                            ' "12,5", IndexOf gives 2 and 4 - 2 = 2, so it becomes "12,50".
                            ' "12,25" and "12" are left unchanged. Single-character values and
                            ' values beginning with a comma (x = 0) are skipped.
                            Dim tmpVal As String = noktaToVirgul(data.Rows(rowIndex)(2))
                            Dim x As Integer = tmpVal.IndexOf(",")
                            If tmpVal.Length <> 1 Then
                                If tmpVal.Length - x = 2 And x > 0 Then
                                    tmpVal = tmpVal & "0"
                                End If
                            End If
                            builder.Write(tmpVal & " m")
                            builder.Font.Superscript = True
                            builder.Write("2")
                            builder.Font.Superscript = False
                            builder.Font.Bold = False
                        End If
                    Case 2
                        builder.InsertCell()
                        builder.CellFormat.Width = ConvertUtil.InchToPoint(2)
                        If data.Rows(rowIndex)(0) = "B" Then
                            builder.Font.Bold = True
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.Previous
                            builder.Font.Bold = False
                        ElseIf data.Rows(rowIndex)(0) = "B1" Then
                            builder.Font.Bold = True
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.None
                            builder.Write(data.Rows(rowIndex)(2))
                            builder.Font.Bold = False
                        ElseIf data.Rows(rowIndex)(0) = "B2" Then
                            builder.Font.Bold = True
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.First
                            builder.Write(data.Rows(rowIndex)(2))
                            builder.Font.Bold = False
                        ElseIf data.Rows(rowIndex)(0) = "A" Then
                            builder.Font.Bold = False
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.None
                            ' The U value is written with a "W/m", a superscript 2 and a trailing
                            ' "k" after the number.
                            builder.Write(data.Rows(rowIndex)(2) & " W/m")
                            builder.Font.Superscript = True
                            builder.Write("2")
                            builder.Font.Superscript = False
                            builder.Write("k")
                            builder.Font.Bold = False
                        ElseIf data.Rows(rowIndex)(0) = "Y" Then
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            ' In Y rows the shading label starts a span over the last two cells,
                            ' which is why the next cell uses Previous.
                            builder.CellFormat.HorizontalMerge = CellMerge.First
                            builder.Write(data.Rows(rowIndex)(3))
                            builder.Font.Bold = False
                        End If
                    Case 3
                        builder.InsertCell()
                        builder.CellFormat.Width = ConvertUtil.InchToPoint(3)
                        If data.Rows(rowIndex)(0) = "B" Then
                            builder.Font.Bold = True
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.Previous
                            builder.Font.Bold = False
                        ElseIf data.Rows(rowIndex)(0) = "B1" Then
                            builder.Font.Bold = True
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.None
                            builder.Write(data.Rows(rowIndex)(3))
                            builder.Font.Bold = False
                        ElseIf data.Rows(rowIndex)(0) = "B2" Then
                            builder.Font.Bold = True
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.Previous
                            builder.Write(data.Rows(rowIndex)(3))
                            builder.Font.Bold = False
                        ElseIf data.Rows(rowIndex)(0) = "A" Then
                            builder.Font.Bold = False
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.None
                            builder.Write(data.Rows(rowIndex)(3))
                            builder.Font.Bold = False
                        ElseIf data.Rows(rowIndex)(0) = "Y" Then
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.Previous
                            builder.Write(data.Rows(rowIndex)(3))
                            builder.Font.Bold = False
                        End If
                End Select

            Next
            ' EndRow closes the four cells just inserted. Every row needs exactly four InsertCell
            ' calls for the merge patterns to line up.
            builder.EndRow()

        Next
        ' The window table must be ended before the builder moves to the second field, otherwise
        ' further cells would continue this table.
        builder.EndTable()



        ' The door table goes at "tablo2" and is started explicitly. Formatting is then reset and
        ' reapplied as for the first table.
        builder.MoveToMergeField("tablo2")
        builder.StartTable()

        builder.Font.ClearFormatting()
        builder.ParagraphFormat.ClearFormatting()

        builder.InsertParagraph()
        builder.Font.Size = 10
        builder.Font.Name = "Arial"
        builder.Font.Bold = FALSE
        builder.ParagraphFormat.Alignment = ParagraphAlignment.Center
        builder.RowFormat.AllowAutoFit = TRUE


        builder.CellFormat.Borders(BorderType.Bottom).LineStyle = LineStyle.Single
        builder.CellFormat.Borders(BorderType.Left).LineStyle = LineStyle.Single
        builder.CellFormat.Borders(BorderType.Right).LineStyle = LineStyle.Single
        builder.CellFormat.Borders(BorderType.Top).LineStyle = LineStyle.Single

        ' Each door row gets two cells, with widths set on the first and second InsertCell.
        For rowIndex As Integer = 0 To data2.Rows.Count - 1
            ' Only B rows set HorizontalMerge here. The other cells keep whatever merge value the
            ' CellFormat holds from the cell inserted before them.
            For cellIndex As Integer = 0 To 2

                Select Case cellIndex
                    Case 0
                        builder.InsertCell()
                        builder.CellFormat.Width = ConvertUtil.InchToPoint(5.3701)

                        ' A door title is written into the first cell in bold. The second cell of
                        ' a B row gets no text.
                        If data2.Rows(rowIndex)(0) = "B" Then
                            builder.Font.Bold = True
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.CellFormat.HorizontalMerge = CellMerge.First
                            builder.Write(data2.Rows(rowIndex)(1))
                            builder.Font.Bold = False
                        ElseIf data2.Rows(rowIndex)(0) = "B2" Then
                            builder.Font.Bold = True
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.Write(data2.Rows(rowIndex)(1))
                        ElseIf data2.Rows(rowIndex)(0) = "B1" Then
                            builder.Font.Bold = False
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            Dim tmpVal As String = noktaToVirgul(data2.Rows(rowIndex)(1))
                            Dim x As Integer = tmpVal.IndexOf(",")
                            ' The same two-decimal padding as for window directions, without the
                            ' length check: "3,5" becomes "3,50", and "3" or "3,25" stay
                            ' unchanged.
                            If tmpVal.Length - x = 2 And x > 0 Then
                                tmpVal = tmpVal & "0"
                            End If
                            builder.Write(tmpVal)
                            builder.Font.Bold = False
                            builder.Write(" m")
                            builder.Font.Superscript = True
                            builder.Write("2")
                            builder.Font.Superscript = False
                        End If
                    Case 1
                        builder.InsertCell()
                        ' The second cell holds the U-value label, either a named door type or the
                        ' user-defined text built above.
                        builder.CellFormat.Width = ConvertUtil.InchToPoint(15.3701)
                        If data2.Rows(rowIndex)(0) = "B" Then
                            builder.Font.Bold = False
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.Font.Bold = False
                        ElseIf data2.Rows(rowIndex)(0) = "B1" Then
                            builder.Font.Bold = False
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            ' For B1 rows, column 2 already holds the full U-value label, and the
                            ' unit with a superscript 2 is appended after it.
                            builder.Write(data2.Rows(rowIndex)(2))
                            builder.Font.Bold = False
                            builder.Font.Bold = False
                            builder.Write(" W/m")
                            builder.Font.Superscript = True
                            builder.Write("2")
                            builder.Font.Superscript = False
                            builder.Write("K")
                        ElseIf data2.Rows(rowIndex)(0) = "B2" Then
                            builder.Font.Bold = True
                            builder.ParagraphFormat.Alignment = ParagraphAlignment.Left
                            builder.Write(data2.Rows(rowIndex)(2))
                            builder.Font.Bold = False
                        End If
                End Select
            Next
            builder.EndRow()
        Next

        ' The date from AppMgr is converted and then passed through ToShortDateString and back,
        ' which drops any time part. The result is turned into text again in the current culture
        ' when it is placed in the merge array.
        Dim tarihStr As Date = CDate(AppMgr.tarih)
        tarihStr = CDate(tarihStr.ToShortDateString)
        Dim binaAdiStr = AppMgr.binaAdi
        Dim ilStr = AppMgr.il
        Dim bolgeStr As String = AppMgr.bolge
        Dim projeAdiStr = AppMgr.projeAdi
        ' The totals are converted back into text for the toplamPencere and toplamKapi fields.
        Dim pencereToplamStr = noktaToVirgul(toplamPencereAlan)
        Dim kapiToplamStr = noktaToVirgul(toplamKapıAlan)

        ' Each Execute call merges one named field with one value. Fields are filled one at a time
        ' rather than in a single call with parallel arrays.
        doc.MailMerge.Execute(New String() {"proje_adi"}, New String() {projeAdiStr})
        doc.MailMerge.Execute(New String() {"tarih"}, New String() {tarihStr})
        doc.MailMerge.Execute(New String() {"bina_adi"}, New String() {binaAdiStr})
        doc.MailMerge.Execute(New String() {"bolge"}, New String() {bolgeStr})
        doc.MailMerge.Execute(New String() {"sehir"}, New String() {ilStr})
        doc.MailMerge.Execute(New String() {"toplamPencere"}, New String() {pencereToplamStr})
        doc.MailMerge.Execute(New String() {"toplamKapi"}, New String() {kapiToplamStr})

        ' Organisation name, both address lines, phone, fax and e-mail are read from AppMgr and
        ' merged the same way as the header fields.
        Dim kurulusAdStr As String = AppMgr.kurulusAd
        Dim kurulusAdres1Str As String = AppMgr.kurulusAdres1
        Dim kurulusAdres2Str As String = AppMgr.kurulusAdres2
        Dim kurulusTelStr As String = AppMgr.kurulusTel
        Dim kurulusFaksStr As String = AppMgr.kurulusFaks
        Dim kurulusEPostaStr As String = AppMgr.kurulusEPosta

        doc.MailMerge.Execute(New String() {"kurulus"}, New String() {kurulusAdStr})
        doc.MailMerge.Execute(New String() {"adres1"}, New String() {kurulusAdres1Str})
        doc.MailMerge.Execute(New String() {"adres2"}, New String() {kurulusAdres2Str})
        doc.MailMerge.Execute(New String() {"telefon"}, New String() {kurulusTelStr})
        doc.MailMerge.Execute(New String() {"faks"}, New String() {kurulusFaksStr})
        doc.MailMerge.Execute(New String() {"eposta"}, New String() {kurulusEPostaStr})

        ' Read-only protection is applied without a password, so the saved report opens protected
        ' against edits in Word.
        doc.Protect(ProtectionType.ReadOnly)


        Dim objApp As Microsoft.Office.Interop.Word.Application
        objApp = New Microsoft.Office.Interop.Word.Application
        ' Nothing uses the Word instance: it is quit at once, so no hidden Word stays behind.
        objApp.Quit()
        Try
            ' The file name is fixed, so each run overwrites the report produced by the previous
            ' run.
            Dim rprtName As String = "PencereVeKapiBilgileri.doc"

            ' The output path is the application path with the file name appended directly, with
            ' no separator added.
            Dim savePath = updatePath & rprtName
            ' Saving fails while the previous report is still open in Word. The message tells the
            ' user so, with the error's own text, and the function then returns Nothing.
            doc.Save(savePath)
            rptPencereKapiList = savePath

        Catch objError As Exception
            MsgBox("Bu rapora ait açık bir Word Belgesi var!" & objError.Message)
        End Try
    End Function
End Module
