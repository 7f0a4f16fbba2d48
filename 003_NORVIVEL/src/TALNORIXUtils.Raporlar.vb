' Builds one combined report from a Word template by appending a separately generated document for
' each section the caller flags, then drops the template's leading section, makes it read-only,
' saves it under temp and opens it in a viewer. Before each section generator runs, shared AppMgr
' fields are set: ValueAlt and ValueAlt_yazi for progress, and per building element uDegeri,
' yapiElemaniAdi and similar values. The generators in WordBas and the condensation graph form may
' read these fields, so they must be assigned before each generator call. The two drawing routines
' render a component's layers as a 400x270 JPEG in temp, with each layer sized by its share of the
' total KALINLIK.
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports Aspose.Words

Partial Module TALNORIXUtils


    ''' <summary>
    ''' Full report. Sections are appended in a fixed order (r1, r4, r2, r3, r5, r6, r7, then r8 to
    ''' r11 per building element), which is not the parameter order. ValueAlt steps by 9, from 9 up
    ''' to 99, as sections are reached. pdfValue chooses between PDF and DOCX output and the program
    ''' used to open it.
    ''' </summary>
    Public Sub rptTotal(ByVal r1 As Boolean, ByVal r2 As Boolean, ByVal r3 As Boolean, ByVal r4 As Boolean, ByVal r5 As Boolean, ByVal r6 As Boolean, ByVal r7 As Boolean, ByVal r8 As Boolean, ByVal r9 As Boolean, ByVal r10 As Boolean, ByVal r11 As Boolean, ByVal pdfValue As Boolean)

        AppMgr.ekran = False

        Dim donecekYapiEleman As DataTable

        Dim path As String
        path = App_Path()
        Dim tumggFileName As String = path + "\doc_templates\TumRaporlar.doc"

        Dim tumggDocument As New Aspose.Words.Document(tumggFileName)

        Dim tumggBuilder As New Aspose.Words.DocumentBuilder(tumggDocument)

        ' The builder's cursor sits at the "start" merge field, so every later builder.PageSetup
        ' change applies to the section holding that field.
        tumggBuilder.MoveToMergeField("start")

        If (r1) Then
            Dim gbFileName As String = rptGenelBilgiler()
            Dim gbDocument As New Aspose.Words.Document(gbFileName)
            AppendDocument(tumggDocument, gbDocument)
            AppMgr.ValueAlt = 9
            AppMgr.ValueAlt_yazi = "Bina Bilgileri"
        End If

        If (r4) Then
            Dim ikFileName As String = rptIsiIhtiyaciKimlikBelgesi()
            Dim ikDocument As New Aspose.Words.Document(ikFileName)
            AppendDocument(tumggDocument, ikDocument)

            AppMgr.ValueAlt = 18
            AppMgr.ValueAlt_yazi = "Isı ihtiyacı Kimlik Belgesi"
        End If

        If (r2) Then
            Dim ozgulFileName As String = rptOzgulIsiKaybiHesabi()
            Dim ozgulDocument As New Aspose.Words.Document(ozgulFileName)
            AppendDocument(tumggDocument, ozgulDocument)

            AppMgr.ValueAlt = 27
            AppMgr.ValueAlt_yazi = "Özgül Isı Kaybı"
        End If

        ' This section calls calcQDegeri("1") and then reads a fixed file from temp, so the file's
        ' content comes from whatever is in temp once that call returns.
        If (r3) Then

            calcQDegeri("1")
            Dim yillikFileName As String = App_Path() & "temp\YillikIsitmaEnerjisiIhtiyaci.doc"
            Dim yiDocument As New Aspose.Words.Document(yillikFileName)
            AppendDocument(tumggDocument, yiDocument)

            AppMgr.ValueAlt = 36
            AppMgr.ValueAlt_yazi = "Yıllık Isıtma Enerjisi İhtiyacı"

        End If

        If (r5) Then
            ' A failure while building the window and door list only shows a warning and leaves
            ' that section out; the rest of the report still goes on.
            Try

                AppMgr.ValueAlt = 45
                AppMgr.ValueAlt_yazi = "Pencere Kapı list"
                Dim pencerekapiFileName As String = rptPencereKapiList()
                Dim pencerekapiDocument As New Aspose.Words.Document(pencerekapiFileName)
                AppendDocument(tumggDocument, pencerekapiDocument)

            Catch exx As Exception
                MessageBox.Show("Pencere ve Kapı bilgilerinizi Kontrol ediniz !..")
            Finally
                ' The shared connection cn is closed whether the list succeeded or failed, so
                ' later database calls start from a closed connection.
                If cn.State = ConnectionState.Open Then cn.Close()
            End Try

        End If

        If (r6) Then

            AppMgr.ValueAlt = 54
            AppMgr.ValueAlt_yazi = "Kesitli Isı Kaybı Hesabı"
            ' Landscape is set on the builder's current section only for the time this append
            ' takes, then reset to portrait at the end of this block.
            tumggBuilder.PageSetup.Orientation = Aspose.Words.Orientation.Landscape

            Dim kesitliFileName As String = rptKesitliIsiKaybiHesabi()
            Dim kesitDocument As New Aspose.Words.Document(kesitliFileName)
            AppendDocument(tumggDocument, kesitDocument)

            tumggBuilder.PageSetup.Orientation = Aspose.Words.Orientation.Portrait

        End If


        If (r7) Then
            AppMgr.ValueAlt = 63
            AppMgr.ValueAlt_yazi = "Havalandırma"
            Dim haFileName As String = WordBas.HavalandirmaCizelgeWord()
            Dim haDocument As New Aspose.Words.Document(haFileName)
            AppendDocument(tumggDocument, haDocument)

        End If

        'Rtablolar doldurulur
        If (r8 Or r9 Or r10 Or r11) Then
            ' The element table is fetched only when one of the four per-element sections is
            ' requested, and the empty-string argument is passed as is. When none of r8 to r11 is
            ' set, the variable stays Nothing, but no loop below reads it in that case.
            donecekYapiEleman = Hesap.TopluHesap("")
        End If


        If (r8) Then

            AppMgr.ValueAlt = 72
            AppMgr.ValueAlt_yazi = "Yoğuşma Fizeksel Özellikler"
            ' Each row gives one appended document. The element's U value is looked up by
            ' YAPI_ELEMANI_ID and kept in AppMgr.uDegeri before the generator runs. With no rows,
            ' the section adds nothing apart from the progress update.
            For i = 0 To donecekYapiEleman.Rows.Count - 1
                AppMgr.uDegeri = Tekdeger("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", CType(donecekYapiEleman.Rows(i).Item("YAPI_ELEMANI_ID"), String), "YOGUS_U_DEGERI")
                ' Display name example: TIPI_ADI "Wall  ", TIPI "A", ELEMAN_NO 3 becomes "Wall A -
                ' 3". Only TIPI_ADI is trimmed.
                AppMgr.yapiElemaniAdi = (donecekYapiEleman.Rows(i).Item("TIPI_ADI").ToString(). _
                                         Trim() + " ") & _
                                        donecekYapiEleman.Rows(i).Item("TIPI") & " - " & _
                                        donecekYapiEleman.Rows(i).Item("ELEMAN_NO")
                Dim fizikselFileName As String = WordBas.fizikselCizelgeWord(donecekYapiEleman.Rows(i).Item("YAPI_ELEMANI_ID"))
                Dim fizikselDocument As New Aspose.Words.Document(fizikselFileName)
                AppendDocument(tumggDocument, fizikselDocument)

            Next


        End If


        If (r9) Then
            AppMgr.ValueAlt = 81
            AppMgr.ValueAlt_yazi = "Yoğuşma Basınç Sıcaklık"
            For i = 0 To donecekYapiEleman.Rows.Count - 1
                AppMgr.uDegeri = Tekdeger("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", CType(donecekYapiEleman.Rows(i).Item("YAPI_ELEMANI_ID"), String), "YOGUS_U_DEGERI")
                AppMgr.yapiElemaniAdi = (donecekYapiEleman.Rows(i).Item("TIPI_ADI").ToString(). _
                                         Trim() + " ") & _
                                        donecekYapiEleman.Rows(i).Item("TIPI") & " - " & _
                                        donecekYapiEleman.Rows(i).Item("ELEMAN_NO")
                ' In this section the trimmed id is also stored in AppMgr.yapielemaniId_gecici
                ' before the pressure and temperature generator is called.
                AppMgr.yapielemaniId_gecici = donecekYapiEleman.Rows(i).Item("YAPI_ELEMANI_ID").ToString().Trim()
                Dim basincFileName As String = WordBas.BasincCizelgeWord(donecekYapiEleman.Rows(i).Item("YAPI_ELEMANI_ID"))
                Dim basincDocument As New Aspose.Words.Document(basincFileName)
                AppendDocument(tumggDocument, basincDocument)

            Next


        End If

        If (r10) Then
            AppMgr.ValueAlt = 90
            AppMgr.ValueAlt_yazi = "Yoğuşma Çizelgeleri "
            For i = 0 To donecekYapiEleman.Rows.Count - 1
                AppMgr.uDegeri = Tekdeger("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", CType(donecekYapiEleman.Rows(i).Item("YAPI_ELEMANI_ID"), String), "YOGUS_U_DEGERI")
                AppMgr.yapiElemaniAdi = (donecekYapiEleman.Rows(i).Item("TIPI_ADI").ToString(). _
                                         Trim() + " ") & _
                                        donecekYapiEleman.Rows(i).Item("TIPI") & " - " & _
                                        donecekYapiEleman.Rows(i).Item("ELEMAN_NO")
                ' CBool on the trimmed text accepts "True", "False" or numeric strings. An empty
                ' or other value raises InvalidCastException, which nothing here catches, so the
                ' report stops.
                AppMgr.uc_derece = CBool(donecekYapiEleman.Rows(i).Item("UC_DERECE").ToString().Trim())
                Dim yogusmaFileName As String = WordBas.YogusmaMiktariCizelgeWord(donecekYapiEleman.Rows(i).Item("YAPI_ELEMANI_ID"))
                ' Both column flags are set only after the generator for this row has returned, so
                ' they affect the next row's call and any later caller, not the current one.
                AppMgr.yogusmaKolon1 = True
                AppMgr.yogusmaKolon2 = True
                Dim yogusmaDocument As New Aspose.Words.Document(yogusmaFileName)
                AppendDocument(tumggDocument, yogusmaDocument)
            Next

        End If

        If (r11) Then
            AppMgr.ValueAlt = 99

            ' The graph form is created and shown before the graph document is read from temp. It
            ' is disposed only after the report has been saved without error.
            AppMgr.frmYogusmaGrafikYeni = New frmYogusmaGrafikYeni

            AppMgr.frmMain.AddOwnedForm(AppMgr.frmYogusmaGrafikYeni)
            AppMgr.frmYogusmaGrafikYeni.Show()

            tumggBuilder.PageSetup.Orientation = Aspose.Words.Orientation.Landscape
            Dim yogusmaGraFileName As String = App_Path() + "temp\YogusmaGrafikleri.docx"
            Dim yogusmaGraDocument As New Aspose.Words.Document(yogusmaGraFileName)
            AppendDocument(tumggDocument, yogusmaGraDocument)

        End If


        ' Removes the first section of the combined document. With the parts appended after the
        ' template, this drops the template's own leading section, so the output begins with the
        ' first requested part.
        tumggDocument.Sections(0).Remove()
        tumggDocument.Protect(ProtectionType.ReadOnly)

        Dim BelgeAdi As String

        Dim appWord As New Microsoft.Office.Interop.Word.Application
        ' Nothing uses the Word instance: it is quit at once, so no hidden Word stays behind.
        appWord.Quit()


        If pdfValue = True Then
            BelgeAdi = "Raporlar.pdf"
        Else
            BelgeAdi = "Raporlar.doc"
        End If

        ' The output name is fixed, so each run overwrites the previous Raporlar file. If that
        ' file is open in another program, Save throws and the outer Catch shows its message.
        Dim sFullPath As String = path & "/temp/" & BelgeAdi

        Try
            If pdfValue = True Then
                tumggDocument.Save(sFullPath, SaveFormat.Pdf)
            Else
                tumggDocument.Save(sFullPath, SaveFormat.Docx)
            End If

            Dim s As Object = App_Path() & "/temp/" & BelgeAdi
            ' The path is wrapped in double quotes so that a path containing spaces reaches
            ' WINWORD.EXE as one argument. For PDF, Process.Start hands the quoted path to the
            ' shell, which opens it in the default viewer.
            s = Chr(34) & s & Chr(34)

            Try

                If pdfValue = True Then
                    Process.Start(s)
                Else

                    Dim wordBaslat = New ProcessStartInfo("WINWORD.EXE", s.ToString)
                    Process.Start(wordBaslat)

                End If

            Catch ex As Exception

                Try
                    ' As a second attempt, the path is altered and started through the shell. If
                    ' that also fails, the message tells the user that Word is required.
                    s = s.ToString.Replace(".docx", ".pdf")
                    Process.Start(s)

                Catch ex2 As Exception
                    MsgBox("Sisteminizde Word uygulamasının yüklü olması gerekmektedir!")
                End Try

            End Try

            If Not AppMgr.frmYogusmaGrafikYeni Is Nothing Then AppMgr.frmYogusmaGrafikYeni.Dispose()


        Catch exp As Exception
            MsgBox("Bu rapora ait açık bir Word Belgesi var!" & exp.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Condensation-only report for the element in AppMgr.yapielemaniId. It sets AppMgr.ekran to
    ''' True, unlike the full report, and always fetches the element table. ValueAlt is set to 20,
    ''' 40, 60, 80 and 100 after each section finishes, not before it starts.
    ''' </summary>
    Public Sub rptTotal(ByVal r1 As Boolean, ByVal r2 As Boolean, ByVal r3 As Boolean, ByVal r4 As Boolean, ByVal r5 As Boolean)

        AppMgr.ekran = True

        Dim donecekYapiEleman As DataTable

        Dim path As String
        path = App_Path()
        Dim tumggFileName As String = path + "\doc_templates\TumRaporlar.docx"

        Dim tumggDocument As New Aspose.Words.Document(tumggFileName)
        Dim tumggBuilder As New Aspose.Words.DocumentBuilder(tumggDocument)

        tumggBuilder.MoveToMergeField("start")

        'Rtablolar doldurulur
        donecekYapiEleman = Hesap.TopluHesap(AppMgr.yapielemaniId)


        ' Same per-row steps as the full report's physical-properties section: look up the U
        ' value, build the display name, then generate and append one document per row.
        If (r1) Then

            AppMgr.ValueAlt_yazi = "Yoğuşma Fizeksel Özellikler"
            For i = 0 To donecekYapiEleman.Rows.Count - 1
                AppMgr.uDegeri = Tekdeger("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", CType(donecekYapiEleman.Rows(i).Item("YAPI_ELEMANI_ID"), String), "YOGUS_U_DEGERI")
                AppMgr.yapiElemaniAdi = (donecekYapiEleman.Rows(i).Item("TIPI_ADI").ToString(). _
                                         Trim() + " ") & _
                                        donecekYapiEleman.Rows(i).Item("TIPI") & " - " & _
                                        donecekYapiEleman.Rows(i).Item("ELEMAN_NO")
                Dim fizikselFileName As String = WordBas.fizikselCizelgeWord(donecekYapiEleman.Rows(i).Item("YAPI_ELEMANI_ID"))
                Dim fizikselDocument As New Aspose.Words.Document(fizikselFileName)
                AppendDocument(tumggDocument, fizikselDocument)

            Next
            AppMgr.ValueAlt = 20
        End If


        If (r2) Then
            AppMgr.ValueAlt_yazi = "Yoğuşma Basınç Sıcaklık"
            For i = 0 To donecekYapiEleman.Rows.Count - 1
                AppMgr.uDegeri = Tekdeger("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", CType(donecekYapiEleman.Rows(i).Item("YAPI_ELEMANI_ID"), String), "YOGUS_U_DEGERI")
                AppMgr.yapiElemaniAdi = (donecekYapiEleman.Rows(i).Item("TIPI_ADI").ToString(). _
                                         Trim() + " ") & _
                                        donecekYapiEleman.Rows(i).Item("TIPI") & " - " & _
                                        donecekYapiEleman.Rows(i).Item("ELEMAN_NO")
                AppMgr.yapielemaniId_gecici = donecekYapiEleman.Rows(i).Item("YAPI_ELEMANI_ID").ToString().Trim()
                Dim basincFileName As String = WordBas.BasincCizelgeWord(donecekYapiEleman.Rows(i).Item("YAPI_ELEMANI_ID"))
                Dim basincDocument As New Aspose.Words.Document(basincFileName)
                AppendDocument(tumggDocument, basincDocument)

            Next
            AppMgr.ValueAlt = 40
        End If


        If (r3) Then
            AppMgr.ValueAlt_yazi = "Yoğuşma Çizelgeleri "
            For i = 0 To donecekYapiEleman.Rows.Count - 1
                AppMgr.uDegeri = Tekdeger("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", CType(donecekYapiEleman.Rows(i).Item("YAPI_ELEMANI_ID"), String), "YOGUS_U_DEGERI")
                AppMgr.yapiElemaniAdi = (donecekYapiEleman.Rows(i).Item("TIPI_ADI").ToString(). _
                                         Trim() + " ") & _
                                        donecekYapiEleman.Rows(i).Item("TIPI") & " - " & _
                                        donecekYapiEleman.Rows(i).Item("ELEMAN_NO")
                ' In this overload UC_DERECE is not read, so AppMgr.uc_derece keeps whatever value
                ' it already had.
                Dim yogusmaFileName As String = WordBas.YogusmaMiktariCizelgeWord(donecekYapiEleman.Rows(i).Item("YAPI_ELEMANI_ID"))
                AppMgr.yogusmaKolon1 = True
                AppMgr.yogusmaKolon2 = True
                Dim yogusmaDocument As New Aspose.Words.Document(yogusmaFileName)
                AppendDocument(tumggDocument, yogusmaDocument)
            Next

            AppMgr.ValueAlt = 60

        End If

        If (r4) Then

            AppMgr.ValueAlt_yazi = "Yoğuşma Çizelgeleri "

            ' The constructor argument "1" here and "2" in the next block create the form in two
            ' different modes. Each time, the shared temp\YogusmaGrafikleri.docx is read right
            ' after the form is shown.
            AppMgr.frmYogusmaGrafikYeni = New frmYogusmaGrafikYeni("1")

            AppMgr.frmMain.AddOwnedForm(AppMgr.frmYogusmaGrafikYeni)
            AppMgr.frmYogusmaGrafikYeni.Show()

            tumggBuilder.PageSetup.Orientation = Aspose.Words.Orientation.Landscape
            Dim yogusmaGraFileName As String = App_Path() + "temp\YogusmaGrafikleri.docx"
            Dim yogusmaGraDocument As New Aspose.Words.Document(yogusmaGraFileName)
            AppendDocument(tumggDocument, yogusmaGraDocument)
            ' This form is disposed right after its document is appended. The one created for r5
            ' stays alive until after the report is launched.
            AppMgr.frmYogusmaGrafikYeni.Dispose()
            AppMgr.ValueAlt = 80

        End If
        If (r5) Then

            AppMgr.ValueAlt_yazi = "Yoğuşma Çizelgeleri "

            AppMgr.frmYogusmaGrafikYeni = New frmYogusmaGrafikYeni("2")

            AppMgr.frmMain.AddOwnedForm(AppMgr.frmYogusmaGrafikYeni)
            AppMgr.frmYogusmaGrafikYeni.Show()

            tumggBuilder.PageSetup.Orientation = Aspose.Words.Orientation.Landscape
            Dim yogusmaGraFileName As String = App_Path() + "temp\YogusmaGrafikleri.docx"
            Dim yogusmaGraDocument As New Aspose.Words.Document(yogusmaGraFileName)
            AppendDocument(tumggDocument, yogusmaGraDocument)
            ' Portrait is restored here for r5, but not after the r4 block.
            tumggBuilder.PageSetup.Orientation = Aspose.Words.Orientation.Portrait
            AppMgr.ValueAlt = 100

        End If


        ' As in the full report, the template's leading section is removed and the document is
        ' protected as read-only before it is saved.
        tumggDocument.Sections(0).Remove()
        tumggDocument.Protect(ProtectionType.ReadOnly)

        Dim BelgeAdi As String

        Dim appWord As New Microsoft.Office.Interop.Word.Application
        ' Nothing uses the Word instance: it is quit at once, so no hidden Word stays behind.
        appWord.Quit()


        BelgeAdi = "Raporlar.doc"
        Dim sFullPath As String = path & "/temp/" & BelgeAdi

        Try
            ' Save without a format argument lets Aspose.Words pick the format from the ".doc"
            ' extension.
            tumggDocument.Save(sFullPath)

            Dim s As Object = App_Path() & "/temp/" & BelgeAdi
            s = Chr(34) & s & Chr(34)
            Try

                ' The lightweight Word viewer is tried first. If it cannot be started, Word itself
                ' is launched with the same quoted path.
                Process.Start("Wordview.exe", s)

            Catch ex As Exception
                Try

                    Dim wordBaslat = New ProcessStartInfo("WINWORD.EXE", s.ToString)
                    Process.Start(wordBaslat)

                Catch ex2 As Exception
                    MsgBox("Sisteminizde Word uygulamasının yüklü olması gerekmektedir!")
                End Try

            End Try

            If Not AppMgr.frmYogusmaGrafikYeni Is Nothing Then AppMgr.frmYogusmaGrafikYeni.Dispose()


        Catch exp As Exception
            MsgBox("Bu rapora ait açık bir Word Belgesi var!" & exp.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the component's layers side by side on a 400x270 canvas and saves it as
    ''' temp/tmp&lt;index&gt;.jpg. The first loop sums all thicknesses. The second loop gives each
    ''' layer a horizontal step equal to its share of 400 pixels.
    ''' </summary>
    Private Sub drawImageVertical(ByVal tds As dsYapiBilesenleri, ByVal index As String)
        Dim i As Integer
        Dim oBitmapVert As Bitmap
        Dim oGraphicsVert As Graphics
        Dim path As String

        path = App_Path()
        Try

            oBitmapVert = New Bitmap(400, 270)
            oGraphicsVert = Graphics.FromImage(oBitmapVert)

            ' The PictureBox is never added to any form.
            Dim pb As New PictureBox
            pb.Image = Nothing

            Dim yapiX As Integer = 0
            Dim top As Double = 0

            ' The sum of KALINLIK over all rows is the denominator for every layer width. If every
            ' thickness is 0, the division gives NaN. Converting that to an Integer throws, and
            ' the Catch handles it.
            For i = 0 To tds.Tables(0).Rows.Count - 1
                With CType(tds.Tables(0).Rows(i), dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow)
                    top = top + virgulToNokta(.KALINLIK)
                End With
            Next

            For i = 0 To tds.Tables(0).Rows.Count - 1
                With CType(tds.Tables(0).Rows(i), dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow)
                    Dim _resimPath As String = getRaporImage(.BILESEN_LIST_ID)
                    Dim _x As Double = virgulToNokta(.KALINLIK)
                    ' Example: thicknesses 10, 20 and 10 give a total of 40, so the widths are
                    ' 100, 200 and 100, and the layers start at x = 0, 100 and 300.
                    Dim _width As Double = (400 * _x) / top


                    Dim ob As Bitmap = New Bitmap(path & _resimPath)
                    ' The layer image is drawn at its own pixel size at the current offset. Only
                    ' the step to the next layer uses the proportional width.
                    oGraphicsVert.DrawImage(ob, yapiX, 0)

                    ' Pens.DarkRed and Pens.Black are shared stock pens owned by the framework, so
                    ' they are not disposed here.
                    Dim oPenBorder As Pen = Pens.DarkRed
                    Dim oRecBounds As New Rectangle(yapiX, 0, ob.Width, ob.Height)
                    oGraphicsVert.DrawRectangle(oPenBorder, oRecBounds)


                    Dim sFormat As New StringFormat
                    sFormat.FormatFlags = StringFormatFlags.DirectionVertical
                    Dim listSiraKod As String = getListSiraKod(.BILESEN_LIST_ID)
                    ' A list code of "0" is shown as "KTB" instead.
                    If listSiraKod = "0" Then listSiraKod = "KTB"
                    oGraphicsVert.DrawString(listSiraKod, New Font("Verdana", 8, FontStyle.Bold), New SolidBrush(Color.Black), yapiX, 5, sFormat)

                    ' yapiX is an Integer, so adding the Double width rounds the result. For
                    ' example, 400 * 3 / 7 = 171.43 moves the offset by 171, and the small
                    ' remainders can add up across layers.
                    yapiX = yapiX + _width

                    ob.Dispose()
                End With
            Next

            Dim pen As Pen
            pen = Pens.Black
            ' The outer frame is one pixel smaller than the bitmap, because DrawRectangle covers
            ' width + 1 and height + 1 pixels. A 399x269 frame therefore ends exactly at the last
            ' pixel of the 400x270 image.
            Dim rectBounds As New Rectangle(0, 0, 399, 269)
            oGraphicsVert.DrawRectangle(pen, rectBounds)

            Dim filename As String = "tmp" & index & ".jpg"
            Dim fpath As String = path & "temp/" & filename
            ' An existing file with the same index is overwritten. The bitmap is disposed only
            ' after Save has written it.
            oBitmapVert.Save(fpath, ImageFormat.Jpeg)

            pb.Image = oBitmapVert : oBitmapVert.Dispose()

        Catch ex As Exception
            ' On any failure the bitmap is disposed and the shared connection cn is closed, so no
            ' image file is written.
            oBitmapVert.Dispose()
            cn.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Stacks the layers top to bottom on a 400x270 canvas. Each layer is stretched to the full
    ''' 400-pixel width and to a height equal to its share of 270 pixels. The result is saved as
    ''' temp/tmp&lt;index&gt;.jpg, the same name the vertical routine uses for the same index.
    ''' </summary>
    Private Sub drawImageHorizontal(ByVal tds As dsYapiBilesenleri, ByVal index As String)

        Dim i As Integer
        Dim oBitmapVert As Bitmap
        Dim oGraphicsVert As Graphics
        Dim path As String

        path = App_Path()
        Try

            oBitmapVert = New Bitmap(400, 270)
            oGraphicsVert = Graphics.FromImage(oBitmapVert)

            Dim pb As New PictureBox
            pb.Image = Nothing

            Dim yapiY As Integer = 0
            Dim total As Double = 0

            For i = 0 To tds.Tables(0).Rows.Count - 1
                With CType(tds.Tables(0).Rows(i), dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow)
                    total = total + virgulToNokta(.KALINLIK)
                End With
            Next

            For i = 0 To tds.Tables(0).Rows.Count - 1
                With CType(tds.Tables(0).Rows(i), dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow)
                    Dim _resimPath As String = getRaporImage(.BILESEN_LIST_ID)
                    Dim _x As Double = virgulToNokta(.KALINLIK)
                    ' Example: thicknesses 5, 10 and 12 give a total of 27, so the band heights
                    ' are 50, 100 and 120. They start at y = 0, 50 and 150 and fill the whole 270
                    ' pixels.
                    Dim _height As Double = (270 * _x) / total


                    Dim ob As Bitmap = New Bitmap(path & _resimPath)
                    ' Unlike the vertical routine, the image is scaled into its band, and the
                    ' Double height is rounded to an Integer for the Rectangle.
                    oGraphicsVert.DrawImage(ob, New Rectangle(0, yapiY, 400, _height))

                    Dim oPenBorder As Pen = Pens.DarkRed
                    Dim oRecBounds As New Rectangle(0, yapiY, ob.Width, ob.Height)
                    ' The dark-red outline uses the source image's own size, not the band it was
                    ' scaled into.
                    oGraphicsVert.DrawRectangle(oPenBorder, oRecBounds)

                    Dim listSiraKod As String = getListSiraKod(.BILESEN_LIST_ID)
                    If listSiraKod = "0" Then listSiraKod = "KTB"
                    ' Labels are drawn horizontally, 5 pixels from the left edge, at the top of
                    ' each band.
                    oGraphicsVert.DrawString(listSiraKod, New Font("Verdana", 8, FontStyle.Bold), New SolidBrush(Color.Black), 5, yapiY)

                    ' The same Integer rounding applies as in the vertical routine. With uneven
                    ' shares, the last band may stop a pixel short of the bottom or run a pixel
                    ' past it.
                    yapiY = yapiY + _height

                    ob.Dispose()
                End With
            Next

            Dim pen As Pen
            pen = Pens.Black
            Dim rectBounds As New Rectangle(0, 0, 399, 269)
            oGraphicsVert.DrawRectangle(pen, rectBounds)

            Dim filename As String = "tmp" & index & ".jpg"
            Dim fpath As String = path & "temp/" & filename
            oBitmapVert.Save(fpath, ImageFormat.Jpeg)

            ' The image is assigned to the PictureBox and then disposed right away.
            pb.Image = oBitmapVert : oBitmapVert.Dispose()

        Catch ex As Exception
            oBitmapVert.Dispose()
            cn.Close()

        End Try
    End Sub

End Module
