' Copies one project's records between the main tables and the TMP_ working tables of a Jet OLE DB
' database file. projeRealtoTemp empties the working tables and then calls the copy methods, which
' read rows for AppMgr.projectId and insert them with PROJE_ID fixed at 1; copyProje also loads
' project settings into AppMgr. loadKapi and loadHavalandirma go the other way: they read working
' rows with PROJE_ID = 1 and insert them under AppMgr.projectId. Every method shares the module
' connection cn, and each must close it before resetting its connection string. Insert text is
' built with "?" placeholders from AddSqlValue while the matching values collect in a list that is
' bound by position.
Imports System.Data.OleDb
Partial Module TALNORIXUtils

   
    ''' <summary>
    ''' Copies door rows from TMP_KAPI into KAPI, one INSERT per row, giving each the current
    ''' AppMgr.projectId; the source rows stay where they are.
    ''' </summary>
    Public Sub loadKapi()

        ' Read outside the Try, so a missing ConnectionPath key makes ToString throw straight to
        ' the caller instead of reaching the message box below.
        Dim strConnectionPath As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim()

        Dim ds As New dsKapi

        Dim sSQL As String = ""

        ' An OleDbConnection's ConnectionString cannot be changed while it is open, and an earlier
        ' method that failed may have left cn open, so it is closed first.
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If

        ' The setting and AppMgr.userDB are joined with no separator added, so the ConnectionPath
        ' value has to end where the file name can follow.
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                            "Data Source=" & _
                            strConnectionPath & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            ' The fixed 1 matches the PROJE_ID that the copy methods in this module write into the
            ' working tables.
            sSQL = "SELECT * FROM TMP_KAPI WHERE PROJE_ID = 1"

            Dim cmd As New OleDbCommand(sSQL, cn)
            Dim da As New OleDbDataAdapter(cmd)

            ' Fills the typed KAPI table, so each row can be read through dsKapi.KAPIRow
            ' properties below.
            da.Fill(ds, "KAPI")

            ' An empty result runs no inserts. No transaction wraps the loop, so rows inserted
            ' before a failure stay in KAPI.
            For r As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim KAPIRow As dsKapi.KAPIRow

                ' The untyped DataRow is converted implicitly to the typed row; this depends on
                ' the row belonging to the KAPI table filled above.
                KAPIRow = ds.Tables(0).Rows(r)

                Dim sbSQL As New Text.StringBuilder
                ' Created fresh for each row so that each command binds only the values of its own
                ' placeholders.
                Dim sqlValues As New List(Of Object)
                With KAPIRow
                    sbSQL.Append("INSERT INTO KAPI (")
                    sbSQL.Append("KAPI_ID, ")
                    sbSQL.Append("PROJE_ID, ")
                    sbSQL.Append("TIPI, ")
                    sbSQL.Append("SIRA_NO, ")
                    sbSQL.Append("U_DEGERI, ")
                    sbSQL.Append("TOPLAM_ALAN, ")
                    sbSQL.Append("KAPI_TIPI) ")
                    sbSQL.Append("VALUES ( ")
                    ' KAPI_ID and the project id go into the text as literals and take no
                    ' parameter slot. With KAPI_ID 3 and projectId 8, the text ends "VALUES (
                    ' 3,8,?,?,?,?,?)" and sqlValues holds five values.
                    sbSQL.Append(.KAPI_ID & ",")
                    sbSQL.Append(AppMgr.projectId & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .TIPI) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .SIRA_NO) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .U_DEGERI) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .TOPLAM_ALAN) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .KAPI_TIPI) & ")")

                End With
                Dim sCommandKapi As String = sbSQL.ToString
                Dim cmdKapi As New OleDbCommand(sCommandKapi, cn)
                ' OLE DB ignores the "?" name and binds by position, so values must be added in
                ' the order AddSqlValue produced their placeholders.
                For Each sqlValue As Object In sqlValues
                    cmdKapi.Parameters.AddWithValue("?", sqlValue)
                Next
                cmdKapi.ExecuteNonQuery()
            Next
            ' Reached only on success; after an exception cn stays open until the next method's
            ' opening check closes it.
            cn.Close()
        Catch ex As Exception
            ' Only loadKapi and loadHavalandirma raise kayitHatasi; the copy methods report errors
            ' through the message box alone.
            kayitHatasi = True
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same steps as loadKapi for ventilation rows, moving them from TMP_HAVALANDIRMA into
    ''' HAVALANDIRMA under AppMgr.projectId.
    ''' </summary>
    Public Sub loadHavalandirma()

        Dim strConnectionPath As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim()

        Dim ds As New dsHavalandirma

        Dim sSQL As String = ""

        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                            "Data Source=" & _
                            strConnectionPath & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            sSQL = "SELECT * FROM TMP_HAVALANDIRMA WHERE PROJE_ID = 1"

            Dim cmd As New OleDbCommand(sSQL, cn)
            Dim da As New OleDbDataAdapter(cmd)

            da.Fill(ds, "HAVALANDIRMA")

            For r As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim HAVALANDIRMARow As dsHavalandirma.HAVALANDIRMARow

                HAVALANDIRMARow = ds.Tables(0).Rows(r)

                Dim sbSQL As New Text.StringBuilder
                Dim sqlValues As New List(Of Object)
                With HAVALANDIRMARow
                    ' No id column is listed, so the inserted row's id does not come from the
                    ' working row.
                    sbSQL.Append("INSERT INTO HAVALANDIRMA (")
                    sbSQL.Append("PROJE_ID, ")
                    sbSQL.Append("TIPI, ")
                    sbSQL.Append("HACIM, ")
                    sbSQL.Append("HAVA_DEGISIM_SAYISI, ")
                    sbSQL.Append("FAN_DEBISI, ")
                    sbSQL.Append("HAVA_GIRIS, ")
                    sbSQL.Append("HAVA_CIKIS, ")
                    sbSQL.Append("ISI_KAYBI, ")
                    sbSQL.Append("BINA_KONUMU, ")
                    sbSQL.Append("FAN_ARALIKLI, ")
                    sbSQL.Append("GERI_KAZANIM, ")
                    sbSQL.Append("FANSIZ_DEBI, ")
                    sbSQL.Append("ZAMAN_ORANI, ")
                    sbSQL.Append("ISI_KAZANIM_VERIMI, ")
                    sbSQL.Append("ACIK_YUZEY) ")
                    sbSQL.Append("VALUES ( ")
                    ' Only the project id is a literal here; the other fourteen columns are all
                    ' placeholders, so the text ends "VALUES ( 8,?,?,...,?)" with fourteen "?"
                    ' when projectId is 8.
                    sbSQL.Append(AppMgr.projectId & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .TIPI) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .HACIM) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .HAVA_DEGISIM_SAYISI) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .FAN_DEBISI) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .HAVA_GIRIS) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .HAVA_CIKIS) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .ISI_KAYBI) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .BINA_KONUMU) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .FAN_ARALIKLI) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .GERI_KAZANIM) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .FANSIZ_DEBI) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .ZAMAN_ORANI) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .ISI_KAZANIM_VERIMI) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .ACIK_YUZEY) & ")")
                End With
                Dim sCommandHavalandirma As String = sbSQL.ToString
                Dim cmdHavalandirma As New OleDbCommand(sCommandHavalandirma, cn)
                For Each sqlValue As Object In sqlValues
                    cmdHavalandirma.Parameters.AddWithValue("?", sqlValue)
                Next
                cmdHavalandirma.ExecuteNonQuery()
            Next
            cn.Close()
        Catch ex As Exception
            ' The flag lets a caller see that part of the load failed after the message is
            ' dismissed.
            kayitHatasi = True
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the working copy of the current project. deleteTemp runs first so the working tables
    ''' hold only the rows copied in this pass. Each step catches its own errors, so a failure in
    ''' one step does not stop the later steps.
    ''' </summary>
    Public Sub projeRealtoTemp()
        deleteTemp()
        copyProje()
        copyYapiElemanlari()
        copyYapiBilesenleri()
        copyPencere()
        copyKapi()
        copyHavalandirma()
        DissicaklikDoldur()
    End Sub

    ''' <summary>
    ''' Copies the project's structural component rows from YAPI_BILESENLERI into
    ''' TMP_YAPI_BILESENLERI, replacing the project id with 1.
    ''' </summary>
    Public Sub copyYapiBilesenleri()

        Dim strConnectionPath As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim()

        Dim ds As New dsYapiBilesenleri

        Dim sSQL As String = ""

        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                            "Data Source=" & _
                            strConnectionPath & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            ' The project id is concatenated into the query text rather than passed as a
            ' parameter.
            sSQL = "SELECT * FROM YAPI_BILESENLERI " & _
                    "WHERE PROJE_ID = " & _
                    AppMgr.projectId

            Dim cmd As New OleDbCommand(sSQL, cn)
            Dim da As New OleDbDataAdapter(cmd)

            ' Filling under the name TMP_YAPI_BILESENLERI puts the rows from the main table into
            ' the typed table of that name, so they can be cast to TMP_YAPI_BILESENLERIRow.
            da.Fill(ds, "TMP_YAPI_BILESENLERI")

            For r As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim YapiBilRow As dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow

                YapiBilRow = ds.Tables(0).Rows(r)

                Dim sbSQL As New Text.StringBuilder
                Dim sqlValues As New List(Of Object)
                With YapiBilRow
                    sbSQL.Append("INSERT INTO TMP_YAPI_BILESENLERI (")
                    sbSQL.Append("YAPI_BILESENI_ID, ")
                    sbSQL.Append("YAPI_ELEMANI_ID, ")
                    sbSQL.Append("PROJE_ID, ")
                    sbSQL.Append("YAPI_BILESENI_SIRA, ")
                    sbSQL.Append("KALINLIK, ")
                    sbSQL.Append("LAMBDA, ")
                    sbSQL.Append("MU, ")
                    sbSQL.Append("YOGUNLUK, ")
                    sbSQL.Append("BILESEN_LIST_ID, ")
                    sbSQL.Append("DOSYA_YOLU, ")
                    sbSQL.Append("YOGUSMA, ")
                    sbSQL.Append("BILESEN_ADI) ")
                    sbSQL.Append("VALUES ( ")
                    ' The component id, element id, order number and BILESEN_LIST_ID are spliced
                    ' in as literals, so only seven columns use placeholders. A row with ids 12
                    ' and 4, order 2 and list id 7 gives "VALUES ( 12,4,1,2,?,?,?,?,7,?,?,?)".
                    sbSQL.Append(.YAPI_BILESENI_ID & ",")
                    sbSQL.Append(.YAPI_ELEMANI_ID & ",")
                    ' Every working row gets PROJE_ID 1, whatever the source project id was.
                    sbSQL.Append("1,")
                    sbSQL.Append(.YAPI_BILESENI_SIRA & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .KALINLIK) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .LAMBDA) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .MU) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .YOGUNLUK) & ",")
                    sbSQL.Append(.BILESEN_LIST_ID & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .DOSYA_YOLU) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .YOGUSMA) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .BILESEN_ADI) & ")")
                End With
                Dim sCommandYBile As String = sbSQL.ToString
                Dim cmdYbilesenleri As New OleDbCommand(sCommandYBile, cn)
                For Each sqlValue As Object In sqlValues
                    cmdYbilesenleri.Parameters.AddWithValue("?", sqlValue)
                Next
                cmdYbilesenleri.ExecuteNonQuery()
            Next
            cn.Close()
        Catch ex As Exception
            ' On failure cn is not closed here; the next method's opening check closes it.
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the project's structural element rows from YAPI_ELEMANLARI into TMP_YAPI_ELEMANLARI
    ''' with PROJE_ID 1, keeping each element's id.
    ''' </summary>
    Public Sub copyYapiElemanlari()

        Dim strConnectionPath As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim()

        Dim ds As New dsYapiElemanlari

        Dim sSQL As String = ""

        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                            "Data Source=" & _
                            strConnectionPath & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Try

            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            sSQL = "SELECT * FROM YAPI_ELEMANLARI " & _
                    "WHERE PROJE_ID = " & _
                    AppMgr.projectId

            Dim cmd As New OleDbCommand(sSQL, cn)
            Dim da As New OleDbDataAdapter(cmd)

            da.Fill(ds, "TMP_YAPI_ELEMANLARI")

            For r As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim YapiElemRow As dsYapiElemanlari.TMP_YAPI_ELEMANLARIRow

                YapiElemRow = ds.Tables(0).Rows(r)

                Dim sbSQL As New Text.StringBuilder
                Dim sqlValues As New List(Of Object)
                With YapiElemRow
                    sbSQL.Append("INSERT INTO TMP_YAPI_ELEMANLARI (")
                    sbSQL.Append("YAPI_ELEMANI_ID, ")
                    sbSQL.Append("PROJE_ID, ")
                    sbSQL.Append("ELEMAN_NO, ")
                    sbSQL.Append("TIPI, ")
                    sbSQL.Append("ALAN, ")
                    sbSQL.Append("U_DEGERI, ")
                    sbSQL.Append("ALPHA_I, ")
                    sbSQL.Append("ALPHA_D, ")
                    sbSQL.Append("LAST_UPDATE_STATU_F, ")
                    sbSQL.Append("LAST_UPDATE_STATU_B, ")
                    sbSQL.Append("LAST_UPDATE_STATU_Y, ")
                    sbSQL.Append("LAST_UPDATE_STATU_Z, ")
                    sbSQL.Append("LAST_UPDATE_STATU_R, ")
                    sbSQL.Append("ANAMESAJ, ")
                    sbSQL.Append("ANAMESAJ2, ")
                    sbSQL.Append("UC_DERECE, ")
                    sbSQL.Append("YOGUSAN_MALZEME, ")
                    sbSQL.Append("YOGUS_IC_SICAKLIK, ")
                    sbSQL.Append("YOGUS_DIS_SICAKLIK, ")
                    sbSQL.Append("YOGUS_IC_NEM, ")
                    sbSQL.Append("YOGUS_DIS_NEM, ")
                    sbSQL.Append("YOGUS_SURE, ")
                    sbSQL.Append("YOGUS_U_DEGERI, ")
                    sbSQL.Append("YOGUSMA_KOLON1, ")
                    sbSQL.Append("YOGUSMA_KOLON2, ")
                    sbSQL.Append("BUHAR_IC_SICAKLIK, ")
                    sbSQL.Append("BUHAR_DIS_SICAKLIK, ")
                    sbSQL.Append("BUHAR_IC_NEM, ")
                    sbSQL.Append("BUHAR_DIS_NEM, ")
                    sbSQL.Append("BUHAR_SURE, ")
                    sbSQL.Append("CEPHE_KAPLAMASI, ")
                    sbSQL.Append("TIPI_ADI) ")
                    sbSQL.Append("VALUES ( ")
                    sbSQL.Append(.YAPI_ELEMANI_ID & ",")
                    ' Fixed working project id, as in the other copy methods.
                    sbSQL.Append("1,")
                    sbSQL.Append(AddSqlValue(sqlValues, .ELEMAN_NO) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .TIPI) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .ALAN) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .U_DEGERI) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .ALPHA_I) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .ALPHA_D) & ",")
                    ' The five status columns, UC_DERECE and the two YOGUSMA_KOLON columns are
                    ' written as literals. Of the 32 columns, 20 to 22 use placeholders, depending
                    ' on the two guarded reads below.
                    sbSQL.Append(.LAST_UPDATE_STATU_F & ",")
                    sbSQL.Append(.LAST_UPDATE_STATU_B & ",")
                    sbSQL.Append(.LAST_UPDATE_STATU_Y & ",")
                    sbSQL.Append(.LAST_UPDATE_STATU_Z & ",")
                    sbSQL.Append(.LAST_UPDATE_STATU_R & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .ANAMESAJ) & ",")
                    ' If reading ANAMESAJ2 throws, it does so before AddSqlValue runs, so no value
                    ' is added and the literal stands in for the placeholder. Placeholders and
                    ' values stay aligned.
                    Try
                        sbSQL.Append(AddSqlValue(sqlValues, .ANAMESAJ2) & ",")
                    Catch ex As Exception
                        sbSQL.Append("' ',")
                    End Try

                    sbSQL.Append(.UC_DERECE & ",")

                    Try
                        ' Same guard as for ANAMESAJ2: a failed read writes a one-space string
                        ' literal and adds no parameter.
                        sbSQL.Append(AddSqlValue(sqlValues, .YOGUSAN_MALZEME) & ",")
                    Catch ex As Exception
                        sbSQL.Append("' ',")
                    End Try

                    sbSQL.Append(AddSqlValue(sqlValues, .YOGUS_IC_SICAKLIK) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .YOGUS_DIS_SICAKLIK) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .YOGUS_IC_NEM) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .YOGUS_DIS_NEM) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .YOGUS_SURE) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .YOGUS_U_DEGERI) & ",")
                    sbSQL.Append(.YOGUSMA_KOLON1 & ",")
                    sbSQL.Append(.YOGUSMA_KOLON2 & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .BUHAR_IC_SICAKLIK) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .BUHAR_DIS_SICAKLIK) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .BUHAR_IC_NEM) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .BUHAR_DIS_NEM) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .BUHAR_SURE) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .CEPHE_KAPLAMASI) & ",")
                    sbSQL.Append(AddSqlValue(sqlValues, .TIPI_ADI) & ")")

                End With
                Dim sCommandYEleman As String = sbSQL.ToString
                Dim cmdYelemanlari As New OleDbCommand(sCommandYEleman, cn)
                For Each sqlValue As Object In sqlValues
                    cmdYelemanlari.Parameters.AddWithValue("?", sqlValue)
                Next
                ' An exception here leaves the elements already inserted in place and skips the
                ' remaining rows.
                cmdYelemanlari.ExecuteNonQuery()
            Next
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        Finally
            ' Unlike the other methods, this one closes cn whether or not the copy succeeded.
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Copies the current project's PROJE row into TMP_PROJE under id 1. Along the way it loads the
    ''' project's settings into AppMgr, updates the main window title and sets AppMgr.bolge.
    ''' </summary>
    Public Sub copyProje()
        Dim strConnectionPath As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim()

        Dim ds As New dsProje

        Dim sSQL As String = ""

        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                            "Data Source=" & _
                            strConnectionPath & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Try

            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            ' Only the first row returned is used below.
            sSQL = "SELECT * FROM PROJE " & _
                     "WHERE PROJE_ID = " & _
                      AppMgr.projectId



            Dim cmd As New OleDbCommand(sSQL, cn)
            Dim da As New OleDbDataAdapter(cmd)

            da.Fill(ds, "PROJE")

            Dim dsRow As dsProje.PROJERow

            ' If the project id matches no row, Rows(0) throws; the catch shows the message, and
            ' no insert and no AppMgr update happens.
            dsRow = ds.Tables(0).Rows(0)
            Dim sbSQL As New Text.StringBuilder
            Dim sqlValues As New List(Of Object)
            With dsRow
                sbSQL.Append("INSERT INTO TMP_PROJE (")
                sbSQL.Append("PROJE_ID, ")
                sbSQL.Append("PROJE_ADI, ")
                sbSQL.Append("BINA_ADI, ")
                sbSQL.Append("SAHIBI, ")
                sbSQL.Append("ADA_PARSEL, ")
                sbSQL.Append("SOKAK_NO, ")
                sbSQL.Append("SEMT, ")
                sbSQL.Append("ILCE, ")
                sbSQL.Append("IL, ")
                sbSQL.Append("YAKIT_KODU, ")
                sbSQL.Append("KURULUSU, ")
                sbSQL.Append("ADI_SOYADI, ")
                sbSQL.Append("MESLEGI, ")
                sbSQL.Append("SICIL_NO, ")
                sbSQL.Append("ADRES_SATIR1, ")
                sbSQL.Append("ADRES_SATIR2, ")
                sbSQL.Append("TELEFON, ")
                sbSQL.Append("FAKS, ")
                sbSQL.Append("E_POSTA, ")
                sbSQL.Append("WEB_ADRESI, ")
                sbSQL.Append("BRUT_HACIM, ")
                sbSQL.Append("TAVAN, ")
                sbSQL.Append("BINA_TIPI, ")
                sbSQL.Append("IC_SICAKLIK, ")
                sbSQL.Append("BOLGE_KODU, ")
                sbSQL.Append("PROJE_TARIHI, ")
                sbSQL.Append("HAVALANDIRMA_TIPI,  ")
                sbSQL.Append("KAT_ADEDI, ")
                sbSQL.Append("LAST_UPDATE_TIME, ")
                sbSQL.Append("LAST_UPDATE_STATU, ")
                sbSQL.Append("CAMLAMA_KUCUKMU, ")
                sbSQL.Append("IC_BAGIL_NEM, ")
                sbSQL.Append("IC_ISI_KAZANCI, ")
                sbSQL.Append("YOGUS_ALFA_IC, ")
                sbSQL.Append("YOGUS_ALFA_DIS, ")
                sbSQL.Append("DOGAL_MEKANIK, ")
                sbSQL.Append("ESKI_PROJE_ID, ")
                sbSQL.Append("OZELDURUM, ")
                sbSQL.Append("CAMLAMA_ILK ) ")
                sbSQL.Append("VALUES ( ")
                ' PROJE_ID is written as the literal 1; the source PROJE_ID is not copied.
                sbSQL.Append("1,")
                sbSQL.Append(AddSqlValue(sqlValues, .PROJE_ADI) & ",")
                sbSQL.Append(AddSqlValue(sqlValues, .BINA_ADI) & ",")
                ' Assigned while the SQL is being built, so this value and AppMgr.il below change
                ' even when a later read or the insert fails.
                AppMgr.binaAdi = .BINA_ADI
                sbSQL.Append(AddSqlValue(sqlValues, .SAHIBI) & ",")
                sbSQL.Append(AddSqlValue(sqlValues, .ADA_PARSEL) & ",")
                sbSQL.Append(AddSqlValue(sqlValues, .SOKAK_NO) & ",")
                sbSQL.Append(AddSqlValue(sqlValues, .SEMT) & ",")
                sbSQL.Append(AddSqlValue(sqlValues, .ILCE) & ",")
                sbSQL.Append(AddSqlValue(sqlValues, .IL) & ",")


                AppMgr.il = .IL
                ' When YAKIT_KODU is null, the literal 'x' is written and no parameter is added,
                ' which keeps the binding order intact.
                If Not (.IsYAKIT_KODUNull) Then

                    sbSQL.Append(AddSqlValue(sqlValues, .YAKIT_KODU.ToString) & ",")
                Else
                    sbSQL.Append("'x',")
                End If

                sbSQL.Append(AddSqlValue(sqlValues, .KURULUSU) & " ,")
                sbSQL.Append(AddSqlValue(sqlValues, .ADI_SOYADI) & ",")
                sbSQL.Append(AddSqlValue(sqlValues, .MESLEGI) & ",")
                sbSQL.Append(AddSqlValue(sqlValues, .SICIL_NO) & ",")

                ' A null address line is written as an empty-string literal instead of a
                ' parameter.
                If Not (.IsADRES_SATIR1Null) Then
                    sbSQL.Append(AddSqlValue(sqlValues, .ADRES_SATIR1) & ",")
                Else
                    sbSQL.Append("'',")
                End If

                If Not (.IsADRES_SATIR2Null) Then
                    sbSQL.Append(AddSqlValue(sqlValues, .ADRES_SATIR2) & ",")
                Else
                    sbSQL.Append("'',")
                End If
                sbSQL.Append(AddSqlValue(sqlValues, .TELEFON) & ",")
                sbSQL.Append(AddSqlValue(sqlValues, .FAKS) & ",")
                sbSQL.Append(AddSqlValue(sqlValues, .E_POSTA) & ",")
                sbSQL.Append(AddSqlValue(sqlValues, .WEB_ADRESI) & ",")

                ' Null BRUT_HACIM, TAVAN, BINA_TIPI, IC_SICAKLIK and BOLGE_KODU each fall back to
                ' the literal '3'.
                If Not (.IsBRUT_HACIMNull) Then
                    sbSQL.Append(AddSqlValue(sqlValues, .BRUT_HACIM) & ",")
                Else
                    sbSQL.Append("'3',")
                End If

                If Not (.IsTAVANNull) Then
                    sbSQL.Append(AddSqlValue(sqlValues, .TAVAN) & ",")
                Else
                    sbSQL.Append("'3',")
                End If

                If Not (.IsBINA_TIPINull) Then
                    ' BINA_TIPI goes into the text as a quoted literal, not as a parameter.
                    sbSQL.Append("'" & CStr(.BINA_TIPI) & "',")
                Else
                    sbSQL.Append("'3',")
                End If


                If Not (.IsIC_SICAKLIKNull) Then
                    sbSQL.Append(AddSqlValue(sqlValues, .IC_SICAKLIK) & ",")
                Else
                    sbSQL.Append("'3',")
                End If

                If Not (.IsBOLGE_KODUNull) Then
                    sbSQL.Append(AddSqlValue(sqlValues, .BOLGE_KODU) & ", ")
                Else
                    sbSQL.Append("'3',")
                End If

                ' The date is converted with CStr and quoted into the text; a null date writes SQL
                ' null.
                If Not (.IsPROJE_TARIHINull) Then
                    sbSQL.Append("'" & CStr(.PROJE_TARIHI) & "',")
                Else
                    sbSQL.Append("null,")
                End If


                If Not (.IsHAVALANDIRMA_TIPINull) Then
                    sbSQL.Append(AddSqlValue(sqlValues, .HAVALANDIRMA_TIPI) & ",")
                Else
                    sbSQL.Append("' ',")
                End If

                sbSQL.Append(AddSqlValue(sqlValues, .KAT_ADEDI) & ",")

                If Not (.IsLAST_UPDATE_TIMENull) Then
                    sbSQL.Append("'" & CStr(.LAST_UPDATE_TIME) & "',")
                Else
                    sbSQL.Append("null,")
                End If

                ' Status and flag columns are written through CStr. A Boolean gives True or False,
                ' which Jet accepts as literals, and a null takes the fixed default shown in the
                ' Else branch.
                If Not (.IsLAST_UPDATE_STATUNull) Then
                    sbSQL.Append(CStr(.LAST_UPDATE_STATU) & ", ")
                Else
                    sbSQL.Append("false,")
                End If

                If Not (.IsCAMLAMA_KUCUKMUNull) Then
                    sbSQL.Append(CStr(.CAMLAMA_KUCUKMU) & ", ")
                Else
                    sbSQL.Append("true,")
                End If
                ' A null relative humidity is written as 65 and a null internal gain as 0. The
                ' AppMgr humidity values below are set only from a non-null column.
                If Not (.IsIC_BAGIL_NEMNull) Then
                    sbSQL.Append(CStr(.IC_BAGIL_NEM) & ", ")
                Else
                    sbSQL.Append("65,")
                End If
                If Not (.IsIC_ISI_KAZANCINull) Then
                    sbSQL.Append(CStr(.IC_ISI_KAZANCI) & ", ")
                Else
                    sbSQL.Append("0,")
                End If
                If Not (.IsYOGUS_ALFA_ICNull) Then
                    sbSQL.Append(AddSqlValue(sqlValues, .YOGUS_ALFA_IC) & ",")
                Else
                    sbSQL.Append("' ',")
                End If
                If Not (.IsYOGUS_ALFA_DISNull) Then
                    sbSQL.Append(AddSqlValue(sqlValues, .YOGUS_ALFA_DIS) & ",")
                Else
                    sbSQL.Append("' ',")
                End If
                If Not (.IsDOGAL_MEKANIKNull) Then
                    sbSQL.Append(CStr(.DOGAL_MEKANIK) & ", ")
                Else
                    sbSQL.Append("false,")
                End If
                If Not (.IsESKI_PROJE_IDNull) Then
                    sbSQL.Append(CStr(.ESKI_PROJE_ID) & ", ")
                Else
                    sbSQL.Append("0,")
                End If

                If Not (.IsOZELDURUMNull) Then
                    sbSQL.Append(CStr(.OZELDURUM) & ", ")
                Else
                    sbSQL.Append("FALSE, ")
                End If
                If Not (.IsCAMLAMA_ILKNull) Then
                    sbSQL.Append(CStr(.CAMLAMA_ILK) & ")")
                Else
                    sbSQL.Append("FALSE )")
                End If

                ' These values are read from the row after the null branches above. The insert
                ' itself runs only after all of them are assigned. A field the row lacks leaves
                ' its AppMgr value unchanged.
                If Not .IsCAMLAMA_KUCUKMUNull Then AppMgr.camalama_kucukmu = dsRow.CAMLAMA_KUCUKMU

                ' The same humidity value feeds both AppMgr.yBagilIc and AppMgr.bBagilIc.
                If Not .IsIC_BAGIL_NEMNull Then
                    AppMgr.yBagilIc = .IC_BAGIL_NEM
                    AppMgr.bBagilIc = .IC_BAGIL_NEM
                End If
                If Not .IsPROJE_TARIHINull Then AppMgr.tarih = .PROJE_TARIHI
                ' Must come before the ventilation branch, which multiplies AppMgr.brutHacim. With
                ' a null BRUT_HACIM that branch uses the value left over from earlier.
                If Not .IsBRUT_HACIMNull Then AppMgr.brutHacim = virgulToNokta(.BRUT_HACIM)

                If Not .IsIC_SICAKLIKNull Then AppMgr.Ti = virgulToNokta(.IC_SICAKLIK)

                ' Type "1" sets "D" and recomputes ozgulIsiKaybi; for brutHacim 500 that gives
                ' 0.264 × 500 = 132. Type "2" sets "M" and leaves ozgulIsiKaybi unchanged; any
                ' other value changes neither.
                If Not .IsHAVALANDIRMA_TIPINull AndAlso .HAVALANDIRMA_TIPI = "1" Then

                    AppMgr.havalandirma = "D"

                    AppMgr.ozgulIsiKaybi = 0.264 * AppMgr.brutHacim
                ElseIf Not .IsHAVALANDIRMA_TIPINull AndAlso .HAVALANDIRMA_TIPI = "2" Then
                    AppMgr.havalandirma = "M"
                End If
                ' The value TekdegerMain returns is converted to Double. A failure there or in any
                ' read above is caught below, and the insert never runs.
                If Not .IsBINA_TIPINull Then AppMgr.fiIc = CType((TekdegerMain("BINA_TIPLERI", "BINA_TIPI_ID", CStr(.BINA_TIPI), "IC_KAZANC")), Double)
                ' TAVAN "1" maps to "K" and "2" to "B"; other values leave AppMgr.tavan as it was.
                If Not .IsTAVANNull AndAlso dsRow.TAVAN = "1" Then
                    AppMgr.tavan = "K"
                ElseIf Not .IsTAVANNull AndAlso dsRow.TAVAN = "2" Then
                    AppMgr.tavan = "B"
                End If
                ' These company and contact fields are copied with no null check, unlike the two
                ' address lines.
                AppMgr.kurulusAd = .KURULUSU
                If Not .IsADRES_SATIR1Null Then AppMgr.kurulusAdres1 = .ADRES_SATIR1
                If Not .IsADRES_SATIR2Null Then AppMgr.kurulusAdres2 = .ADRES_SATIR2
                AppMgr.kurulusEPosta = .E_POSTA
                AppMgr.kurulusFaks = .FAKS
                AppMgr.kurulusTel = .TELEFON
                AppMgr.projeAdi = .PROJE_ADI
                ' The main window title is updated before the insert runs, so it shows the project
                ' name even if the insert fails.
                AppMgr.frmMain.Text = "OBNEZO Isı Yalıtımı Programı - " & AppMgr.projeAdi
            End With
            Dim sCommandProje As String = sbSQL.ToString
            Dim cmdProje As New OleDbCommand(sCommandProje, cn)
            For Each sqlValue As Object In sqlValues
                cmdProje.Parameters.AddWithValue("?", sqlValue)
            Next
            ' Binds the parameters gathered above in placeholder order; the literal defaults added
            ' for null columns take no slot.
            cmdProje.ExecuteNonQuery()

            cn.Close()
            ' This runs only after the insert succeeds. AppMgr.il, first set to IL above, now
            ' holds BOLGE_KODU when the row has one.
            If Not dsRow.IsBOLGE_KODUNull Then AppMgr.il = dsRow.BOLGE_KODU

            ' When BOLGE_KODU is null, findBolge gets the IL value stored earlier in the With
            ' block.
            AppMgr.bolge = findBolge(AppMgr.il)

        Catch ex As Exception
            ' Errors are not rethrown, so projeRealtoTemp carries on with the next copy step.
            MessageBox.Show("İşleme Devam Edilemiyorxxxx " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Empties every TMP_ table this module fills, for all projects, so the copy steps start from
    ''' empty tables.
    ''' </summary>
    Public Sub deleteTemp()

        ' Any error while closing is ignored so that the connection string can still be reset.
        Try
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
        Catch ex As Exception

        End Try

        Dim strConnectionPath As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim()

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                            "Data Source=" & _
                            strConnectionPath & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Dim sSQL As String = ""

        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            ' The deletes run in this order; if one fails, the rest are skipped and those tables
            ' keep their rows.
            sSQL = "DELETE FROM TMP_PENCERE_YON"
            Dim cmdYon As New OleDbCommand(sSQL, cn)
            cmdYon.ExecuteNonQuery()

            sSQL = "DELETE FROM TMP_PENCERE "
            Dim cmd As New OleDbCommand(sSQL, cn)
            cmd.ExecuteNonQuery()

            sSQL = "DELETE FROM TMP_KAPI"
            Dim cmd2 As New OleDbCommand(sSQL, cn)
            cmd2.ExecuteNonQuery()

            sSQL = "DELETE FROM TMP_HAVALANDIRMA"
            Dim cmd3 As New OleDbCommand(sSQL, cn)
            cmd3.ExecuteNonQuery()

            sSQL = "DELETE FROM TMP_YAPI_BILESENLERI "
            Dim cmd35 As New OleDbCommand(sSQL, cn)
            cmd35.ExecuteNonQuery()

            sSQL = "DELETE FROM TMP_YAPI_BILESENLERI "
            Dim cmd4 As New OleDbCommand(sSQL, cn)
            cmd4.ExecuteNonQuery()

            sSQL = "DELETE FROM TMP_YAPI_ELEMANLARI "
            Dim cmd5 As New OleDbCommand(sSQL, cn)
            cmd5.ExecuteNonQuery()

            sSQL = "DELETE FROM TMP_PROJE "
            Dim cmd6 As New OleDbCommand(sSQL, cn)
            cmd6.ExecuteNonQuery()

            ' Closed only after every delete has succeeded; after a failure cn stays open until
            ' the next method closes it.
            cn.Close()

        Catch ex As Exception
            MessageBox.Show("işleme Devam Edilemiyor " & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Records a value for a positional OLE DB parameter and returns the "?" placeholder for the
    ''' caller to append to the SQL text. Callers must append placeholders in the same order these
    ''' calls happen.
    ''' </summary>
    Private Function AddSqlValue(ByVal values As List(Of Object), ByVal value As Object) As String
        ' Nothing becomes an empty string; any other object, DBNull.Value included, is stored as
        ' it is.
        values.Add(If(value, ""))
        Return "?"
    End Function


End Module
