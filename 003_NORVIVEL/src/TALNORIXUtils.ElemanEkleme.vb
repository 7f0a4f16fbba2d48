' Copies a project's windows, walls, layers, doors, window directions and ventilation rows between
' live tables and their TMP_ counterparts, and deletes a whole project, all in a Jet database
' whose file is the ConnectionPath app setting joined to AppMgr.userDB. Every method closes cn,
' rebuilds its connection string, runs plain INSERT or DELETE text and closes it again, so no
' method relies on state left open by another. The insert methods pick their ID and PROJE_ID by
' table name and pass new parent IDs to later calls through AppMgr, so a parent row must be
' inserted before its child rows. Failures are shown in a message box and not rethrown, so callers
' carry on.
Imports System.Data.OleDb

Partial Module TALNORIXUtils

    ''' <summary>
    ''' Removes every row of one project, child tables first and PROJE last. Omitting id, or passing
    ''' 0, targets AppMgr.projectId. Each DELETE runs on its own with no transaction, so if one
    ''' fails the rows already removed stay removed.
    ''' </summary>
    Sub deleteProje(Optional ByVal id As Int32 = 0)

        Try
            ' ConnectionString can only be reassigned while closed, so cn is closed first; any
            ' error from closing is ignored.
            If cn.State = ConnectionState.Open Then cn.Close()
        Catch ex As Exception

        End Try

        ' This line is outside the Try, so a missing ConnectionPath key makes ToString throw to
        ' the caller instead of showing the message box. The setting is joined directly to
        ' AppMgr.userDB, so it needs its own trailing separator.
        Dim path As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"

        Dim cmdStr As String = ""

        Dim tmp As Int32 = 0

        ' Example: deleteProje() with AppMgr.projectId = 7 deletes PROJE_ID = 7 everywhere;
        ' deleteProje(12) deletes 12 whatever the current project is.
        If id = 0 Then
            tmp = AppMgr.projectId
        Else
            tmp = id
        End If

        ' Dependent tables are cleared before PROJE so no child row is left pointing at a deleted
        ' project.
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()

            cmdStr = "DELETE FROM PENCERE_YON WHERE PROJE_ID = " & tmp
            Dim cmd = New OleDbCommand(cmdStr, cn)
            cmd.ExecuteNonQuery()

            cmdStr = "DELETE FROM PENCERE WHERE PROJE_ID = " & tmp
            cmd = New OleDbCommand(cmdStr, cn)
            cmd.ExecuteNonQuery()

            cmdStr = "DELETE FROM KAPI WHERE PROJE_ID = " & tmp
            cmd = New OleDbCommand(cmdStr, cn)
            cmd.ExecuteNonQuery()

            cmdStr = "DELETE FROM HAVALANDIRMA WHERE PROJE_ID = " & tmp
            cmd = New OleDbCommand(cmdStr, cn)
            cmd.ExecuteNonQuery()

            cmdStr = "DELETE FROM YAPI_BILESENLERI WHERE PROJE_ID = " & tmp
            cmd = New OleDbCommand(cmdStr, cn)
            cmd.ExecuteNonQuery()

            cmdStr = "DELETE FROM YAPI_BILESENLERI WHERE PROJE_ID = " & tmp
            cmd = New OleDbCommand(cmdStr, cn)
            cmd.ExecuteNonQuery()

            cmdStr = "DELETE FROM YAPI_ELEMANLARI WHERE PROJE_ID = " & tmp
            cmd = New OleDbCommand(cmdStr, cn)
            cmd.ExecuteNonQuery()

            cmdStr = "DELETE FROM PROJE WHERE PROJE_ID = " & tmp
            cmd = New OleDbCommand(cmdStr, cn)
            cmd.ExecuteNonQuery()

            ' Reached only on success; after an error cn may stay open until the next method here
            ' closes it.
            cn.Close()
        Catch ex As Exception
            ' The error is swallowed, so the caller cannot tell a partial delete from a full one.
            Windows.Forms.MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Copies each PENCERE row of AppMgr.projectId into TMP_PENCERE, then that window's direction
    ''' rows through copyPencereYon. Copies keep the source PENCERE_ID but always get PROJE_ID 1.
    ''' With no matching rows nothing is written and AppMgr.PencereUdegeri keeps its old value.
    ''' </summary>
    Sub copyPencere()
        Dim path As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()

        Dim ds As New dsPencere

        Dim cmdStr As String = ""

        ' Unlike deleteProje, this close is outside the Try, so an error here reaches the caller.
        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"

        Try
            cmdStr = "SELECT * FROM PENCERE WHERE PROJE_ID = " & AppMgr.projectId
            Dim cmd As New OleDbCommand(cmdStr, cn)
            Dim da As New OleDbDataAdapter(cmd)
            ' cn is closed at this point, so Fill opens it for the SELECT and closes it again
            ' afterwards.
            da.Fill(ds, "PENCERE")

            For i As Int32 = 0 To ds.Tables(0).Rows.Count - 1 Step 1
                Dim r As dsPencere.PENCERERow = ds.Tables(0).Rows(i)
                Dim pencere_id As Int32
                Dim proje_id As Int32
                Dim qry As New System.Text.StringBuilder()
                With r
                    ' Reopened on every pass because the previous pass closed it at the end and
                    ' copyPencereYon reset its connection string.
                    If cn.State = ConnectionState.Closed Then cn.Open()

                    qry.Append("INSERT INTO TMP_PENCERE (")
                    qry.Append("PENCERE_ID, ")
                    qry.Append("PROJE_ID, ")
                    qry.Append("TIPI, ")
                    qry.Append("SIRA_NO, ")
                    qry.Append("U_DEGERI, ")
                    qry.Append("GECIRME_FAKTORU, ")
                    qry.Append("TOPLAM_ALAN, ")
                    qry.Append("CAM_TIPI, ")
                    qry.Append("UG,")
                    qry.Append("CERCEVE) ")
                    qry.Append("VALUES ( ")
                    qry.Append(.PENCERE_ID & ",")
                    ' PROJE_ID is the literal 1 in the copy, not the source project's ID.
                    qry.Append("1,")
                    ' Text values are quoted with embedded single quotes doubled, so O'X is
                    ' written as 'O''X'; PENCERE_ID above is written unquoted as a number.
                    qry.Append("'" & Replace(.TIPI, "'", "''") & "',")
                    qry.Append("'" & Replace(.SIRA_NO, "'", "''") & "',")
                    qry.Append("'" & Replace(.U_DEGERI, "'", "''") & "',")
                    qry.Append("'" & Replace(.GECIRME_FAKTORU, "'", "''") & "',")
                    qry.Append("'" & Replace(.TOPLAM_ALAN, "'", "''") & "',")
                    qry.Append("'" & Replace(.CAM_TIPI, "'", "''") & "',")
                    qry.Append("'" & Replace(.UG, "'", "''") & "',")
                    qry.Append("'" & Replace(.CERCEVE, "'", "''") & "')")

                    ' Kept outside the With so the copyPencereYon call can use them; the source
                    ' PROJE_ID is passed, not 1, so the lookup matches the original direction
                    ' rows.
                    pencere_id = .PENCERE_ID
                    proje_id = .PROJE_ID

                    ' Only values above 2.1 are kept: 2.4 stores 2.4, while exactly 2.1 or 1.8
                    ' stores 0. Each row overwrites the field, so after the loop it reflects the
                    ' last window only.
                    If .U_DEGERI > 2.1 Then
                        AppMgr.PencereUdegeri = .U_DEGERI
                    Else
                        AppMgr.PencereUdegeri = 0
                    End If

                End With

                Dim queryString As String = qry.ToString()
                cmd = New OleDbCommand(queryString, cn)
                cmd.ExecuteNonQuery()
                ' Closed before copyPencereYon because that method reassigns ConnectionString,
                ' which needs cn closed.
                cn.Close()
                copyPencereYon(pencere_id, proje_id)

            Next

            If cn.State = ConnectionState.Open Then cn.Close()

        Catch ex As Exception

            Windows.Forms.MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the PENCERE_YON rows of one window into TMP_PENCERE_YON, keeping PENCERE_ID and
    ''' YON_ID and forcing PROJE_ID to 1. The IDs arrive as strings, converted from the Int32 values
    ''' copyPencere passes, and go straight into the WHERE clause. Errors are caught here, so
    ''' copyPencere moves on to its next window.
    ''' </summary>
    Sub copyPencereYon(ByVal id As String, ByVal proje_id As String)
        Dim path As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()

        Dim ds As New dsPencereYon

        Dim cmdStr As String = ""

        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"

        Try
            ' Opened before Fill, so Fill leaves cn open and the INSERTs in the loop reuse it.
            If cn.State = ConnectionState.Closed Then cn.Open()
            cmdStr = "SELECT * FROM PENCERE_YON WHERE PENCERE_ID = " & id & " AND PROJE_ID = " & proje_id
            Dim cmd As New OleDbCommand(cmdStr, cn)
            Dim da As New OleDbDataAdapter(cmd)
            da.Fill(ds, "PENCERE_YON")

            For i As Int32 = 0 To ds.Tables(0).Rows.Count - 1 Step 1
                Dim r As dsPencereYon.PENCERE_YONRow = ds.Tables(0).Rows(i)
                Dim qry As New System.Text.StringBuilder()
                With r
                    qry.Append("INSERT INTO TMP_PENCERE_YON (")
                    qry.Append("PENCERE_ID, ")
                    qry.Append("PROJE_ID, ")
                    qry.Append("YON_ID, ")
                    qry.Append("ALAN, ")
                    qry.Append("GOLGE_FAKTORU) ")
                    qry.Append("VALUES ( ")
                    qry.Append(.PENCERE_ID & ",")
                    qry.Append("1,")
                    qry.Append(.YON_ID & ",")
                    qry.Append("'" & Replace(.ALAN, "'", "''") & "',")
                    qry.Append("'" & Replace(.GOLGE_FAKTORU, "'", "''") & "')")
                End With
                Dim queryString As String = qry.ToString()
                cmd = New OleDbCommand(queryString, cn)
                cmd.ExecuteNonQuery()
            Next
            cn.Close()

        Catch ex As Exception

            Windows.Forms.MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Inserts one wall row into table_name and returns AppMgr.yapielemaniId_gecici. For a TMP_
    ''' table the row keeps its YAPI_ELEMANI_ID with PROJE_ID 1, and the AppMgr field is left as it
    ''' was, so the return value comes from an earlier call. For any other table a new ID is taken
    ''' from getSequence and stored in AppMgr, where insertYapiBilesenleri reads it as the parent
    ''' ID.
    ''' </summary>
    Public Function insertYapiElemanlari(ByVal row As dsYapiElemanlari.TMP_YAPI_ELEMANLARIRow, ByVal table_name As String) As String

        Dim path As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()

        Try

            Dim qry As New System.Text.StringBuilder()

            With row
                ' table_name is placed in the SQL as given, so it must name a table that has every
                ' column listed below.
                qry.Append("INSERT INTO " & table_name & " (")

                qry.Append("YAPI_ELEMANI_ID, ")
                qry.Append("PROJE_ID, ")
                qry.Append("ELEMAN_NO, ")
                qry.Append("TIPI, ")
                qry.Append("ALAN, ")

                qry.Append("U_DEGERI, ")
                qry.Append("ALPHA_I, ")
                qry.Append("ALPHA_D, ")
                qry.Append("YOGUS_IC_SICAKLIK, ")
                qry.Append("YOGUS_DIS_SICAKLIK, ")

                qry.Append("YOGUS_IC_NEM, ")
                qry.Append("YOGUS_DIS_NEM, ")
                qry.Append("YOGUS_SURE, ")
                qry.Append("YOGUS_U_DEGERI, ")
                qry.Append("YOGUSMA_KOLON1, ")

                qry.Append("YOGUSMA_KOLON2, ")
                qry.Append("BUHAR_IC_SICAKLIK, ")
                qry.Append("BUHAR_DIS_SICAKLIK, ")
                qry.Append("BUHAR_IC_NEM, ")
                qry.Append("BUHAR_DIS_NEM, ")

                qry.Append("BUHAR_SURE, ")
                qry.Append("CEPHE_KAPLAMASI, ")
                qry.Append("ANAMESAJ, ")
                qry.Append("TIPI_ADI) ")

                qry.Append("VALUES ( ")
                ' The test is case sensitive: "tmp_x" takes the Else branch.
                If table_name.StartsWith("TMP_") Then
                    qry.Append(.YAPI_ELEMANI_ID & ",")
                    qry.Append("1,")
                Else
                    ' Example: table_name "YAPI_ELEMANLARI" asks getSequence for
                    ' "TMP_YAPI_ELEMANLARI" and writes that number with PROJE_ID
                    ' AppMgr.projectId_gecici.
                    AppMgr.yapielemaniId_gecici = getSequence("TMP_" & table_name)
                    ' CInt throws on a non-numeric sequence value; the Catch below then shows the
                    ' message and nothing is inserted.
                    qry.Append(CInt(AppMgr.yapielemaniId_gecici) & ",")
                    qry.Append(AppMgr.projectId_gecici & ",")
                End If
                qry.Append("'" & Replace(.ELEMAN_NO, "'", "''") & "',")
                qry.Append("'" & Replace(.TIPI, "'", "''") & "',")
                qry.Append("'" & Replace(.ALAN, "'", "''") & "',")

                qry.Append("'" & Replace(.U_DEGERI, "'", "''") & "',")
                qry.Append("'" & Replace(.ALPHA_I, "'", "''") & "',")
                qry.Append("'" & Replace(.ALPHA_D, "'", "''") & "',")
                qry.Append("'" & Replace(.YOGUS_IC_SICAKLIK, "'", "''") & "',")
                qry.Append("'" & Replace(.YOGUS_DIS_SICAKLIK, "'", "''") & "',")

                qry.Append("'" & Replace(.YOGUS_IC_NEM, "'", "''") & "',")
                qry.Append("'" & Replace(.YOGUS_DIS_NEM, "'", "''") & "',")
                qry.Append("'" & Replace(.YOGUS_SURE, "'", "''") & "',")
                qry.Append("'" & Replace(.YOGUS_U_DEGERI, "'", "''") & "',")
                ' The two YOGUSMA_KOLON columns are written unquoted as numbers, unlike the other
                ' value columns.
                qry.Append(.YOGUSMA_KOLON1 & ",")

                qry.Append(.YOGUSMA_KOLON2 & ",")
                qry.Append("'" & Replace(.BUHAR_IC_SICAKLIK, "'", "''") & "',")
                qry.Append("'" & Replace(.BUHAR_DIS_SICAKLIK, "'", "''") & "',")
                qry.Append("'" & Replace(.BUHAR_IC_NEM, "'", "''") & "',")
                qry.Append("'" & Replace(.BUHAR_DIS_NEM, "'", "''") & "',")

                qry.Append("'" & Replace(.BUHAR_SURE, "'", "''") & "',")
                qry.Append("'" & Replace(.CEPHE_KAPLAMASI, "'", "''") & "',")
                qry.Append("'" & Replace(.ANAMESAJ, "'", "''") & "',")
                qry.Append("'" & Replace(.TIPI_ADI, "'", "''") & "')")


            End With

            Dim queryString As String = qry.ToString()

            ' Closed before the connection string is reset, since ConnectionString cannot change
            ' while open.
            If cn.State = ConnectionState.Open Then cn.Close()

            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"

            cn.Open()
            Dim cmd = New OleDbCommand(queryString, cn)
            cmd.ExecuteNonQuery()
            cn.Close()

        Catch ex As Exception

            Windows.Forms.MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)

        End Try

        ' Returned even after a failure, so a caller may get an ID stored before the INSERT
        ' failed.
        Return AppMgr.yapielemaniId_gecici

    End Function

    ''' <summary>
    ''' Inserts one layer row. For a TMP_ table it keeps the row's own layer and wall IDs with
    ''' PROJE_ID 1. For any other table it takes a new layer ID from getSequence and the parent wall
    ''' ID from AppMgr.yapielemaniId_gecici, so insertYapiElemanlari must run for that wall first.
    ''' </summary>
    Public Sub insertYapiBilesenleri(ByVal row As dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow, ByVal table_name As String)

        Dim path As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        Try

            Dim qry As New System.Text.StringBuilder()

            With row
                qry.Append("INSERT INTO " & table_name & "(")
                qry.Append("YAPI_BILESENI_ID, ")
                qry.Append("YAPI_ELEMANI_ID, ")
                qry.Append("PROJE_ID, ")
                qry.Append("YAPI_BILESENI_SIRA, ")
                qry.Append("KALINLIK, ")

                qry.Append("LAMBDA, ")
                qry.Append("MU, ")
                qry.Append("YOGUNLUK, ")
                qry.Append("BILESEN_LIST_ID, ")
                qry.Append("DOSYA_YOLU, ")

                qry.Append("YOGUSMA, ")
                qry.Append("BILESEN_ADI) ")
                qry.Append("VALUES ( ")

                If table_name.StartsWith("TMP_") Then
                    qry.Append(.YAPI_BILESENI_ID & ",")
                    qry.Append(.YAPI_ELEMANI_ID & ",")
                    qry.Append("1,")
                Else
                    qry.Append(CInt(getSequence("TMP_" & table_name)) & ",")
                    qry.Append(CInt(AppMgr.yapielemaniId_gecici).ToString() & ",")
                    qry.Append(AppMgr.projectId_gecici & ",")
                End If
                ' YAPI_BILESENI_SIRA and BILESEN_LIST_ID further on are written unquoted as
                ' numbers; the other values are quoted text.
                qry.Append(.YAPI_BILESENI_SIRA & ",")
                qry.Append("'" & Replace(.KALINLIK, "'", "''") & "',")

                qry.Append("'" & Replace(.LAMBDA, "'", "''") & "',")
                qry.Append("'" & Replace(.MU, "'", "''") & "',")
                qry.Append("'" & Replace(.YOGUNLUK, "'", "''") & "',")
                qry.Append(.BILESEN_LIST_ID & ",")
                qry.Append("'" & Replace(.DOSYA_YOLU, "'", "''") & "',")

                qry.Append("'" & Replace(.YOGUSMA, "'", "''") & "',")
                qry.Append("'" & Replace(.BILESEN_ADI, "'", "''") & "')")

            End With

            Dim queryString As String = qry.ToString()

            If cn.State = ConnectionState.Open Then cn.Close()

            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"

            cn.Open()

            Dim cmd = New OleDbCommand(queryString, cn)

            cmd.ExecuteNonQuery()

            cn.Close()

        Catch ex As Exception

            Windows.Forms.MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Inserts one door row into table_name. A TMP_ table keeps KAPI_ID with PROJE_ID 1; any other
    ''' table gets a new ID from getSequence and PROJE_ID AppMgr.projectId_gecici. Unlike the window
    ''' and wall inserts, the new ID is not stored in AppMgr or returned.
    ''' </summary>
    Public Sub insertKapi(ByVal row As dsKapi.KAPIRow, ByVal table_name As String)

        Dim path As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()

        Try

            Dim qry As New System.Text.StringBuilder()

            With row
                qry.Append("INSERT INTO " & table_name & "(")
                qry.Append("KAPI_ID, ")
                qry.Append("PROJE_ID, ")
                qry.Append("TIPI, ")
                qry.Append("SIRA_NO, ")
                qry.Append("U_DEGERI, ")

                qry.Append("TOPLAM_ALAN, ")
                qry.Append("KAPI_TIPI) ")

                qry.Append("VALUES ( ")
                If table_name.StartsWith("TMP_") Then
                    qry.Append(.KAPI_ID & ",")
                    qry.Append("1,")
                Else
                    qry.Append(CInt(getSequence("TMP_" & table_name)) & ",")
                    qry.Append(AppMgr.projectId_gecici & ",")
                End If

                qry.Append("'" & Replace(.TIPI, "'", "''") & "',")
                qry.Append("'" & Replace(.SIRA_NO, "'", "''") & "',")
                qry.Append("'" & Replace(.U_DEGERI, "'", "''") & "',")

                qry.Append("'" & Replace(.TOPLAM_ALAN, "'", "''") & "',")
                qry.Append("'" & Replace(.KAPI_TIPI, "'", "''") & "')")

            End With

            Dim queryString As String = qry.ToString()

            If cn.State = ConnectionState.Open Then cn.Close()

            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"

            cn.Open()

            Dim cmd = New OleDbCommand(queryString, cn)

            cmd.ExecuteNonQuery()

            cn.Close()

        Catch ex As Exception

            Windows.Forms.MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Inserts one window row and returns AppMgr.pencereId_gecici. For a non-TMP_ table the new ID
    ''' from getSequence is stored there first so insertPencereYon can attach direction rows to it.
    ''' For a TMP_ table the field is not changed, so the return value comes from an earlier call.
    ''' </summary>
    Public Function insertPencere(ByVal row As dsPencere.PENCERERow, ByVal table_name As String) As String

        Dim path As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()

        Try

            Dim qry As New System.Text.StringBuilder()

            With row

                qry.Append("INSERT INTO " & table_name & "(")
                qry.Append("PENCERE_ID, ")
                qry.Append("PROJE_ID, ")
                qry.Append("TIPI, ")
                qry.Append("SIRA_NO, ")
                qry.Append("U_DEGERI, ")
                qry.Append("GECIRME_FAKTORU, ")
                qry.Append("TOPLAM_ALAN, ")
                qry.Append("CAM_TIPI, ")
                qry.Append("UG,")
                qry.Append("CERCEVE) ")

                qry.Append("VALUES ( ")
                If table_name.StartsWith("TMP_") Then
                    qry.Append(.PENCERE_ID & ",")
                    qry.Append("1,")
                Else
                    AppMgr.pencereId_gecici = getSequence("TMP_" & table_name)
                    qry.Append(CInt(AppMgr.pencereId_gecici) & ",")
                    qry.Append(AppMgr.projectId_gecici & ",")
                End If
                qry.Append("'" & Replace(.TIPI, "'", "''") & "',")
                qry.Append("'" & Replace(.SIRA_NO, "'", "''") & "',")
                qry.Append("'" & Replace(.U_DEGERI, "'", "''") & "',")

                qry.Append("'" & Replace(.GECIRME_FAKTORU, "'", "''") & "',")
                qry.Append("'" & Replace(.TOPLAM_ALAN, "'", "''") & "',")
                qry.Append("'" & Replace(.CAM_TIPI, "'", "''") & "',")
                qry.Append("'" & Replace(.UG, "'", "''") & "',")
                qry.Append("'" & Replace(.CERCEVE, "'", "''") & "')")

            End With

            Dim queryString As String = qry.ToString()

            If cn.State = ConnectionState.Open Then cn.Close()

            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"

            cn.Open()

            Dim cmd = New OleDbCommand(queryString, cn)

            cmd.ExecuteNonQuery()

            If cn.State = ConnectionState.Open Then cn.Close()

        Catch ex As Exception

            Windows.Forms.MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)

        End Try

        ' Returned even if the INSERT failed.
        Return AppMgr.pencereId_gecici

    End Function

    ''' <summary>
    ''' Inserts one direction row. For a non-TMP_ table the window ID comes from
    ''' AppMgr.pencereId_gecici, so insertPencere must run for the parent window first. YON_ID is
    ''' written unquoted; ALAN and GOLGE_FAKTORU as quoted text.
    ''' </summary>
    Public Sub insertPencereYon(ByVal row As dsPencereYon.PENCERE_YONRow, ByVal table_name As String)

        Dim path As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        Try

            Dim qry As New System.Text.StringBuilder()

            With row
                qry.Append("INSERT INTO " & table_name & "(")
                qry.Append("PENCERE_ID, ")
                qry.Append("PROJE_ID, ")
                qry.Append("YON_ID, ")

                qry.Append("ALAN, ")
                qry.Append("GOLGE_FAKTORU) ")
                qry.Append("VALUES ( ")

                If table_name.StartsWith("TMP_") Then
                    qry.Append(.PENCERE_ID & ",")
                    qry.Append("1,")
                Else
                    qry.Append(CInt(AppMgr.pencereId_gecici) & ",")
                    qry.Append(AppMgr.projectId_gecici & ",")
                End If

                qry.Append(.YON_ID & ",")
                qry.Append("'" & Replace(.ALAN, "'", "''") & "',")

                qry.Append("'" & Replace(.GOLGE_FAKTORU, "'", "''") & "')")
            End With

            Dim queryString As String = qry.ToString()

            If cn.State = ConnectionState.Open Then cn.Close()

            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"
            cn.Open()
            Dim cmd = New OleDbCommand(queryString, cn)
            cmd.ExecuteNonQuery()
            cn.Close()

        Catch ex As Exception

            Windows.Forms.MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Inserts every row of the first table in tds into table_name. PROJE_ID is always 1 here,
    ''' whatever table_name is, because there is no TMP_ branch. AppMgr.ozgulIsiKaybi is set from
    ''' each row's ISI_KAYBI through virgulToNokta, so after the loop it holds the last row's value.
    ''' </summary>
    Public Sub insertHavalandirma(ByVal tds As dsHavalandirma, ByVal table_name As String)

        Dim path As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"
        Try
            ' This opening is undone on every pass: each row closes cn, resets the connection
            ' string and reopens it.
            If cn.State = ConnectionState.Closed Then cn.Open()

            For i As Int32 = 0 To tds.Tables(0).Rows.Count - 1 Step 1
                Dim r As dsHavalandirma.HAVALANDIRMARow = tds.Tables(0).Rows(i)

                Dim qry As New System.Text.StringBuilder()

                With r
                    qry.Append("INSERT INTO " & table_name & "(")
                    qry.Append("PROJE_ID, ")
                    qry.Append("TIPI, ")
                    qry.Append("HACIM, ")
                    qry.Append("HAVA_DEGISIM_SAYISI, ")
                    qry.Append("FAN_DEBISI, ")

                    qry.Append("HAVA_GIRIS, ")
                    qry.Append("HAVA_CIKIS, ")
                    qry.Append("ISI_KAYBI, ")
                    qry.Append("BINA_KONUMU, ")
                    qry.Append("FAN_ARALIKLI, ")

                    qry.Append("GERI_KAZANIM, ")
                    qry.Append("FANSIZ_DEBI, ")
                    qry.Append("ZAMAN_ORANI, ")
                    qry.Append("ISI_KAZANIM_VERIMI, ")
                    qry.Append("ACIK_YUZEY) ")

                    qry.Append("VALUES ( ")
                    qry.Append("1,")
                    qry.Append("'" & Replace(.TIPI, "'", "''") & "',")
                    qry.Append("'" & Replace(.HACIM, "'", "''") & "',")
                    qry.Append("'" & Replace(.HAVA_DEGISIM_SAYISI, "'", "''") & "',")
                    qry.Append("'" & Replace(.FAN_DEBISI, "'", "''") & "',")

                    qry.Append("'" & Replace(.HAVA_GIRIS, "'", "''") & "',")
                    qry.Append("'" & Replace(.HAVA_CIKIS, "'", "''") & "',")
                    qry.Append("'" & Replace(.ISI_KAYBI, "'", "''") & "',")
                    qry.Append("'" & Replace(.BINA_KONUMU, "'", "''") & "',")
                    qry.Append("'" & Replace(.FAN_ARALIKLI, "'", "''") & "',")

                    qry.Append("'" & Replace(.GERI_KAZANIM, "'", "''") & "',")
                    qry.Append("'" & Replace(.FANSIZ_DEBI, "'", "''") & "',")
                    qry.Append("'" & Replace(.ZAMAN_ORANI, "'", "''") & "',")
                    qry.Append("'" & Replace(.ISI_KAZANIM_VERIMI, "'", "''") & "',")
                    qry.Append("'" & Replace(.ACIK_YUZEY, "'", "''") & "')")

                    ' Set while the row is read, before its INSERT runs, so the field is updated
                    ' even when that INSERT then fails.
                    AppMgr.ozgulIsiKaybi = virgulToNokta(.ISI_KAYBI)

                End With

                Dim queryString As String = qry.ToString()

                If cn.State = ConnectionState.Open Then cn.Close()

                cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"

                cn.Open()
                Dim cmd = New OleDbCommand(queryString, cn)
                cmd.ExecuteNonQuery()

            Next
            ' Reached only when every row succeeded; an error stops the loop, and rows already
            ' inserted stay in place.
            cn.Close()

        Catch ex As Exception

            Windows.Forms.MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)

        End Try

    End Sub

End Module
