Imports NORVIVEL.AppMgr
Imports NORVIVEL.TALNORIXUtils
Imports System.Configuration
Imports System.Data.OleDb
Imports System.Data
Imports System.Windows.Forms
Imports System.Drawing

Partial Module TALNORIXUtils


    ''' <summary>
    ''' Temp üzerindeki imagelerin yan yana birleştirilerek oluşturulması
    ''' </summary>
    Private Sub drawImageHorizontalTavan(ByVal tds As dsYapiBilesenleri, ByVal index As String)
        ' Builds a 400x270 JPEG cross-section of the layers in tds. Each layer's texture image is
        ' stacked as a horizontal band whose height matches its share of the total KALINLIK, and
        ' the result is written to temp/tmp<index>.jpg under the application path.
        Dim i As Integer
        Dim mybmp As Bitmap
        Dim mygrp As Graphics
        Dim appath As String = App_Path()
        Try
            'drawing as bitmap image
            mybmp = New Bitmap(400, 270)
            mygrp = Graphics.FromImage(mybmp)
            Dim myBox As New PictureBox
            myBox.Image = Nothing

            ' Running y offset in pixels where the next band starts. It is an Integer, so each
            ' Double band height added to it is rounded when stored.
            Dim uptoTotalKalinlik As Integer = 0
            ' Sum of all layer thicknesses. It has to be complete in a first full pass before any
            ' band can be sized.
            Dim totalKalinlik As Double = 0.0
            Dim yapiBilesenleriRow As dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow


            ' This first pass only totals thickness. An empty table skips both loops and leaves a
            ' blank image with just the outer frame.
            For i = 0 To tds.Tables(0).Rows.Count - 1
                yapiBilesenleriRow = tds.Tables(0).Rows(i)
                ' KALINLIK goes through virgulToNokta before CDbl. A value CDbl cannot parse
                ' throws here, and no image is saved.
                totalKalinlik += CDbl(virgulToNokta(yapiBilesenleriRow.KALINLIK))
            Next

            ' Rows are drawn from the last to the first, so the last row becomes the top band at
            ' y=0 and the first row lands at the bottom.
            For i = tds.Tables(0).Rows.Count - 1 To 0 Step -1
                yapiBilesenleriRow = tds.Tables(0).Rows(i)
                Dim fname As String = getRaporImage(CStr(yapiBilesenleriRow.BILESEN_LIST_ID))
                Dim kalinlik As Double = CDbl(virgulToNokta(yapiBilesenleriRow.KALINLIK))
                ' Band height is the layer's share of 270 pixels; e.g. thicknesses 2, 5 and 20
                ' total 27 and give heights 20, 50 and 200. A zero total makes this non-finite,
                ' the Integer conversion for the Rectangle then throws, and control lands in the
                ' Catch.
                Dim hval As Double = 270 * kalinlik / totalKalinlik
                ' fname comes from getRaporImage for the component's list id and is used relative
                ' to the application path. A missing file makes the Bitmap constructor throw and
                ' ends the whole image.
                Dim bitmap As New Bitmap(appath & fname)
                ' The texture is scaled into the band rectangle, whatever its own pixel size.
                mygrp.DrawImage(bitmap, New Drawing.Rectangle(0, uptoTotalKalinlik, 400, hval))
                Dim myPen As System.Drawing.Pen = System.Drawing.Pens.DarkRed
                ' The outline box takes the texture's own width and height, not the band's size,
                ' and starts at the band's top edge.
                Dim rect As New Rectangle(0, uptoTotalKalinlik, bitmap.Width, bitmap.Height)
                mygrp.DrawRectangle(myPen, rect)

                ' The label is the list order code, and the code "0" is shown as KTB instead.
                Dim sira As String = getListSiraKod(CStr(yapiBilesenleriRow.BILESEN_LIST_ID))
                If sira = "0" Then sira = "KTB"
                ' The label sits 5 pixels from the left at the band's top edge.
                mygrp.DrawString(sira, _
           New Font("Verdana", 8, FontStyle.Bold), _
           New SolidBrush(Color.Black), _
            5, uptoTotalKalinlik)

                ' Integer plus Double gives a Double that is rounded back into the Integer; e.g. 0
                ' + 90.5 is stored as 90 under banker's rounding, so bands can sit a pixel off
                ' their exact positions.
                uptoTotalKalinlik = uptoTotalKalinlik + hval
                ' Each source bitmap is disposed right after drawing, so its image file is not
                ' held open while the loop continues.
                bitmap.Dispose()
            Next

            ' çerçeve çiz
            Dim pena As System.Drawing.Pen = System.Drawing.Pens.Black
            ' Width 399 and height 269 are used because DrawRectangle covers width+1 by height+1
            ' pixels, which puts the frame exactly on the edge pixels of the 400x270 bitmap.
            Dim recta As New Rectangle(0, 0, 399, 269)
            mygrp.DrawRectangle(pena, recta)


            'create filename
            Dim aFilename As String = "tmp" & index & ".jpg"
            ' Example: index "3" saves to appath & "temp/tmp3.jpg". The temp folder must already
            ' exist, or Save throws and control goes to the Catch.
            Dim anImageFilename As String = appath + "temp/" & aFilename
            'save image to application sub dir. named temp
            mybmp.Save(anImageFilename, Imaging.ImageFormat.Jpeg)
            'picturebox fiiled with drawn temporary image
            myBox.Image = mybmp

            mybmp.Dispose()
        Catch ex As Exception
            ' Any failure in reading, drawing or saving ends here, and the partial image is not
            ' written.
            mybmp.Dispose()
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Set by a load step whose insert fails, so neither saveProje nor the main window counts the
    ''' save as done.
    ''' </summary>
    Public kayitHatasi As Boolean = False

    ''' <summary>
    ''' tmp tablolardaki kayıtları asıl modüle aktarma kısmı.
    ''' </summary>
    Public Sub saveProje()
        ' Cleared first so that only failures from this run decide whether the success message
        ' appears.
        kayitHatasi = False
        ' deleteProje(0) runs before any insert. The load steps then copy the temp tables into the
        ' main tables in a fixed order: project, elements, components, windows with their
        ' directions, doors, ventilation.
        deleteProje(0)
        ' The load steps in this module catch their own exceptions and only set kayitHatasi. A
        ' failure in one step therefore does not stop the later steps from running.
        loadProje()
        loadYapiElemanlari()
        loadYapiBilesenleri()
        loadPencere()
        loadKapi()
        loadHavalandirma()
        ' The success message appears only when no step set kayitHatasi. Each failing step has
        ' already shown its own error box.
        If Not kayitHatasi Then
            MsgBox(projeAdi & " Projesi Başarı ile Kaydedildi.")
        End If
    End Sub

    Sub loadProje()
        ' Each load step rebuilds the shared connection cn from the ConnectionPath setting plus
        ' userDB. A missing setting makes ToString throw before the Try, so that exception reaches
        ' the caller instead of setting kayitHatasi.
        Dim connectionPath As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        Dim ds As New dsProje
        Dim sql As String = ""
        ' The connection must be closed before its ConnectionString is changed, because
        ' OleDbConnection throws if it is set while open.
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & connectionPath & userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Try

            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            ' The temp tables hold the working project under PROJE_ID 1, while the rows written to
            ' the main tables take projectId.
            sql = "SELECT * FROM TMP_PROJE WHERE PROJE_ID = 1"
            Dim cmd As OleDbCommand = New OleDbCommand(sql, cn)

            Dim da As OleDbDataAdapter = New OleDbDataAdapter(cmd)
            da.Fill(ds, "PROJE")
            ' Only the first row is used. An empty result throws here, and the step ends in the
            ' Catch with nothing inserted.
            Dim proje As dsProje.PROJERow = ds.Tables(0).Rows(0)
            Dim sqlText As New System.Text.StringBuilder


            ' The column list and the VALUES list must stay in the same order, because each value
            ' is matched to the column at the same position. Adding a column means adding its
            ' value at the same place below.
            With proje
                ' Insert PROJE table
                sqlText.Append("INSERT INTO PROJE (")
                ' PROJE_ID
                sqlText.Append("PROJE_ID, ")
                ' PROJE_ADI
                sqlText.Append("PROJE_ADI, ")
                ' BINA_ADI
                sqlText.Append("BINA_ADI, ")
                ' SAHIBI
                sqlText.Append("SAHIBI, ")
                ' ADA_PARSEL
                sqlText.Append("ADA_PARSEL, ")
                ' SOKAK_NO
                sqlText.Append("SOKAK_NO, ")
                ' SEMT
                sqlText.Append("SEMT, ")
                ' ILCE
                sqlText.Append("ILCE, ")
                ' IL
                sqlText.Append("IL, ")
                ' YAKIT_KODU
                sqlText.Append("YAKIT_KODU, ")
                ' KURULUSU
                sqlText.Append("KURULUSU, ")
                ' ADI_SOYADI
                sqlText.Append("ADI_SOYADI, ")
                ' MESLEGI
                sqlText.Append("MESLEGI, ")
                ' SICIL_NO
                sqlText.Append("SICIL_NO, ")
                ' ADRES_SATIR1
                sqlText.Append("ADRES_SATIR1, ")
                ' ADRES_SATIR2
                sqlText.Append("ADRES_SATIR2, ")
                ' TELEFON
                sqlText.Append("TELEFON, ")
                ' FAKS
                sqlText.Append("FAKS, ")
                ' E_POSTA
                sqlText.Append("E_POSTA, ")
                ' WEB_ADRESI
                sqlText.Append("WEB_ADRESI, ")
                ' BRUT_HACIM
                sqlText.Append("BRUT_HACIM, ")
                ' TAVAN
                sqlText.Append("TAVAN, ")
                ' BINA_TIPI
                sqlText.Append("BINA_TIPI, ")
                ' IC_SICAKLIK
                sqlText.Append("IC_SICAKLIK, ")
                ' BOLGE_KODU
                sqlText.Append("BOLGE_KODU, ")
                ' PROJE_TARIHI
                sqlText.Append("PROJE_TARIHI, ")
                ' HAVALANDIRMA_TIPI
                sqlText.Append("HAVALANDIRMA_TIPI,  ")
                ' KAT_ADEDI
                sqlText.Append("KAT_ADEDI, ")
                ' LAST_UPDATE_TIME
                sqlText.Append("LAST_UPDATE_TIME, ")
                ' LAST_UPDATE_STATU
                sqlText.Append("LAST_UPDATE_STATU, ")
                ' CAMLAMA_KUCUKMU
                sqlText.Append("CAMLAMA_KUCUKMU, ")
                ' IC_BAGIL_NEM
                sqlText.Append("IC_BAGIL_NEM, ")
                ' IC_ISI_KAZANCI
                sqlText.Append("IC_ISI_KAZANCI, ")
                ' YOGUS_ALFA_IC
                sqlText.Append("YOGUS_ALFA_IC, ")
                ' YOGUS_ALFA_DIS
                sqlText.Append("YOGUS_ALFA_DIS, ")
                ' DOGAL_MEKANIK
                sqlText.Append("DOGAL_MEKANIK, ")
                ' ESKI_PROJE_ID
                sqlText.Append("ESKI_PROJE_ID, ")
                ' OZELDURUM
                sqlText.Append("OZELDURUM, ")
                ' CAMLAMA_ILK
                sqlText.Append("CAMLAMA_ILK ) ")

                sqlText.Append("VALUES ( ")

                ' PROJE_ID is taken from projectId, not from the temp row. Fields read without an
                ' IsNull check throw a StrongTypingException on DBNull, which abandons the whole
                ' insert.
                sqlText.Append(projectId & ",")
                sqlText.Append("'" & sqlEscape(.PROJE_ADI) & "',")
                sqlText.Append("'" & sqlEscape(.BINA_ADI) & "',")
                ' SAHIBI
                sqlText.Append("'" & sqlEscape(.SAHIBI) & "',")
                ' ADA_PARSEL
                sqlText.Append("'" & sqlEscape(.ADA_PARSEL) & "',")
                ' SOKAK_NO
                sqlText.Append("'" & sqlEscape(.SOKAK_NO) & "',")
                ' SEMT
                sqlText.Append("'" & sqlEscape(.SEMT) & "',")
                ' ILCE
                sqlText.Append("'" & sqlEscape(.ILCE) & "',")
                ' IL
                sqlText.Append("'" & sqlEscape(.IL) & "',")
                ' YAKIT_KODU
                If Not .IsYAKIT_KODUNull Then
                    ' YAKIT_KODU is converted with ToString before escaping. A null value is
                    ' stored as the literal 'x' instead.
                    sqlText.Append("'" & sqlEscape(.YAKIT_KODU.ToString) & "',")
                Else
                    sqlText.Append("'x',")
                End If
                ' KURULUSU
                sqlText.Append("'" & sqlEscape(.KURULUSU) & "',")
                ' ADI_SOYADI
                sqlText.Append("'" & sqlEscape(.ADI_SOYADI) & "',")
                ' MESLEGI
                sqlText.Append("'" & sqlEscape(.MESLEGI) & "',")
                ' SICIL_NO
                sqlText.Append("'" & sqlEscape(.SICIL_NO) & "',")
                ' ADRES_SATIR1
                If Not .IsADRES_SATIR1Null Then
                    sqlText.Append("'" & sqlEscape(.ADRES_SATIR1) & "',")
                Else
                    ' Missing address lines become empty strings, while most of the other optional
                    ' text columns below get a single space.
                    sqlText.Append("'',")
                End If

                ' ADRES_SATIR2
                If Not .IsADRES_SATIR2Null Then
                    sqlText.Append("'" & sqlEscape(.ADRES_SATIR2) & "',")
                Else
                    sqlText.Append("'',")
                End If

                ' TELEFON
                sqlText.Append("'" & sqlEscape(.TELEFON) & "',")
                ' FAKS
                sqlText.Append("'" & sqlEscape(.FAKS) & "',")
                ' E_POSTA
                sqlText.Append("'" & sqlEscape(.E_POSTA) & "',")
                ' WEB_ADRESI
                sqlText.Append("'" & sqlEscape(.WEB_ADRESI) & "',")
                ' BRUT_HACIM
                If Not .IsBRUT_HACIMNull Then
                    sqlText.Append("'" & sqlEscape(.BRUT_HACIM) & "',")
                Else
                    sqlText.Append("' ',")
                End If
                ' TAVAN
                If Not .IsTAVANNull Then
                    sqlText.Append("'" & sqlEscape(.TAVAN) & "',")
                Else
                    sqlText.Append("' ',")
                End If
                ' BINA_TIPI
                If Not .IsBINA_TIPINull Then
                    sqlText.Append("'" & sqlEscape(.BINA_TIPI) & "',")
                Else
                    sqlText.Append("' ',")
                End If
                ' IC_SICAKLIK
                If Not .IsIC_SICAKLIKNull Then
                    sqlText.Append("'" & sqlEscape(.IC_SICAKLIK) & "',")
                Else
                    sqlText.Append("' ',")
                End If
                ' BOLGE_KODU
                If Not .IsBOLGE_KODUNull Then
                    sqlText.Append("'" & sqlEscape(.BOLGE_KODU) & "', ")
                Else
                    sqlText.Append("' ',")
                End If
                ' PROJE_TARIHI
                If Not .IsPROJE_TARIHINull Then
                    sqlText.Append("'" & sqlEscape(.PROJE_TARIHI) & "',")
                Else
                    ' Date columns get SQL null rather than a placeholder string.
                    sqlText.Append("null,")
                End If
                ' HAVALANDIRMA_TIPI
                If Not .IsHAVALANDIRMA_TIPINull Then
                    sqlText.Append("'" & sqlEscape(.HAVALANDIRMA_TIPI) & "',")
                Else
                    sqlText.Append("'o',")
                End If
                ' KAT_ADEDI
                If Not .IsKAT_ADEDINull Then
                    sqlText.Append("'" & sqlEscape(.KAT_ADEDI) & "',")
                Else
                    sqlText.Append("' ',")
                End If
                ' LAST_UPDATE_TIME
                If Not .IsLAST_UPDATE_TIMENull Then
                    sqlText.Append("'" & sqlEscape(.LAST_UPDATE_TIME) & "',")
                Else
                    sqlText.Append("null,")
                End If
                ' LAST_UPDATE_STATU
                If Not .IsLAST_UPDATE_STATUNull Then
                    ' Boolean and numeric fields are appended unquoted. VB string concatenation
                    ' renders a Boolean as True or False, which Jet SQL reads as a boolean
                    ' literal.
                    sqlText.Append(.LAST_UPDATE_STATU & ", ")
                Else
                    sqlText.Append("false,")
                End If
                ' CAMLAMA_KUCUKMU
                If Not .IsCAMLAMA_KUCUKMUNull Then
                    sqlText.Append(.CAMLAMA_KUCUKMU & ", ")
                Else
                    ' Defaults differ by column: CAMLAMA_KUCUKMU falls back to true, while the
                    ' other flags in this insert fall back to false.
                    sqlText.Append("true,")
                End If
                ' IC_BAGIL_NEM
                If Not .IsIC_BAGIL_NEMNull Then
                    sqlText.Append(.IC_BAGIL_NEM & ", ")
                Else
                    sqlText.Append("65,")
                End If
                ' IC_ISI_KAZANCI
                If Not .IsIC_ISI_KAZANCINull Then
                    sqlText.Append(.IC_ISI_KAZANCI & ", ")
                Else
                    sqlText.Append("0,")
                End If
                ' YOGUS_ALFA_IC
                If Not .IsYOGUS_ALFA_ICNull Then
                    sqlText.Append("'" & sqlEscape(.YOGUS_ALFA_IC) & "',")
                Else
                    sqlText.Append("' ',")
                End If
                ' YOGUS_ALFA_DIS
                If Not .IsYOGUS_ALFA_DISNull Then
                    sqlText.Append("'" & sqlEscape(.YOGUS_ALFA_DIS) & "',")
                Else
                    sqlText.Append("' ',")
                End If
                ' DOGAL_MEKANIK
                If Not .IsDOGAL_MEKANIKNull Then
                    sqlText.Append(.DOGAL_MEKANIK & ", ")
                Else
                    sqlText.Append("false,")
                End If
                ' ESKI_PROJE_ID
                If Not .IsESKI_PROJE_IDNull Then
                    sqlText.Append(.ESKI_PROJE_ID & ", ")
                Else
                    sqlText.Append("0,")
                End If
                ' OZELDURUM
                If Not .IsOZELDURUMNull Then
                    sqlText.Append(.OZELDURUM & ", ")
                Else
                    sqlText.Append("FALSE,")
                End If
                ' CAMLAMA_ILK
                If Not .IsCAMLAMA_ILKNull Then
                    ' This is the last value, so it closes the VALUES list with ')' instead of a
                    ' comma.
                    sqlText.Append(.CAMLAMA_ILK & ")")
                Else
                    sqlText.Append("FALSE )")
                End If
            End With

            ' The statement is plain text with the values embedded in it, so sqlEscape on each
            ' quoted field is what stops a quote in the data from ending a literal early.
            Dim sql_koşulu As String = sqlText.ToString


            Dim oleCmd As New OleDbCommand(sql_koşulu, cn)
            oleCmd.ExecuteNonQuery()
            ' cn is closed only on success. After a failure it stays as it is, and the next step
            ' closes it before resetting the connection string.
            cn.Close()

        Catch ex As Exception
            ' Marks the save as failed so saveProje skips its success message. The error box shows
            ' the exception text.
            kayitHatasi = True
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try

    End Sub

    Sub loadYapiElemanlari()
        Dim connectionPath As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()

        Dim ds As New dsYapiElemanlari
        Dim sql As String = ""
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & connectionPath & userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Try

            ' Open is called without a state check because cn was closed just above.
            cn.Open()

            ' Reads every temp element of working project 1. An empty table inserts nothing and
            ' still counts as success.
            sql = "SELECT * FROM TMP_YAPI_ELEMANLARI WHERE PROJE_ID = " & 1

            Dim cmd As OleDbCommand = New OleDbCommand(sql, cn)

            Dim da As OleDbDataAdapter = New OleDbDataAdapter(cmd)

            da.Fill(ds, "TMP_YAPI_ELEMANLARI")

            ' Each row gets its own INSERT on the same open connection, with no transaction, so
            ' rows inserted before a failing row stay in YAPI_ELEMANLARI.
            For x As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim yapiElemani As dsYapiElemanlari.TMP_YAPI_ELEMANLARIRow = ds.Tables(0).Rows(x)

                Dim sqlText As New System.Text.StringBuilder

                With yapiElemani
                    ' Insert YAPI_ELEMANLARI table
                    sqlText.Append("INSERT INTO YAPI_ELEMANLARI (")
                    ' YAPI_ELEMANI_ID
                    sqlText.Append("YAPI_ELEMANI_ID, ")
                    ' PROJE_ID
                    sqlText.Append("PROJE_ID, ")
                    ' ELEMAN_NO
                    sqlText.Append("ELEMAN_NO, ")
                    ' TIPI
                    sqlText.Append("TIPI, ")
                    ' ALAN
                    sqlText.Append("ALAN, ")
                    ' U_DEGERI
                    sqlText.Append("U_DEGERI, ")
                    ' ALPHA_I
                    sqlText.Append("ALPHA_I, ")
                    ' ALPHA_D
                    sqlText.Append("ALPHA_D, ")
                    ' LAST_UPDATE_STATU_F
                    sqlText.Append("LAST_UPDATE_STATU_F, ")
                    ' LAST_UPDATE_STATU_B
                    sqlText.Append("LAST_UPDATE_STATU_B, ")
                    ' LAST_UPDATE_STATU_Y
                    sqlText.Append("LAST_UPDATE_STATU_Y, ")
                    ' LAST_UPDATE_STATU_Z
                    sqlText.Append("LAST_UPDATE_STATU_Z, ")
                    ' LAST_UPDATE_STATU_R
                    sqlText.Append("LAST_UPDATE_STATU_R, ")
                    ' ANAMESAJ
                    sqlText.Append("ANAMESAJ, ")
                    ' ANAMESAJ2
                    sqlText.Append("ANAMESAJ2, ")
                    ' UC_DERECE
                    sqlText.Append("UC_DERECE, ")
                    ' YOGUSAN_MALZEME
                    sqlText.Append("YOGUSAN_MALZEME, ")
                    ' YOGUS_IC_SICAKLIK
                    sqlText.Append("YOGUS_IC_SICAKLIK, ")
                    ' YOGUS_DIS_SICAKLIK
                    sqlText.Append("YOGUS_DIS_SICAKLIK, ")
                    ' YOGUS_IC_NEM
                    sqlText.Append("YOGUS_IC_NEM, ")
                    ' YOGUS_DIS_NEM
                    sqlText.Append("YOGUS_DIS_NEM, ")
                    ' YOGUS_SURE
                    sqlText.Append("YOGUS_SURE, ")
                    ' YOGUS_U_DEGERI
                    sqlText.Append("YOGUS_U_DEGERI, ")
                    ' YOGUSMA_KOLON1
                    sqlText.Append("YOGUSMA_KOLON1, ")
                    ' YOGUSMA_KOLON2
                    sqlText.Append("YOGUSMA_KOLON2, ")
                    ' BUHAR_IC_SICAKLIK
                    sqlText.Append("BUHAR_IC_SICAKLIK, ")
                    ' BUHAR_DIS_SICAKLIK
                    sqlText.Append("BUHAR_DIS_SICAKLIK, ")
                    ' BUHAR_IC_NEM
                    sqlText.Append("BUHAR_IC_NEM, ")
                    ' BUHAR_DIS_NEM
                    sqlText.Append("BUHAR_DIS_NEM, ")
                    ' BUHAR_SURE
                    sqlText.Append("BUHAR_SURE, ")
                    ' CEPHE_KAPLAMASI
                    sqlText.Append("CEPHE_KAPLAMASI, ")
                    ' TIPI_ADI
                    sqlText.Append("TIPI_ADI) ")
                    sqlText.Append("VALUES ( ")
                    ' YAPI_ELEMANI_ID is copied from the temp row rather than generated, so
                    ' component rows that refer to it still match after the copy.
                    sqlText.Append(.YAPI_ELEMANI_ID & ",")
                    sqlText.Append(projectId & ",")
                    sqlText.Append("'" & sqlEscape(.ELEMAN_NO) & "',")
                    sqlText.Append("'" & sqlEscape(.TIPI) & "',")
                    sqlText.Append("'" & sqlEscape(.ALAN) & "',")
                    sqlText.Append("'" & sqlEscape(.U_DEGERI) & "',")
                    sqlText.Append("'" & sqlEscape(.ALPHA_I) & "',")
                    sqlText.Append("'" & sqlEscape(.ALPHA_D) & "',")
                    ' The five LAST_UPDATE_STATU flags are appended unquoted and without null
                    ' checks.
                    sqlText.Append(.LAST_UPDATE_STATU_F & ",")
                    sqlText.Append(.LAST_UPDATE_STATU_B & ",")
                    sqlText.Append(.LAST_UPDATE_STATU_Y & ",")
                    sqlText.Append(.LAST_UPDATE_STATU_Z & ",")
                    sqlText.Append(.LAST_UPDATE_STATU_R & ",")

                    ' These Try blocks stand in for null checks. The typed getter throws on DBNull
                    ' before Append runs, so sqlText is left unchanged and the Catch appends the
                    ' default instead.
                    Try
                        sqlText.Append("'" & sqlEscape(.ANAMESAJ) & "',")
                    Catch ex As Exception
                        sqlText.Append("' ',")
                    End Try

                    Try
                        sqlText.Append("'" & sqlEscape(.ANAMESAJ2) & "',")
                    Catch ex As Exception
                        sqlText.Append("' ',")
                    End Try

                    Try
                        sqlText.Append(.UC_DERECE & ",")
                    Catch ex As Exception
                        sqlText.Append("false,")
                    End Try

                    Try
                        sqlText.Append("'" & sqlEscape(.YOGUSAN_MALZEME) & "',")
                    Catch ex As Exception
                        sqlText.Append("' ',")
                    End Try

                    ' YOGUS_IC_SICAKLIK
                    If .IsYOGUS_IC_SICAKLIKNull Then
                        sqlText.Append("'0',")
                    Else
                        sqlText.Append("'" & sqlEscape(.YOGUS_IC_SICAKLIK) & "',")
                    End If
                    ' YOGUS_DIS_SICAKLIK
                    If .IsYOGUS_DIS_SICAKLIKNull Then
                        sqlText.Append("'0',")
                    Else
                        sqlText.Append("'" & sqlEscape(.YOGUS_DIS_SICAKLIK) & "',")
                    End If
                    ' YOGUS_IC_NEM
                    If .IsYOGUS_IC_NEMNull Then
                        sqlText.Append("'0',")
                    Else
                        sqlText.Append("'" & sqlEscape(.YOGUS_IC_NEM) & "',")
                    End If
                    ' YOGUS_DIS_NEM
                    If .IsYOGUS_DIS_NEMNull Then
                        sqlText.Append("'0',")
                    Else
                        sqlText.Append("'" & sqlEscape(.YOGUS_DIS_NEM) & "',")
                    End If
                    If .IsYOGUS_SURENull Then
                        sqlText.Append("'0',")
                    Else
                        sqlText.Append("'" & sqlEscape(.YOGUS_SURE) & "',")
                    End If
                    ' YOGUS_U_DEGERI and both YOGUSMA_KOLON columns have no null handling, so a
                    ' DBNull in any of them fails the whole step.
                    sqlText.Append("'" & sqlEscape(.YOGUS_U_DEGERI) & "',")
                    sqlText.Append(.YOGUSMA_KOLON1 & ",")
                    sqlText.Append(.YOGUSMA_KOLON2 & ",")
                    ' BUHAR_IC_SICAKLIK
                    If .IsBUHAR_IC_SICAKLIKNull Then
                        sqlText.Append("'0',")
                    Else
                        sqlText.Append("'" & sqlEscape(.BUHAR_IC_SICAKLIK) & "',")
                    End If

                    ' BUHAR_DIS_SICAKLIK
                    If .IsBUHAR_DIS_SICAKLIKNull Then
                        sqlText.Append("'0',")
                    Else
                        sqlText.Append("'" & sqlEscape(.BUHAR_DIS_SICAKLIK) & "',")
                    End If

                    ' BUHAR_IC_NEM
                    If .IsBUHAR_IC_NEMNull Then
                        sqlText.Append("'0',")
                    Else
                        sqlText.Append("'" & sqlEscape(.BUHAR_IC_NEM) & "',")
                    End If

                    ' BUHAR_DIS_NEM
                    If .IsBUHAR_DIS_NEMNull Then
                        sqlText.Append("'0',")
                    Else
                        sqlText.Append("'" & sqlEscape(.BUHAR_DIS_NEM) & "',")
                    End If

                    ' BUHAR_SURE
                    If .IsBUHAR_SURENull Then
                        sqlText.Append("'0',")
                    Else
                        sqlText.Append("'" & sqlEscape(.BUHAR_SURE) & "',")
                    End If

                    ' CEPHE_KAPLAMASI
                    If .IsCEPHE_KAPLAMASINull Then
                        sqlText.Append("'0',")
                    Else
                        sqlText.Append("'" & sqlEscape(.CEPHE_KAPLAMASI) & "',")
                    End If


                    ' TIPI_ADI
                    If .IsTIPI_ADINull Then
                        sqlText.Append("' ')")
                    Else
                        sqlText.Append("'" & sqlEscape(.TIPI_ADI) & "')")
                    End If

                End With

                Dim sql_koşulu As String = sqlText.ToString
                Dim oleCmd As New OleDbCommand(sql_koşulu, cn)
                oleCmd.ExecuteNonQuery()

            Next

            ' Closed once, after every row has been inserted.
            cn.Close()

        Catch ex As Exception
            kayitHatasi = True
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try

    End Sub

    Sub loadYapiBilesenleri()
        Dim connectionPath As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()

        Dim ds As New dsYapiBilesenleri
        Dim sql As String = ""
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & connectionPath & userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Try

            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            ' saveProje runs this after loadYapiElemanlari, so the YAPI_ELEMANI_ID values copied
            ' below point at elements that are already inserted.
            sql = "SELECT * FROM TMP_YAPI_BILESENLERI WHERE PROJE_ID = 1"

            Dim cmd As OleDbCommand = New OleDbCommand(sql, cn)

            Dim da As OleDbDataAdapter = New OleDbDataAdapter(cmd)

            da.Fill(ds, "TMP_YAPI_BILESENLERI")

            ' Same per-row INSERT pattern as the elements, with no transaction; earlier rows stay
            ' if a later one fails.
            For x As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim yapiBilesen As dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow = ds.Tables(0).Rows(x)

                Dim sqlText As New System.Text.StringBuilder

                With yapiBilesen
                    ' Insert YAPI_BILESENLERI table
                    sqlText.Append("INSERT INTO YAPI_BILESENLERI (")
                    ' YAPI_BILESENI_ID
                    sqlText.Append("YAPI_BILESENI_ID, ")
                    ' YAPI_ELEMANI_ID
                    sqlText.Append("YAPI_ELEMANI_ID, ")
                    ' PROJE_ID
                    sqlText.Append("PROJE_ID, ")
                    ' YAPI_BILESENI_SIRA
                    sqlText.Append("YAPI_BILESENI_SIRA, ")
                    ' KALINLIK
                    sqlText.Append("KALINLIK, ")
                    ' LAMBDA
                    sqlText.Append("LAMBDA, ")
                    ' MU
                    sqlText.Append("MU, ")
                    ' YOGUNLUK
                    sqlText.Append("YOGUNLUK, ")
                    ' BILESEN_LIST_ID
                    sqlText.Append("BILESEN_LIST_ID, ")
                    ' DOSYA_YOLU
                    sqlText.Append("DOSYA_YOLU, ")
                    ' YOGUSMA
                    sqlText.Append("YOGUSMA, ")
                    ' BILESEN_ADI
                    sqlText.Append("BILESEN_ADI) ")
                    sqlText.Append("VALUES ( ")
                    ' Both ids are copied from the temp row, and only PROJE_ID is replaced by
                    ' projectId. No field here has a null fallback, so any DBNull ends the step.
                    sqlText.Append(.YAPI_BILESENI_ID & ",")
                    sqlText.Append(.YAPI_ELEMANI_ID & ",")
                    sqlText.Append(projectId & ",")
                    sqlText.Append(.YAPI_BILESENI_SIRA & ",")
                    sqlText.Append("'" & sqlEscape(.KALINLIK) & "',")
                    sqlText.Append("'" & sqlEscape(.LAMBDA) & "',")
                    sqlText.Append("'" & sqlEscape(.MU) & "',")
                    sqlText.Append("'" & sqlEscape(.YOGUNLUK) & "',")
                    ' BILESEN_LIST_ID is written unquoted, so its text is taken by the SQL as a
                    ' number.
                    sqlText.Append(.BILESEN_LIST_ID & ",")
                    sqlText.Append("'" & sqlEscape(.DOSYA_YOLU) & "',")
                    sqlText.Append("'" & sqlEscape(.YOGUSMA) & "',")
                    sqlText.Append("'" & sqlEscape(.BILESEN_ADI) & "')")

                End With

                Dim sql_koşulu As String = sqlText.ToString
                Dim oleCmd As New OleDbCommand(sql_koşulu, cn)
                oleCmd.ExecuteNonQuery()

            Next

            cn.Close()

        Catch ex As Exception
            kayitHatasi = True
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try

    End Sub

    Sub loadPencere()
        Dim connectionPath As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        Dim ds As New dsPencere
        Dim sql As String = ""
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & connectionPath & userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Try
            ' There is no Open before the Fill, because OleDbDataAdapter.Fill opens a closed
            ' connection itself and closes it again afterwards.
            sql = "SELECT * FROM TMP_PENCERE WHERE PROJE_ID = 1"
            Dim cmd As OleDbCommand = New OleDbCommand(sql, cn)
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(cmd)
            da.Fill(ds, "PENCERE")

            Dim pencereId As Integer
            For x As Integer = 0 To ds.Tables(0).Rows.Count - 1

                ' Reopened for each row because loadPencereYon, called at the end of the previous
                ' iteration, closes cn.
                If cn.State = ConnectionState.Closed Then
                    cn.Open()
                End If

                Dim pencere As dsPencere.PENCERERow = ds.Tables(0).Rows(x)
                Dim sqlText As New System.Text.StringBuilder

                With pencere
                    ' Insert PENCERE table
                    sqlText.Append("INSERT INTO PENCERE (")
                    sqlText.Append("PENCERE_ID, ")
                    sqlText.Append("PROJE_ID, ")
                    sqlText.Append("TIPI, ")
                    sqlText.Append("SIRA_NO, ")
                    sqlText.Append("U_DEGERI, ")
                    sqlText.Append("GECIRME_FAKTORU, ")
                    sqlText.Append("TOPLAM_ALAN, ")
                    sqlText.Append("CAM_TIPI, ")
                    sqlText.Append("UG,")
                    sqlText.Append("CERCEVE) ")

                    sqlText.Append("VALUES ( ")
                    sqlText.Append(.PENCERE_ID & ",")
                    sqlText.Append(projectId & ",")
                    sqlText.Append("'" & sqlEscape(.TIPI) & "',")
                    sqlText.Append("'" & sqlEscape(.SIRA_NO) & "',")
                    sqlText.Append("'" & sqlEscape(.U_DEGERI) & "',")
                    sqlText.Append("'" & sqlEscape(.GECIRME_FAKTORU) & "',")
                    sqlText.Append("'" & sqlEscape(.TOPLAM_ALAN) & "',")
                    sqlText.Append("'" & sqlEscape(.CAM_TIPI) & "',")
                    sqlText.Append("'" & sqlEscape(.UG) & "',")
                    sqlText.Append("'" & sqlEscape(.CERCEVE) & "')")

                    ' The window id is kept so the matching TMP_PENCERE_YON rows can be copied
                    ' right after this window.
                    pencereId = .PENCERE_ID
                End With

                Dim sql_koşulu As String = sqlText.ToString
                Dim oleCmd As New OleDbCommand(sql_koşulu, cn)
                oleCmd.ExecuteNonQuery()
                ' Closed before the call because loadPencereYon resets the connection string,
                ' which requires a closed connection.
                cn.Close()
                ' Example: windows 5 and 7 insert PENCERE 5, then its direction rows, then PENCERE
                ' 7 and its rows. A failure inside loadPencereYon is caught there, so the loop
                ' moves on to the next window.
                loadPencereYon(CStr(pencereId))
            Next
            ' Covers the case where the last loadPencereYon call failed before its own close and
            ' left cn open.
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
        Catch ex As Exception
            kayitHatasi = True
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try

    End Sub

    Sub loadPencereYon(ByVal id As String)
        Dim connectionPath As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        Dim ds As New dsPencereYon
        Dim sql As String = ""
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & connectionPath & userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            ' The window id string goes straight into the WHERE clause unquoted, so it must be
            ' numeric text such as "5".
            sql = "SELECT * FROM TMP_PENCERE_YON WHERE PENCERE_ID = " & id
            Dim cmd As OleDbCommand = New OleDbCommand(sql, cn)
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(cmd)
            da.Fill(ds, "PENCERE_YON")

            ' Zero rows is a normal case: the window simply has no direction entries, and nothing
            ' is inserted.
            For x As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim pencereYon As dsPencereYon.PENCERE_YONRow = ds.Tables(0).Rows(x)
                Dim sqlText As New System.Text.StringBuilder

                With pencereYon
                    ' Insert PENCERE_YON table
                    sqlText.Append("INSERT INTO PENCERE_YON (")

                    sqlText.Append("PENCERE_ID, ")

                    sqlText.Append("PROJE_ID, ")
                    sqlText.Append("YON_ID, ")
                    sqlText.Append("ALAN, ")

                    sqlText.Append("GOLGE_FAKTORU) ")

                    sqlText.Append("VALUES ( ")
                    sqlText.Append(.PENCERE_ID & ",")
                    ' PENCERE_ID and YON_ID come from the temp row, and PROJE_ID is replaced by
                    ' projectId as in the other steps.
                    sqlText.Append(projectId & ",")
                    sqlText.Append(.YON_ID & ",")
                    sqlText.Append("'" & sqlEscape(.ALAN) & "',")
                    sqlText.Append("'" & sqlEscape(.GOLGE_FAKTORU) & "')")

                End With

                Dim sql_koşulu As String = sqlText.ToString
                Dim oleCmd As New OleDbCommand(sql_koşulu, cn)
                oleCmd.ExecuteNonQuery()

            Next
            ' Closed on success, and loadPencere reopens cn for its next window.
            cn.Close()

        Catch ex As Exception
            ' Sets the shared failure flag but does not rethrow, so loadPencere continues with the
            ' remaining windows.
            kayitHatasi = True
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' SQL metin sabiti içindeki tek tırnakları çiftler.
    ''' </summary>
    Private Function sqlEscape(ByVal value As Object) As String
        ' Doubling quotes keeps a value such as Bina'nın inside its SQL string literal as
        ' Bina''nın. CStr turns Nothing into an empty string but throws InvalidCastException on
        ' DBNull, and it converts numbers and dates with the current culture.
        Return Replace(CStr(value), "'", "''")
    End Function

End Module
