' Builds SQL INSERT statements by hand from typed data rows and runs them over the shared OLE DB
' connection cn to a Jet database, whose path is the ConnectionPath app setting joined with
' AppMgr.userDB. insertProje writes one project row and fills many module-level values (names,
' address, climate and ventilation codes) that other code reads afterwards. Given a TMP_ table, it
' clears temp data first and fixes the project ID at 1. copyKapi and copyHavalandirma read the
' rows of the current projectId and copy them into TMP_KAPI and TMP_HAVALANDIRMA under that same
' PROJE_ID 1. Each of the three database methods resets cn's connection string and reports
' failures in a message box instead of rethrowing.
Partial Module TALNORIXUtils

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal, e.g. Ali'nin
    ''' becomes Ali''nin; Nothing is returned as Nothing, which concatenates as empty and so becomes
    ''' the literal ''.
    ''' </summary>
    Private Function sqlQuote(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

#Region "PROJE "

    ''' <summary>
    ''' Inserts only the first row of the dataset's first table into table_name and returns the
    ''' project ID used: "1" for a TMP_ table, otherwise the next PROJE sequence value. After an
    ''' exception it shows a message and returns Nothing.
    ''' </summary>
    Public Function insertProje(ByVal tds As dsProje, ByVal table_name As String) As String
        Dim constring As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        Dim sql As String = ""
        Dim projeId As String = "1"
        ' The connection string can only be changed while cn is closed, so any open connection is
        ' closed first.
        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + constring + AppMgr.userDB + _
        ";Jet OLEDB:Database Password=2989;"

        Try
            Dim dr As dsProje.PROJERow = tds.Tables(0).Rows(0)

            Dim sqlbuilder As New System.Text.StringBuilder()
            With dr
                sqlbuilder.Append("INSERT INTO " + table_name + "(")
                sqlbuilder.Append("PROJE_ID, ")
                sqlbuilder.Append("PROJE_ADI, ")
                sqlbuilder.Append("BINA_ADI, ")
                sqlbuilder.Append("SAHIBI, ")
                sqlbuilder.Append("ADA_PARSEL, ")
                sqlbuilder.Append("SOKAK_NO, ")
                sqlbuilder.Append("SEMT, ")
                sqlbuilder.Append("ILCE, ")
                sqlbuilder.Append("IL, ")
                sqlbuilder.Append("YAKIT_KODU, ")
                sqlbuilder.Append("KURULUSU, ")
                sqlbuilder.Append("ADI_SOYADI, ")
                sqlbuilder.Append("MESLEGI, ")
                sqlbuilder.Append("SICIL_NO, ")
                sqlbuilder.Append("ADRES_SATIR1, ")
                sqlbuilder.Append("ADRES_SATIR2, ")
                sqlbuilder.Append("TELEFON, ")
                sqlbuilder.Append("FAKS, ")
                sqlbuilder.Append("E_POSTA, ")
                sqlbuilder.Append("WEB_ADRESI, ")
                sqlbuilder.Append("BRUT_HACIM, ")
                sqlbuilder.Append("TAVAN, ")
                sqlbuilder.Append("BINA_TIPI, ")
                sqlbuilder.Append("IC_SICAKLIK, ")
                sqlbuilder.Append("BOLGE_KODU, ")
                sqlbuilder.Append("PROJE_TARIHI, ")
                sqlbuilder.Append("KAT_ADEDI, ")
                sqlbuilder.Append("IC_BAGIL_NEM, ")
                sqlbuilder.Append("DOGAL_MEKANIK, ")
                sqlbuilder.Append("IC_ISI_KAZANCI, ")
                sqlbuilder.Append("HAVALANDIRMA_TIPI ) ")
                sqlbuilder.Append("VALUES ( ")
                ' Temp rows always use PROJE_ID 1, the same ID copyKapi and copyHavalandirma
                ' write, and deleteTemp runs before the insert. For real tables, the CInt round
                ' trip turns a non-numeric sequence value into an exception, which the Catch
                ' reports.
                If table_name.StartsWith("TMP_") Then
                    deleteTemp()
                    sqlbuilder.Append("1,")
                Else
                    projeId = getSequence("PROJE")
                    sqlbuilder.Append(CStr(CInt(projeId)) + ",")
                End If

                ' Values go in column order, so each Append here must stay aligned with the column
                ' list above.
                sqlbuilder.Append("'" + sqlQuote(.PROJE_ADI) + "',")
                projeAdi = .PROJE_ADI
                sqlbuilder.Append("'" + sqlQuote(.BINA_ADI) + "',")
                binaAdi = .BINA_ADI
                sqlbuilder.Append("'" + sqlQuote(.SAHIBI) + "',")
                sqlbuilder.Append("'" + sqlQuote(.ADA_PARSEL) + "',")
                sqlbuilder.Append("'" + sqlQuote(.SOKAK_NO) + "',")
                sqlbuilder.Append("'" + sqlQuote(.SEMT) + "',")
                sqlbuilder.Append("'" + sqlQuote(.ILCE) + "',")
                sqlbuilder.Append("'" + sqlQuote(.IL) + "',")
                il = .IL
                ' A missing fuel code is stored as the placeholder 'x' rather than NULL.
                If Not .IsYAKIT_KODUNull Then
                    sqlbuilder.Append("'" + sqlQuote(.YAKIT_KODU.ToString()) + "',")
                Else
                    sqlbuilder.Append("'x',")

                End If
                sqlbuilder.Append("'" + sqlQuote(.KURULUSU) + "' ,")
                sqlbuilder.Append("'" + sqlQuote(.ADI_SOYADI) + "',")
                sqlbuilder.Append("'" + sqlQuote(.MESLEGI) + "',")
                sqlbuilder.Append("'" + sqlQuote(.SICIL_NO) + "',")

                ' Missing address lines are stored as empty strings.
                If Not .IsADRES_SATIR1Null Then
                    sqlbuilder.Append("'" + sqlQuote(.ADRES_SATIR1) + "',")
                Else
                    sqlbuilder.Append("'',")
                End If

                If Not .IsADRES_SATIR2Null Then
                    sqlbuilder.Append("'" + sqlQuote(.ADRES_SATIR2) + "',")
                Else
                    sqlbuilder.Append("'',")
                End If
                sqlbuilder.Append("'" + sqlQuote(.TELEFON) + "',")
                sqlbuilder.Append("'" + sqlQuote(.FAKS) + "',")
                sqlbuilder.Append("'" + sqlQuote(.E_POSTA) + "',")
                sqlbuilder.Append("'" + sqlQuote(.WEB_ADRESI) + "',")
                ' Missing gross volume, ceiling, building type, inside temperature and region code
                ' are each written as '3'.
                If Not .IsBRUT_HACIMNull Then
                    sqlbuilder.Append("'" + sqlQuote(.BRUT_HACIM) + "',")
                Else
                    sqlbuilder.Append("'3',")
                End If
                If Not .IsTAVANNull Then
                    sqlbuilder.Append("'" + sqlQuote(.TAVAN) + "',")
                Else
                    sqlbuilder.Append("'3',")
                End If
                If Not .IsBINA_TIPINull Then
                    sqlbuilder.Append("'" + sqlQuote(CStr(.BINA_TIPI)) + "',")
                Else
                    sqlbuilder.Append("'3',")
                End If
                If Not .IsIC_SICAKLIKNull Then
                    sqlbuilder.Append("'" + sqlQuote(.IC_SICAKLIK) + "',")
                Else
                    sqlbuilder.Append("'3',")
                End If
                ' The region code replaces the province assigned to il above, and it later drives
                ' findBolge. When it is missing, the user is warned but the insert still proceeds.
                If Not .IsBOLGE_KODUNull Then
                    sqlbuilder.Append("'" + sqlQuote(.BOLGE_KODU) + "', ")
                    il = .BOLGE_KODU
                Else
                    sqlbuilder.Append("'3',")
                    MessageBox.Show("İl Bilgisi Alınamadı !..")
                End If

                ' The date is written through CStr, so its text follows the current culture's date
                ' format.
                If Not .IsPROJE_TARIHINull Then
                    sqlbuilder.Append("'" + CStr(.PROJE_TARIHI) + "',")
                Else
                    sqlbuilder.Append("null,")
                End If

                sqlbuilder.Append("'" + sqlQuote(.KAT_ADEDI) + "',")
                ' Humidity is chosen in three steps: the row's own value, then the fixed default
                ' below when the building type is missing, then the BAGIL_NEM column of the
                ' building type's BINA_TIPLERI row.
                If Not .IsIC_BAGIL_NEMNull Then
                    sqlbuilder.Append(CStr(.IC_BAGIL_NEM) + ",")
                ElseIf .IsBINA_TIPINull Then
                    ' With no building type either, the humidity default of the other copies.
                    sqlbuilder.Append("65,")
                Else
                    sqlbuilder.Append(TekdegerMain("BINA_TIPLERI", "BINA_TIPI_ID", .BINA_TIPI, "BAGIL_NEM") + ",")
                End If

                ' When DOGAL_MEKANIK is missing, the ventilation type stands in as a number; e.g.
                ' HAVALANDIRMA_TIPI "2" writes 2. With neither field present, true is written.
                If Not .IsDOGAL_MEKANIKNull Then
                    sqlbuilder.Append(CStr(.DOGAL_MEKANIK) + ",")
                Else
                    If Not .IsHAVALANDIRMA_TIPINull Then
                        sqlbuilder.Append(CStr(CInt(.HAVALANDIRMA_TIPI)) + ",")
                    Else
                        sqlbuilder.Append("true,")
                    End If
                End If

                ' Internal heat gain follows the same fallback as humidity: the row's value, else
                ' 0 without a building type, else IC_KAZANC from BINA_TIPLERI.
                If Not .IsIC_ISI_KAZANCINull Then
                    sqlbuilder.Append(CStr(.IC_ISI_KAZANCI) + ",")
                ElseIf .IsBINA_TIPINull Then
                    sqlbuilder.Append("0,")
                Else
                    sqlbuilder.Append(TekdegerMain("BINA_TIPLERI", "BINA_TIPI_ID", .BINA_TIPI, "IC_KAZANC") + ",")
                End If

                ' This last value closes the VALUES list; a missing ventilation type is stored as
                ' a single space.
                If Not .IsHAVALANDIRMA_TIPINull Then
                    sqlbuilder.Append("'" + sqlQuote(.HAVALANDIRMA_TIPI) + "')")
                Else
                    sqlbuilder.Append("' ')")
                End If

                ' A field the row lacks leaves its module value unchanged.
                If Not .IsPROJE_TARIHINull Then tarih = .PROJE_TARIHI
                ' virgulToNokta turns a decimal comma into a dot before the values are used as
                ' numbers; CInt then rounds the inside temperature to a whole number.
                If Not .IsBRUT_HACIMNull Then brutHacim = virgulToNokta(.BRUT_HACIM)
                If Not .IsIC_SICAKLIKNull Then Ti = CInt(virgulToNokta(.IC_SICAKLIK))

                ' Code "1" sets "D" and derives ozgulIsiKaybi from gross volume, e.g. brutHacim
                ' "1000" gives 0.264 × 1000 = 264. A null brutHacim keeps the previous module
                ' value. Code "2" sets "M" and leaves ozgulIsiKaybi unchanged, as does any other
                ' code.
                If Not .IsHAVALANDIRMA_TIPINull AndAlso .HAVALANDIRMA_TIPI = "1" Then
                    havalandirma = "D"
                    ozgulIsiKaybi = 0.264 * CDbl(brutHacim)
                ElseIf Not .IsHAVALANDIRMA_TIPINull AndAlso .HAVALANDIRMA_TIPI = "2" Then
                    havalandirma = "M"
                End If

                ' Building type "1" maps fiIc to "5" and "2" to "10"; other codes keep the current
                ' value.
                If Not .IsBINA_TIPINull AndAlso .BINA_TIPI = "1" Then
                    fiIc = "5"
                ElseIf Not .IsBINA_TIPINull AndAlso .BINA_TIPI = "2" Then
                    fiIc = "10"
                End If

                ' Ceiling code "1" maps to "K" and "2" to "B"; other codes keep the current value.
                If Not .IsTAVANNull AndAlso .TAVAN = "1" Then
                    tavan = "K"
                ElseIf Not .IsTAVANNull AndAlso .TAVAN = "2" Then
                    tavan = "B"
                End If

                ' Organisation contact fields are copied for later use.
                kurulusAd = .KURULUSU
                If Not .IsADRES_SATIR1Null Then kurulusAdres1 = .ADRES_SATIR1
                If Not .IsADRES_SATIR2Null Then kurulusAdres2 = .ADRES_SATIR2
                kurulusEPosta = .E_POSTA
                kurulusFaks = .FAKS
                kurulusTel = .TELEFON
                projeAdi = .PROJE_ADI
                ' The main window title shows the newly inserted project's name.
                AppMgr.frmMain.Text = "TGÜB Isı Yalıtımı Programı - " + projeAdi

            End With
            sql = sqlbuilder.ToString()

            Dim Command As New System.Data.OleDb.OleDbCommand(sql, cn)

            ' The insert runs on a freshly opened connection, which is closed before the region
            ' lookup.
            If cn.State = ConnectionState.Closed Then cn.Open()
            Command.ExecuteNonQuery()
            cn.Close()
            ' il holds BOLGE_KODU, or IL when the row has no region.
            bolge = findBolge(il)
            ' Reached only if the insert succeeded.
            Return projeId
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
        End Try
    End Function

#End Region

#Region "KAPI "
    ''' <summary>
    ''' Copies every KAPI row of the current projectId into TMP_KAPI, re-tagged with PROJE_ID 1 so
    ''' the rows match the temp project. TMP_KAPI is not cleared here. An exception stops the loop
    ''' at the failing row, and earlier inserts remain.
    ''' </summary>
    Public Sub copyKapi()
        Dim constring As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        Dim tds As New dsKapi()
        Dim sql As String = ""

        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + constring + AppMgr.userDB + _
        ";Jet OLEDB:Database Password=2989;"

        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' projectId passes through CInt so only a numeric value reaches the SQL text; a
            ' non-numeric one throws and is reported.
            sql = "SELECT * FROM KAPI WHERE PROJE_ID = " + CStr(CInt(projectId))
            Dim Command As New System.Data.OleDb.OleDbCommand(sql, cn)
            Dim da As New System.Data.OleDb.OleDbDataAdapter(Command)
            da.Fill(tds, "KAPI")

            ' With no rows for the project, nothing is inserted; the same open connection serves
            ' every insert in the loop.
            For i As Integer = 0 To tds.Tables(0).Rows.Count - 1
                Dim dr As dsKapi.KAPIRow = tds.Tables(0).Rows(i)
                Dim sqlbuilder As New System.Text.StringBuilder()
                With dr
                    sqlbuilder.Append("INSERT INTO TMP_KAPI (")
                    sqlbuilder.Append("KAPI_ID, ")
                    sqlbuilder.Append("PROJE_ID, ")
                    sqlbuilder.Append("TIPI, ")
                    sqlbuilder.Append("SIRA_NO, ")
                    sqlbuilder.Append("U_DEGERI, ")
                    sqlbuilder.Append("TOPLAM_ALAN, ")
                    sqlbuilder.Append("KAPI_TIPI) ")
                    sqlbuilder.Append("VALUES ( ")
                    ' KAPI_ID is copied unchanged, so temp rows keep their source IDs.
                    sqlbuilder.Append(CStr(.KAPI_ID) + ",")
                    sqlbuilder.Append("1,")
                    sqlbuilder.Append("'" + sqlQuote(.TIPI) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.SIRA_NO) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.U_DEGERI) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.TOPLAM_ALAN) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.KAPI_TIPI) + "')")

                End With
                sql = sqlbuilder.ToString()
                Dim xCommand As New System.Data.OleDb.OleDbCommand(sql, cn)
                xCommand.ExecuteNonQuery()
            Next
            ' Reached only when every insert succeeded.
            cn.Close()
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
        End Try
    End Sub
#End Region

#Region "HAVALANDIRMA"
    ''' <summary>
    ''' Copies every HAVALANDIRMA row of the current projectId into TMP_HAVALANDIRMA under PROJE_ID
    ''' 1. No ID column is copied, and the table is not cleared first.
    ''' </summary>
    Public Sub copyHavalandirma()
        Dim constring As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        Dim tds As New dsHavalandirma()
        Dim sql As String = ""

        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + constring + AppMgr.userDB + _
        ";Jet OLEDB:Database Password=2989;"

        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            sql = "SELECT * FROM HAVALANDIRMA WHERE PROJE_ID = " + CStr(CInt(projectId))
            Dim Command As New System.Data.OleDb.OleDbCommand(sql, cn)
            Dim da As New System.Data.OleDb.OleDbDataAdapter(Command)
            da.Fill(tds, "HAVALANDIRMA")

            For i As Integer = 0 To tds.Tables(0).Rows.Count - 1
                Dim dr As dsHavalandirma.HAVALANDIRMARow = tds.Tables(0).Rows(i)
                Dim sqlbuilder As New System.Text.StringBuilder()
                With dr
                    sqlbuilder.Append("INSERT INTO TMP_HAVALANDIRMA (")
                    sqlbuilder.Append("PROJE_ID, ")
                    sqlbuilder.Append("TIPI, ")
                    sqlbuilder.Append("HACIM, ")
                    sqlbuilder.Append("HAVA_DEGISIM_SAYISI, ")
                    sqlbuilder.Append("FAN_DEBISI, ")
                    sqlbuilder.Append("HAVA_GIRIS, ")
                    sqlbuilder.Append("HAVA_CIKIS, ")
                    sqlbuilder.Append("ISI_KAYBI, ")
                    sqlbuilder.Append("BINA_KONUMU, ")
                    sqlbuilder.Append("FAN_ARALIKLI, ")
                    sqlbuilder.Append("GERI_KAZANIM, ")
                    sqlbuilder.Append("FANSIZ_DEBI, ")
                    sqlbuilder.Append("ZAMAN_ORANI, ")
                    sqlbuilder.Append("ISI_KAZANIM_VERIMI, ")
                    sqlbuilder.Append("ACIK_YUZEY) ")
                    sqlbuilder.Append("VALUES ( ")
                    sqlbuilder.Append("1,")
                    sqlbuilder.Append("'" + sqlQuote(.TIPI) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.HACIM) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.HAVA_DEGISIM_SAYISI) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.FAN_DEBISI) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.HAVA_GIRIS) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.HAVA_CIKIS) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.ISI_KAYBI) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.BINA_KONUMU) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.FAN_ARALIKLI) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.GERI_KAZANIM) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.FANSIZ_DEBI) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.ZAMAN_ORANI) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.ISI_KAZANIM_VERIMI) + "',")
                    sqlbuilder.Append("'" + sqlQuote(.ACIK_YUZEY) + "')")

                    ' Overwritten on each row, so the last row's heat loss wins; e.g. rows with
                    ' "12,5" and "30" leave 30. When this runs after insertProje, it replaces the
                    ' 0.264 × volume value set there.
                    ozgulIsiKaybi = CDbl(virgulToNokta(.ISI_KAYBI))

                End With
                sql = sqlbuilder.ToString()
                Dim xCommand As New System.Data.OleDb.OleDbCommand(sql, cn)
                xCommand.ExecuteNonQuery()
            Next
            ' Reached only when every insert succeeded.
            cn.Close()
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
        End Try
    End Sub
#End Region

End Module
