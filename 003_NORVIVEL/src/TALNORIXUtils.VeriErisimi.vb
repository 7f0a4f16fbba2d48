Imports System.Data.OleDb
Imports System.Text
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.SqlClient
Imports NORVIVEL.AppMgr

Partial Module TALNORIXUtils
#Region "Mesaj"
    ''' <summary>
    ''' Sets MESAJ_STATU to True for one message, the opposite of mesajTercihDegistir. MESAJ_NO is
    ''' pasted into the SQL text unquoted, so it must already be a numeric literal. The shared cn is
    ''' pointed at userDB whatever database it last served, and errors from the update are
    ''' discarded.
    ''' </summary>
    Public Sub mesajTercihDegistir_true(MESAJ_NO As String)
        Dim DataBaseName As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
        Dim Sorgu As String = ""
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataBaseName & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"
        Sorgu = "update MESAJ set  MESAJ_STATU = True where MESAJ_NO=" + MESAJ_NO
        Dim command As New OleDbCommand(Sorgu, cn)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        Try
            command.ExecuteNonQuery()
        Catch
        End Try
        cn.Close()
    End Sub
    ''' <summary>
    ''' Returns every MESAJ row sorted by MESAJ_GRUP, filled through the shared cn after it is
    ''' repointed to userDB. After an error a message box is shown and the function returns Nothing,
    ''' so callers must check for it.
    ''' </summary>
    Public Function selectMesaj() As DataTable
        Dim DataBaseName As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataBaseName & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"
        Dim Ds As New DataTable
        Dim sb As New StringBuilder()
        sb.Append("SELECT *  FROM MESAJ ORDER BY MESAJ_GRUP ")
        Dim Sorgu = sb.ToString()
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            Dim da As New OleDbDataAdapter(Sorgu, cn)
            da.Fill(Ds)
            cn.Close()
            Return Ds
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Marks project 1 in TMP_PROJE as changed. KayitDegisti_reset clears the flag and
    ''' KayitDegistimi reads it, and all three work on the row with PROJE_ID 1 only.
    ''' </summary>
    Public Sub KayitDegisti()
        Dim DataBaseName As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
        Dim Sorgu As String = ""
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataBaseName & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"

        ' The time is written as quoted text in the current culture's DateTime format, not as a
        ' typed date, so its shape follows the machine's regional settings.
        Sorgu = "update TMP_PROJE set  LAST_UPDATE_STATU = True , LAST_UPDATE_TIME='" & DateTime.Now.ToString & "' WHERE PROJE_ID=1"
        Dim command As New OleDbCommand(Sorgu, cn)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        Try
            command.ExecuteNonQuery()
        Catch

        End Try
        cn.Close()
    End Sub

    ''' <summary>
    ''' Same update as KayitDegisti but stores False. It still refreshes LAST_UPDATE_TIME, so the
    ''' time shows the last reset as well as the last change.
    ''' </summary>
    Public Sub KayitDegisti_reset()
        Dim DataBaseName As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
        Dim Sorgu As String = ""
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataBaseName & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"

        Sorgu = "update TMP_PROJE set  LAST_UPDATE_STATU = False , LAST_UPDATE_TIME='" & DateTime.Now.ToString & "' WHERE PROJE_ID=1"
        Dim command As New OleDbCommand(Sorgu, cn)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        Try
            command.ExecuteNonQuery()
        Catch

        End Try
        cn.Close()
    End Sub
    ''' <summary>
    ''' Tekdeger turns the Boolean column into "True" or "False", which the upper-cased compare
    ''' accepts. A missing row or any read error makes Tekdeger return "-1", which reads as not
    ''' changed.
    ''' </summary>
    Public Function KayitDegistimi() As Boolean
        If Tekdeger("TMP_PROJE", "PROJE_ID", "1", "LAST_UPDATE_STATU").ToUpper.Trim = "TRUE" Then
            Return True
        Else
            Return False
        End If


    End Function

#Region "Kayıt Sil"
    ''' <summary>
    ''' silinecekVeri is placed in the WHERE clause verbatim, so a text value must bring its own
    ''' quotes, e.g. "'abc'". An empty silinecekKolon deletes every row of the table. Errors are
    ''' shown in a message box, and the shared ConnectionData is closed either way, ready for
    ''' ConnectionStart to reopen.
    ''' </summary>
    Public Sub KayitSil(TabloAdi As String, silinecekKolon As String, silinecekVeri As String)
        Dim Sorgu As String = "Delete  from  " & TabloAdi & "  WHERE " & silinecekKolon & "=" & silinecekVeri
        If silinecekKolon = "" Then Sorgu = "Delete  from  " & TabloAdi
        Dim command As New OleDbCommand(Sorgu, ConnectionStart)
        Try
            command.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            ConnectionData.Close()

        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Reads one value from the temp database. Its file name is userDB with every "NORVIVELData"
    ''' replaced by "NORVIVELDataTemp", and nothing is prefixed to it. The connection is opened and
    ''' closed here.
    ''' </summary>
    Public Function Tekdegertemp(Tablo As String, bakilacakkolon As String, bakilacakverino As String, GelecekKolon As String) As String
        Try
            Dim sorgu As String = ""
            Dim connstr As String = ""

            Dim DataBaseName As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
            Dim temdbname = AppMgr.userDB.Replace("NORVIVELData", "NORVIVELDataTemp")
            connstr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & temdbname & ";Jet OLEDB:Database Password=DB_PASSWORD;"
            sorgu = "select " + GelecekKolon + " from " & Tablo & " where " & bakilacakkolon & " = " & bakilacakverino & ""

            Dim cn As OleDbConnection = New OleDbConnection(connstr)
            Dim cmd As OleDbCommand = New OleDbCommand(sorgu, cn)

            cn.Open()
            Try
                ' When no row matches, ExecuteScalar returns Nothing and ToString throws, so the
                ' outer Catch returns "-1". A NULL field returns "" instead, because DBNull
                ' converts to an empty string.
                Return cmd.ExecuteScalar.ToString()
            Finally
                cn.Close()
            End Try

        Catch

            Return "-1"
        End Try
    End Function

    ''' <summary>
    ''' Returns the first column of the first matching row as text. It shares the lookup rules of
    ''' Tekdegertemp, but it runs on the userDB connection from ConnectionStart. bakilacakverino is
    ''' pasted verbatim, so text keys need their own quotes. A miss or any error gives "-1", which
    ''' cannot be told apart from a stored -1.
    ''' </summary>
    Public Function Tekdeger(Tablo As String, bakilacakkolon As String, bakilacakverino As String, GelecekKolon As String) As String
        Try
            Dim sorgu As String = ""

            sorgu = "select " + GelecekKolon + " from " & Tablo & " where " & bakilacakkolon & " = " & bakilacakverino & ""

            Dim cmduser As New OleDbCommand(sorgu, ConnectionStart)
            Return cmduser.ExecuteScalar.ToString()

        Catch

            Return "-1"
        Finally
            ' The shared connection is closed after every lookup. The ConnectionData object is
            ' kept, so the next ConnectionStart only reopens it.
            ConnectionData.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same lookup as Tekdeger, but against mainDB on a private connection. A miss or any error
    ''' gives "-1".
    ''' </summary>
    Public Function TekdegerMain(Tablo As String, bakilacakkolon As String, bakilacakverino As String, GelecekKolon As String) As String
        Dim sorgu As String = ""
        Dim connstr As String = ""
        Dim DataBaseName As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
        connstr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataBaseName & AppMgr.mainDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"
        Dim cn As OleDbConnection = Nothing

        Try

            sorgu = "select " + GelecekKolon + " from " & Tablo & " where " & bakilacakkolon & " = " & bakilacakverino & ""


            cn = New OleDbConnection(connstr)
            Dim cmduser As New OleDbCommand(sorgu, cn)
            cn.Open()

            Return cmduser.ExecuteScalar.ToString()

        Catch

            Return "-1"
        Finally
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Fill opens the closed connection itself and closes it again. On any error the method returns
    ''' the DataTable as it stands, which is empty or partly filled but never Nothing.
    ''' </summary>
    Public Function TabloGetirInt(Tablo As String, Referekolon As String, Gelecekverino As String, SıralamaKolonu As String) As DataTable

        Dim ds As New DataTable
        Try
            Dim sorgu As String = ""
            Dim connstr As String = ""
            Dim cn As OleDbConnection
            Dim cmduser As OleDbCommand
            Dim da As OleDbDataAdapter
            Dim DataBaseName As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
            connstr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataBaseName & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"
            If Referekolon = "" Then
                sorgu = "select * from " & Tablo
            ElseIf SıralamaKolonu <> "" Then
                sorgu = "select * from " & Tablo & " where " & Referekolon & " = " & Gelecekverino & " ORDER BY " & SıralamaKolonu
            Else
                sorgu = "select * from " & Tablo & " where " & Referekolon & " = " & Gelecekverino
            End If
            ' SıralamaKolonu "CUMLE" overrides the built query, and Tablo is then run as the whole
            ' SQL text. For example, ("select A from B", "", "", "CUMLE") runs exactly that
            ' statement.
            If SıralamaKolonu = "CUMLE" Then
                sorgu = Tablo
            End If

            cn = New OleDbConnection(connstr)
            cmduser = New OleDbCommand(sorgu, cn)
            da = New OleDbDataAdapter(cmduser)
            da.Fill(ds)
            Return ds
        Catch
            Return ds
        End Try
    End Function
    ''' <summary>
    ''' Selects only the columns in Kolonlar, which is a comma-separated list inserted as is. When
    ''' Referekolon is set, ORDER BY is always appended, so SıralamaKolonu must then be non-empty,
    ''' or the query fails and an empty table comes back.
    ''' </summary>
    Public Function TabloGetirInt(Tablo As String, Kolonlar As String, Referekolon As String, Gelecekverino As String, SıralamaKolonu As String) As DataTable

        Dim ds As New DataTable
        Try
            Dim sorgu As String = ""
            Dim connstr As String = ""
            Dim cn As OleDbConnection
            Dim cmduser As OleDbCommand
            Dim da As OleDbDataAdapter
            Dim DataBaseName As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
            connstr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataBaseName & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"
            If Referekolon = "" Then
                sorgu = "select " & Kolonlar & " from " & Tablo
            Else
                sorgu = "select " & Kolonlar & " from " & Tablo & " where " & Referekolon & " = " & Gelecekverino & " ORDER BY " & SıralamaKolonu
            End If


            cn = New OleDbConnection(connstr)
            cmduser = New OleDbCommand(sorgu, cn)
            da = New OleDbDataAdapter(cmduser)
            da.Fill(ds)
            Return ds
        Catch
            Return ds
        End Try
    End Function
    ''' <summary>
    ''' Same shape as the four-argument TabloGetirInt, but against mainDB and without the CUMLE
    ''' case. A filter here always needs a sort column.
    ''' </summary>
    Public Function TabloGetirIntMain(Tablo As String, Referekolon As String, Gelecekverino As String, SıralamaKolonu As String) As DataTable

        Dim ds As New DataTable
        Try
            Dim sorgu As String = ""
            Dim connstr As String = ""
            Dim cn As OleDbConnection
            Dim cmduser As OleDbCommand
            Dim da As OleDbDataAdapter
            Dim DataBaseName As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
            connstr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataBaseName & AppMgr.mainDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"
            If Referekolon = "" Then
                sorgu = "select * from " & Tablo
            Else
                sorgu = "select * from " & Tablo & " where " & Referekolon & " = " & Gelecekverino & " ORDER BY " & SıralamaKolonu
            End If


            cn = New OleDbConnection(connstr)
            cmduser = New OleDbCommand(sorgu, cn)
            da = New OleDbDataAdapter(cmduser)
            da.Fill(ds)
            Return ds
        Catch
            Return ds
        End Try
    End Function
    ''' <summary>
    ''' Same as TabloGetirIntMain, but it reads the temp database, whose name is built the way
    ''' Tekdegertemp builds it.
    ''' </summary>
    Public Function TabloGetirTemp(Tablo As String, Referekolon As String, Gelecekverino As String, SıralamaKolonu As String) As DataTable

        Dim ds As New DataTable
        Try
            Dim sorgu As String = ""
            Dim connstr As String = ""
            Dim cn As OleDbConnection
            Dim cmduser As OleDbCommand
            Dim da As OleDbDataAdapter
            Dim DataBaseName As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
            Dim temdbname = AppMgr.userDB.Replace("NORVIVELData", "NORVIVELDataTemp")
            connstr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & temdbname & ";Jet OLEDB:Database Password=DB_PASSWORD;"
            If Referekolon = "" Then
                sorgu = "select * from " & Tablo
            Else
                sorgu = "select * from " & Tablo & " where " & Referekolon & " = " & Gelecekverino & " ORDER BY " & SıralamaKolonu
            End If


            cn = New OleDbConnection(connstr)
            cmduser = New OleDbCommand(sorgu, cn)
            da = New OleDbDataAdapter(cmduser)
            da.Fill(ds)
            Return ds
        Catch
            Return ds
        End Try
    End Function

#Region "Degistir"
    ''' <summary>
    ''' Both Veri and Refereveri are pasted unquoted. Veri can therefore carry extra ", COL=value"
    ''' assignments, and CizelgeDegerleriDegisti relies on that. Unlike the other writers in this
    ''' module, this one rethrows errors to the caller.
    ''' </summary>
    Public Sub Degistir(Tablo As String, Referekolon As String, Refereveri As String, Kolon As String, Veri As String)

        Dim sorgu As String = ""
        Dim cn As OleDbConnection = Nothing
        Try
            Dim connstr As String = ""


            Dim cmduser As OleDbCommand
            Dim DataBaseName As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim

            connstr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataBaseName & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"

            sorgu = "Update  " & Tablo & " set " & Kolon & "=" & Veri & " where " & Referekolon & " = " & Refereveri


            cn = New OleDbConnection(connstr)
            cmduser = New OleDbCommand(sorgu, cn)
            cn.Open()

            cmduser.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            'veri tabanı kapatılıyor...
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
        End Try
    End Sub
#End Region
#Region "Kaydet"
    ''' <summary>
    ''' Inserts one row with two columns, each value inserted verbatim, so text needs its own
    ''' quotes. Errors are swallowed, so the caller cannot tell whether the row was written.
    ''' </summary>
    Public Sub Kaydet(Tablo As String, Kolon As String, Veri As String, Kolon2 As String, Veri2 As String)

        Dim cn As OleDbConnection = Nothing
        Try
            Dim sorgu As String = ""
            Dim connstr As String = ""

            Dim cmduser As OleDbCommand
            Dim DataBaseName As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
            connstr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataBaseName & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"
            sorgu = "insert  into " & Tablo & " ( " & Kolon & "," & Kolon2 & ") values (" & Veri & "," & Veri2 & ")"

            cn = New OleDbConnection(connstr)
            cmduser = New OleDbCommand(sorgu, cn)
            cn.Open()

            cmduser.ExecuteNonQuery()
            cn.Close()
        Catch err As Exception

        Finally
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Pairs Kolonlist and Verilist by index, and a pair with DBNull on either side is left out.
    ''' Example: columns A,B,C with values 1,DBNull,3 give "(A,C) values (1,3)". Verilist is
    ''' modified in place, so the caller's list loses those entries. The lists must be the same
    ''' length, since surplus values would still be appended. Any error text stays in error_ and is
    ''' not returned.
    ''' </summary>
    Public Sub Kaydet(Tablo As String, Kolonlist As ArrayList, Verilist As ArrayList)

        Dim error_ As String = ""
        Dim cn As OleDbConnection = Nothing
        Try

            Dim sorgu As String = ""
            Dim kolon As String = ""
            Dim Veri As String = ""
            Dim connstr As String = ""

            Dim cmduser As OleDbCommand
            Dim DataBaseName As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
            ' From the last pair back, so a value removed does not shift the ones still to be read.
            For i As Integer = Kolonlist.Count - 1 To 0 Step -1
                If Verilist.Count > i Then
                    If Not IsDBNull(Kolonlist.Item(i)) And Not IsDBNull(Verilist.Item(i)) Then
                        kolon = Kolonlist.Item(i).ToString + "," + kolon
                    Else
                        Verilist.RemoveAt(i)
                    End If

                End If
            Next
            For i1 As Integer = 0 To Verilist.Count - 1
                Veri = Veri + Verilist.Item(i1).ToString + ","
            Next
            connstr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataBaseName & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"
            sorgu = "insert  into " & Tablo & " ( " & kolon.Trim(","c) & ") values (" & Veri.Trim(","c) & ")"

            cn = New OleDbConnection(connstr)
            cmduser = New OleDbCommand(sorgu, cn)
            cn.Open()

            cmduser.ExecuteNonQuery()
        Catch err As Exception
            error_ = err.ToString
        Finally
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Reloads TDisDizi with the monthly SICAKLIK values for AppMgr.bolge in AY_KODU order, then
    ''' refreshes the humidity list. Both lists are therefore always refilled together.
    ''' </summary>
    Public Sub DissicaklikDoldur()
        TDisDizi.Clear()
        Dim dist = TabloGetirIntMain("BOLGE_DIS_SICAKLIK_DEGERLERI", "BOLGE_KODU", AppMgr.bolge, "AY_KODU")
        For i1 As Integer = 0 To dist.Rows.Count - 1
            TDisDizi.Add(dist.Rows(i1).Item("SICAKLIK"))
        Next
        DisBagilnemDoldur()
    End Sub
    ''' <summary>
    ''' Uses the first BOLGELER row whose name equals AppMgr.il. With no such row, Rows(0) raises an
    ''' exception to the caller. The list gets one entry per column.
    ''' </summary>
    Public Sub DisBagilnemDoldur()
        yDisBagilNemDizi.Clear()
        Dim bagilnem = TabloGetirIntMain("BOLGELER", "BOLGE_ADI", "'" & AppMgr.il & "'", "BOLGE_ADI")
        For i1 As Integer = 0 To bagilnem.Columns.Count - 1
            ' The first four entries take columns 10 to 13, and later entries take column i1-2.
            ' For a 14-column row the order is 10, 11, 12, 13, then 2 through 11.
            If i1 < 4 Then
                yDisBagilNemDizi.Add(bagilnem.Rows(0).Item(i1 + 10))
            Else

                yDisBagilNemDizi.Add(bagilnem.Rows(0).Item(i1 - 2))
            End If
        Next
    End Sub

    ''' <summary>
    ''' The value text chains three more assignments onto Degistir's SET clause, so one UPDATE
    ''' clears all four LAST_UPDATE_STATU flags of the element.
    ''' </summary>
    Public Sub CizelgeDegerleriDegisti(YapiElemaniId As String)
        Degistir("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", YapiElemaniId, "LAST_UPDATE_STATU_Y", "False , LAST_UPDATE_STATU_F=False , LAST_UPDATE_STATU_Z=False, LAST_UPDATE_STATU_B=False")
    End Sub
    ''' <summary>
    ''' Looks up the SIRA_NO_KOD in mainDB for a component list id, and returns "-1" when there is
    ''' none.
    ''' </summary>
    Public Function getLisID(yapibileseniListId As String) As String
        Return TekdegerMain("YAPI_BILESENLERI_LIST", "YAPI_BILESENI_LIST_ID", yapibileseniListId, "SIRA_NO_KOD")
    End Function
#Region "ConnectionS"
    ''' <summary>
    ''' ConnectionData is created only once, so its connection string holds the userDB that was set
    ''' on the first call. A later change to userDB does not reach it. Each call reopens the
    ''' connection if a previous user closed it.
    ''' </summary>
    Public Function ConnectionStart() As OleDbConnection
        Dim DataBaseName As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
        Dim connstr As String = ""
        connstr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataBaseName & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"
        If IsNothing(ConnectionData) Then
            ConnectionData = New OleDbConnection(connstr)
        End If
        If Not ConnectionData.State = ConnectionState.Open Then
            ConnectionData.Open()
        End If
        Return ConnectionData
    End Function

#End Region
    ''' <summary>
    ''' Returns -1 after warning when the number exceeds ustlimit, and 0 otherwise, including for
    ''' non-numeric input. A comma is treated as the decimal point before the invariant parse. For
    ''' example, "12,5" with limit 10 parses to 12.5 and returns -1.
    ''' </summary>
    Public Function Buyukkontrol(gelen As String, ustlimit As Decimal) As Decimal

        If IsNumeric(gelen) Then
            If Decimal.Parse(gelen.Replace(",", "."), Globalization.CultureInfo.InvariantCulture) > ustlimit Then
                MessageBox.Show("Bu alana " & ustlimit & "'den büyük değer giremezsiniz!..")
                Return -1
            Else
                Return 0
            End If
        Else
            Return 0
        End If
    End Function
End Module
