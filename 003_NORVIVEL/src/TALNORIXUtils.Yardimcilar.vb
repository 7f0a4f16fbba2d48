' Reads monthly regional values, window-direction rows and building-element layers from Access
' databases over OLE DB, and computes temperature and saturation-pressure profiles through each
' element's layers; it also holds small helpers for key filtering, number formatting, closing
' forms and single-row updates. Each database path is the trimmed ConnectionPath app setting
' joined with mainDB or userDB. Several methods re-point the shared module-level connections cn
' and cn1 instead of opening their own, so anything else holding cn open loses it.
' loadDTYapiElemaniAll drives calcQ and calcDoymusBuharBasinci for each layer and fills the shared
' sdCount and sdArray as a side effect. Most failures show a message box and fall through with the
' function's default result.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Data.OleDb
Imports System.Text
Imports System.Configuration


Partial Module TALNORIXUtils





#Region "Other"

    ''' <summary>
    ''' Returns a 13-slot array (VB bounds 0..12) filled from index 0 with one value per row for the
    ''' current region bolge, in AY_KODU order; slots with no row stay 0, so 12 rows fill 0..11 and
    ''' leave index 12 at 0. On any error it shows a message and returns Nothing.
    ''' </summary>
    Private Function GetTDis() As Double()

        Dim TDis(12) As Double
        Dim path As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()

        Dim ds As DataSet = New DataSet
        ' A connection string cannot be changed while the connection is open, so the shared cn is
        ' closed before it is re-pointed at mainDB.
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & mainDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim sql As String = ""

        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            sql = "SELECT SICAKLIK FROM BOLGE_DIS_SICAKLIK_DEGERLERI WHERE BOLGE_KODU = " & bolge & " ORDER BY AY_KODU "
            Dim cmd As New OleDbCommand(sql, cn)
            Dim da As New OleDbDataAdapter(cmd)
            da.Fill(ds)
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim dr As DataRow = ds.Tables(0).Rows(i)
                TDis(i) = virgulToNokta(dr(0))
            Next
            cn.Close()
            GetTDis = TDis
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Function

    Private Function GetIYon(ByVal yon As Integer) As Double()

        ' A local connection shadows the shared cn here, so callers using cn are not disturbed.
        Dim cn As New OleDb.OleDbConnection()
        Dim IYon(12) As Double
        Dim path As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()

        Dim ds As DataSet = New DataSet
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & mainDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim sql As String = ""

        Try
            cn.Open()
            ' Direction code 4 is queried as 3, so both codes return the same monthly rows.
            If yon = 4 Then
                yon = 3
            End If
            sql = "SELECT GUNES_ISIGI_SIDDETI FROM GUNES_ISIGI_KAZANIMLARI WHERE BOLGE_KODU = " & bolge & " AND YON_KODU = " & yon & " ORDER BY AY_KODU "
            Dim cmd As New OleDbCommand(sql, cn)
            Dim da As New OleDbDataAdapter(cmd)
            da.Fill(ds)
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim dr As DataRow = ds.Tables(0).Rows(i)
                IYon(i) = virgulToNokta(dr(0))
            Next
            cn.Close()
            GetIYon = IYon
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Returns the TMP_PENCERE_YON rows for one window as table PENCERE_YON of a typed dataset, or
    ''' Nothing after an error message.
    ''' </summary>
    Private Function getPencereYon(ByVal pencereId As String) As dsPencereYon
        Dim cn As New OleDb.OleDbConnection()
        Dim path As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        Dim ds As dsPencereYon = New dsPencereYon
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim sql As String = ""

        Try
            cn.Open()
            sql = "SELECT * FROM TMP_PENCERE_YON WHERE PENCERE_ID = ?"
            Dim cmd As New OleDbCommand(sql, cn)
            ' Val reads the leading numeric part of the id, so a non-numeric id becomes 0 and
            ' matches only a row with id 0.
            cmd.Parameters.AddWithValue("?", Val(pencereId))
            Dim da As New OleDbDataAdapter(cmd)
            da.Fill(ds, "PENCERE_YON")
            getPencereYon = ds
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        Finally
            ' Runs in Finally so the local connection is closed on both success and failure.
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the saturation pressure, rounded up to a whole number. Only -20..30 is covered, and
    ''' anything outside that range returns 0. For example, t = 20 gives about 2338
    ''' before rounding up.
    ''' </summary>
    Public Function calcDoymusBuharBasinci(ByVal t As Double) As Double
        calcDoymusBuharBasinci = 0
            If t >= 0.0 And t <= 30.0 Then
                ' At t = 0 this gives about 611 before rounding up.
                calcDoymusBuharBasinci = 288.68 * (1.098 + (t / 100)) ^ 8.02

            ElseIf t >= -20.0 And t < 0.0 Then
                ' Below zero a second curve applies; t = -10 gives 4.689 * 1.386 ^ 12.3, about 260
                ' before rounding up.
                calcDoymusBuharBasinci = 4.689 * (1.486 + (t / 100)) ^ 12.3

            End If
            ' Ceiling rounds any fraction up to the next whole number; the out-of-range default 0
            ' stays 0.
            calcDoymusBuharBasinci = Math.Ceiling(calcDoymusBuharBasinci)
    End Function

    ''' <summary>
    ''' Scales a saturation pressure by a percentage and rounds up; ps = 2338 and fi = 50 give 1169.
    ''' If either input is zero the result stays 0.
    ''' </summary>
    Public Function calcKismiBuharBasinci(ByVal ps As Double, ByVal fi As Double) As Double
        calcKismiBuharBasinci = 0
        If Not ps = 0.0 And Not fi = 0.0 And Not ps = 0 And Not fi = 0 Then
            ps = virgulToNokta(ps)
            fi = virgulToNokta(fi)
            calcKismiBuharBasinci = ps * fi / 100
        End If
        calcKismiBuharBasinci = Math.Ceiling(calcKismiBuharBasinci)
    End Function

''' <summary>
''' Any character outside ASCII becomes '?' in the returned bytes, one byte per character.
''' </summary>
Public Function ConvertStringToByteArray(ByVal stringToConvert As String) As Byte()
Dim asciiEncoding As New System.Text.ASCIIEncoding()
Return (asciiEncoding.GetBytes(stringToConvert))
End Function

    ''' <summary>
    ''' For each element of project 1 whose TIPI is DH, CC, CA or TG, loads its layers, computes
    ''' heat flow q, the summed Sd and a temperature and saturation-pressure profile, then builds a
    ''' nine-column display table; one table per element is added to the returned DataSet in element
    ''' order. It also sets sdCount and sdArray(iCount); on error it shows the exception and returns
    ''' Nothing.
    ''' </summary>
    Private Function loadDTYapiElemaniAll() As DataSet
        Dim path As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()

        Try
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            Dim dsYapiElemanlari As New dsYapiElemanlari
            Dim dsTypes As New DataSet
            Dim Sql As String
            Dim Sb As New StringBuilder

            Sb.Append("SELECT * FROM TMP_YAPI_ELEMANLARI  where PROJE_ID = 1 AND ")
            Sb.Append("(TIPI = 'DH' OR TIPI= 'CC' OR TIPI= 'CA' OR TIPI = 'TG')")
            Sql = Sb.ToString
            Dim da As New OleDbDataAdapter(Sql, cn)


            da.Fill(dsYapiElemanlari, "TMP_YAPI_ELEMANLARI")

            ' sdCount holds the last element index, so it is -1 when no element matches.
            sdCount = dsYapiElemanlari.Tables(0).Rows.Count - 1

            For iCount As Integer = 0 To dsYapiElemanlari.Tables(0).Rows.Count - 1
                Dim dr As dsYapiElemanlari.TMP_YAPI_ELEMANLARIRow = CType(dsYapiElemanlari.Tables(0).Rows(iCount), dsYapiElemanlari.TMP_YAPI_ELEMANLARIRow)

                Dim Sql2 As String
                Sql2 = "SELECT * FROM TMP_YAPI_BILESENLERI WHERE YAPI_ELEMANI_ID = " & dr.YAPI_ELEMANI_ID
                Dim dsYapiBilesen As New dsYapiBilesenleri
                Dim da4 As New OleDb.OleDbDataAdapter(Sql2, cn)
                da4.Fill(dsYapiBilesen, "TMP_YAPI_BILESENLERI")
                Dim Resultset1 As New DataTable()

                ' The table is always new, so this check always passes and columns "0" to "8" are
                ' always added.
                If Not Resultset1.Columns.Contains("0") Then
                    Resultset1.Columns.Add("0")
                    Resultset1.Columns.Add("1")
                    Resultset1.Columns.Add("2")
                    Resultset1.Columns.Add("3")
                    Resultset1.Columns.Add("4")
                    Resultset1.Columns.Add("5")
                    Resultset1.Columns.Add("6")
                    Resultset1.Columns.Add("7")
                    Resultset1.Columns.Add("8")
                End If
                Sd = 0
                Resultset1.Rows.Clear()
                Dim yon1 As Integer = 0
                Dim yon2 As Integer = 0

                Dim bilesenSayisi As Integer = dsYapiBilesen.Tables(0).Rows.Count

                ' Upper bound bilesenSayisi + 3 gives one slot more than used: slot 0 is the
                ' inside air, 1 the inner surface, 2 to bilesenSayisi + 1 the face after each
                ' layer, and bilesenSayisi + 2 the outside. With 2 layers the used slots are 0 to
                ' 4.
                Dim temp1(bilesenSayisi + 2 + 1) As Double
                Dim temp2(bilesenSayisi + 2 + 1) As Double
                Dim q As Double

                ' q is U times the inside-outside difference, so U = 0.5 with 20 and -3 gives
                ' 11.5.
                q = calcQ(virgulToNokta(dr.YOGUS_IC_SICAKLIK), virgulToNokta(dr.YOGUS_DIS_SICAKLIK), virgulToNokta(dr.U_DEGERI))

                For i As Integer = 0 To dsYapiBilesen.Tables(0).Rows.Count - 1
                    Dim drBilesen As dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow = CType(dsYapiBilesen.Tables(0).Rows(i), dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow)
                    ' Each layer adds KALINLIK / 100 times MU; KALINLIK 20 with MU 10 adds 2.
                    Sd = Sd + (virgulToNokta(drBilesen.KALINLIK) / 100 * virgulToNokta(drBilesen.MU))
                Next

                ' sdArray needs a slot for every matching element, indexed in query order.
                sdArray(iCount) = Sd

                For kcount As Integer = 0 To bilesenSayisi + 1
                    If kcount = 0 Then
                        temp1(kcount) = virgulToNokta(dr.YOGUS_IC_SICAKLIK)
                        temp2(kcount) = calcDoymusBuharBasinci(virgulToNokta(dr.YOGUS_IC_SICAKLIK))
                    ElseIf kcount = 1 Then
                        ' The inner surface drops by alphai * q; with inside 20, alphai 0.13 and q
                        ' 30 it is 20 - 3.9 = 16.1.
                        temp1(kcount) = Math.Round(virgulToNokta(dr.YOGUS_IC_SICAKLIK) - (virgulToNokta(alphai) * q), 2)
                        temp2(kcount) = calcDoymusBuharBasinci(temp1(kcount))
                    Else
                        Dim drBilesen As dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow = CType(dsYapiBilesen.Tables(0).Rows(kcount - 2), dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow)
                        Dim kalinlik As Double = virgulToNokta(drBilesen.KALINLIK) / 100
                        Dim lambda As Double = virgulToNokta(drBilesen.LAMBDA)
                        ' Each layer lowers the previous face temperature by (KALINLIK / 100) * q
                        ' / LAMBDA; from 16.1 with KALINLIK 20, q 30 and LAMBDA 1.5 the drop is 4,
                        ' giving 12.1. A zero LAMBDA gives an infinite drop because Double
                        ' division does not throw, and the pressure for it becomes 0.
                        temp1(kcount) = Math.Round(temp1(kcount - 1) - ((kalinlik * q) / lambda), 2)
                        temp2(kcount) = calcDoymusBuharBasinci(temp1(kcount))
                    End If
                Next
                ' The outside slot comes straight from the row, not from the layer chain, so
                ' rounding along the chain does not move it.
                temp1(bilesenSayisi + 2) = dr.YOGUS_DIS_SICAKLIK
                temp2(bilesenSayisi + 2) = (calcDoymusBuharBasinci(virgulToNokta(dr.YOGUS_DIS_SICAKLIK)))

                ' Rows 1 to 3 add inner rows using temperature slots 0, 1 and 1; each later i adds
                ' three rows for layer i - 4, so with n layers the table gets 3 + 3n + 3 rows, 12
                ' for n = 2.
                For i As Integer = 1 To bilesenSayisi + 3
                    If i Mod 3 = 1 Then yon1 = 1
                    If i Mod 3 = 2 Then yon1 = 2
                    If i Mod 3 = 0 Then yon1 = 3
                    If i Mod 2 = 0 Then yon2 = 2
                    If i Mod 2 = 1 Then yon2 = 1

                    If i = 1 Then
                        Dim newRow As DataRow
                        newRow = Resultset1.NewRow()
                        newRow.Item("0") = ""
                        newRow.Item("1") = "İçeri Isı Geçişi"

                        newRow.Item("2") = "-"
                        newRow.Item("3") = "-"
                        newRow.Item("4") = "-"
                        newRow.Item("5") = "-"
                        newRow.Item("6") = noktaToVirgul(dr.ALPHA_I)
                        newRow.Item("7") = temp1(0)
                        newRow.Item("8") = temp2(0)
                        Resultset1.Rows.Add(newRow)
                    ElseIf i = 2 Then
                        Dim newRow As DataRow
                        newRow = Resultset1.NewRow()
                        newRow.Item("0") = ""
                        newRow.Item("1") = "İçeri Isı Geçişi"
                        newRow.Item("2") = "-"
                        newRow.Item("3") = "-"
                        newRow.Item("4") = "-"
                        newRow.Item("5") = "-"
                        newRow.Item("6") = noktaToVirgul(dr.ALPHA_I)
                        newRow.Item("7") = temp1(i - 1)
                        newRow.Item("8") = temp2(i - 1)
                        Resultset1.Rows.Add(newRow)
                    ElseIf i = 3 Then
                        Dim newRow As DataRow
                        newRow = Resultset1.NewRow()
                        newRow.Item("0") = ""
                        newRow.Item("1") = "İçeri Isı Geçişi"
                        newRow.Item("2") = "-"
                        newRow.Item("3") = "-"
                        newRow.Item("4") = "-"
                        newRow.Item("5") = "-"
                        newRow.Item("6") = noktaToVirgul(dr.ALPHA_I)
                        newRow.Item("7") = temp1(i - 2)
                        newRow.Item("8") = temp2(i - 2)
                        Resultset1.Rows.Add(newRow)
                    Else


                        For j As Integer = 0 To 2

                            If j = 0 Or j = 1 Then
                                Dim newRow As DataRow
                                newRow = Resultset1.NewRow()

                                ' Layer index is i - 4 because the first three values of i
                                ' produced the inner rows.
                                Dim drWD As dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow = CType(dsYapiBilesen.Tables(0).Rows(i - 4), dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow)

                                Dim cn1 As New OleDb.OleDbConnection()
                                Dim codeOfBilesenList As String = ""
                                Dim newSql As String
                                ' A separate connection to mainDB is opened for each code lookup,
                                ' while cn stays open on userDB for the outer loop.
                                cn1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & mainDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
                                cn1.Open()
                                newSql = "select SIRA_NO_KOD from YAPI_BILESENLERI_LIST WHERE YAPI_BILESENI_LIST_ID = " & drWD.BILESEN_LIST_ID
                                Dim ds As DataSet = New DataSet

                                Dim cmd1 As New OleDbCommand(newSql, cn1)
                                Try
                                    Dim da1 As New OleDbDataAdapter(cmd1)
                                    da1.Fill(ds)
                                    ' A component with no list entry is labelled "TALNORIX"
                                    ' instead of failing.
                                    If ds.Tables(0).Rows.Count = 0 Then
                                        codeOfBilesenList = "TALNORIX"
                                    Else
                                        codeOfBilesenList = ds.Tables(0).Rows(0)(0)
                                    End If
                                Catch ex As Exception
                                    MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
                                Finally
                                    cn1.Close()
                                End Try
                                newRow.Item("0") = codeOfBilesenList
                                newRow.Item("1") = drWD.BILESEN_ADI
                                ' Column 2 is the thickness divided by 100, column 4 that times MU
                                ' (the layer's Sd share), and column 6 thickness over LAMBDA
                                ' rounded to 3 places; 0.2 / 1.5 gives 0.133.
                                newRow.Item("2") = virgulToNokta(drWD.KALINLIK) / 100
                                newRow.Item("3") = virgulToNokta(drWD.MU)
                                newRow.Item("4") = virgulToNokta(drWD.MU) * (virgulToNokta(drWD.KALINLIK) / 100)
                                newRow.Item("5") = drWD.LAMBDA
                                newRow.Item("6") = Math.Round((virgulToNokta(drWD.KALINLIK) / 100) / virgulToNokta(drWD.LAMBDA), 3)
                                ' The first two rows of a layer show the face before it, slot i -
                                ' 3.
                                newRow.Item("7") = temp1(i - 3)
                                newRow.Item("8") = temp2(i - 3)
                                Resultset1.Rows.Add(newRow)


                            ElseIf j = 2 Then
                                ' The third row of a layer puts the element id in column 0, a
                                ' fixed 0.13 in column 6, and the temperature and pressure of slot
                                ' i - 2, the face after this layer.
                                Dim Total As Integer
                                Dim newRow2 As DataRow
                                newRow2 = Resultset1.NewRow()


                                Dim drWD As dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow = CType(dsYapiBilesen.Tables(0).Rows(i - 4), dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow)
                                newRow2.Item("0") = drWD.YAPI_ELEMANI_ID
                                newRow2.Item("1") = drWD.BILESEN_ADI
                                newRow2.Item("2") = virgulToNokta(drWD.KALINLIK) / 100
                                newRow2.Item("3") = virgulToNokta(drWD.MU)
                                newRow2.Item("4") = virgulToNokta(drWD.MU) * (virgulToNokta(drWD.KALINLIK) / 100)
                                newRow2.Item("5") = drWD.LAMBDA
                                newRow2.Item("6") = "0.13"
                                Total = bilesenSayisi
                                If Total - 1 >= (i - 4 + 1) Then
                                    newRow2.Item("7") = temp1(i - 3 + 1)
                                    newRow2.Item("8") = temp2(i - 3 + 1)
                                Else
                                    newRow2.Item("7") = temp1(i - 3 + 1)
                                    newRow2.Item("8") = temp2(i - 3 + 1)
                                End If
                                Resultset1.Rows.Add(newRow2)
                            End If
                        Next
                    End If
                Next

                ' Three identical outside rows close the table, each with the outside temperature
                ' and its saturation pressure.
                For r1 As Integer = 0 To 2
                    Dim newRow22 As DataRow
                    newRow22 = Resultset1.NewRow()
                    newRow22.Item("0") = "-"
                    newRow22.Item("1") = "Dışa Isı Geçişi"
                    newRow22.Item("2") = "-"
                    newRow22.Item("3") = "-"
                    newRow22.Item("4") = "-"
                    newRow22.Item("5") = "-"
                    newRow22.Item("6") = noktaToVirgul(dr.ALPHA_D)
                    newRow22.Item("7") = temp1(bilesenSayisi + 2)
                    newRow22.Item("8") = temp2(bilesenSayisi + 2)
                    Resultset1.Rows.Add(newRow22)
                Next

                ' The table is added with no name, so the DataSet assigns one; table k lines up
                ' with sdArray(k).
                dsTypes.Tables.Add(Resultset1)

            Next
            cn.Close()
            Return dsTypes
        Catch ex As Exception
            MsgBox(ex, MsgBoxStyle.OkOnly)
        End Try
    End Function


#End Region

#Region "calc"

    ''' <summary>
    ''' Rounds to 3 places; U 0.5, inside 20 and outside -3 give 11.5.
    ''' </summary>
    Public Function calcQ(ByVal sicaklikIc As Double, ByVal sicaklikDis As Double, ByVal uDegeri As Double) As Double
        Dim U As Double = virgulToNokta(uDegeri)
        Dim Q As Double = 0
        Q = (U * (sicaklikIc - sicaklikDis))
        Q = Math.Round(Q, 3)
        Return Q
    End Function

#End Region

#Region "Other function and sub "
    Public Function App_Path() As String

        ' Returns the base directory of the current application domain.
        App_Path = System.AppDomain.CurrentDomain.BaseDirectory
    End Function
    ''' <summary>
    ''' Only digits, '.' and backspace pass. Once a '.' exists, a second '.' is blocked.
    ''' </summary>
    Public Sub posnumeric(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        bln = False
        ' Codes 48 to 57 are digits, 46 is '.', and 8 is backspace; any other key sets the shared
        ' flag bln.
        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) And Asc(e.KeyChar) <> 46 And Asc(e.KeyChar) <> 8 Then
            bln = True
        ElseIf Asc(e.KeyChar) = Asc(".") And sender.Text.IndexOf(".") <> -1 Then
            bln = True
        End If
        If bln = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Closes each AppMgr form reference that is not Nothing, in this fixed order; a form not
    ''' listed here stays open.
    ''' </summary>
    Public Sub closeAllForms()
        If AppMgr.frmArsivAd IsNot Nothing Then AppMgr.frmArsivAd.Close()
        If AppMgr.frmContact IsNot Nothing Then AppMgr.frmContact.Close()
        If AppMgr.frmDizayn IsNot Nothing Then AppMgr.frmDizayn.Close()
        If AppMgr.frmDogalHavalandirma IsNot Nothing Then AppMgr.frmDogalHavalandirma.Close()
        If AppMgr.frmExport IsNot Nothing Then AppMgr.frmExport.Close()
        If AppMgr.frmKapi IsNot Nothing Then AppMgr.frmKapi.Close()
        If AppMgr.frmKullanici IsNot Nothing Then AppMgr.frmKullanici.Close()
        If AppMgr.frmKullaniciYapiBileseni IsNot Nothing Then AppMgr.frmKullaniciYapiBileseni.Close()
        If AppMgr.frmMekanikHavalandirma IsNot Nothing Then AppMgr.frmMekanikHavalandirma.Close()
        If AppMgr.frmPencere IsNot Nothing Then AppMgr.frmPencere.Close()
        If AppMgr.frmProje IsNot Nothing Then AppMgr.frmProje.Close()
        If AppMgr.frmProjeList IsNot Nothing Then AppMgr.frmProjeList.Close()
        If AppMgr.frmQDegeri IsNot Nothing Then AppMgr.frmQDegeri.Close()
        If AppMgr.frmRaporListesi IsNot Nothing Then AppMgr.frmRaporListesi.Close()
        If AppMgr.frmYapiArsivi IsNot Nothing Then AppMgr.frmYapiArsivi.Close()
        If AppMgr.frmYapiElemanlari IsNot Nothing Then AppMgr.frmYapiElemanlari.Close()
        If AppMgr.frmYapiElemanlariList IsNot Nothing Then AppMgr.frmYapiElemanlariList.Close()
        If AppMgr.frmAbout IsNot Nothing Then AppMgr.frmAbout.Close()
        If AppMgr.frmTavsiyePencereU IsNot Nothing Then AppMgr.frmTavsiyePencereU.Close()
    End Sub


    ''' <summary>
    ''' Returns True when no PROJE row has the given name, False when one does or when the query
    ''' fails. A Nothing name is searched as an empty string.
    ''' </summary>
    Public Function checkSaveAsProjeAdi(ByVal ad As String) As Boolean
        Dim path As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()

        ' Re-points the shared cn1; the data adapter opens and closes it around Fill when it
        ' starts closed.
        cn1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Dim ds As DataSet = New DataSet
        Dim sql As String = "select * from PROJE WHERE  PROJE_ADI = ?"
        Dim cmd As New OleDbCommand(sql, cn1)
        cmd.Parameters.AddWithValue("?", If(ad, ""))
        Try

            Dim da As New OleDbDataAdapter(cmd)
            da.Fill(ds)
            If ds.Tables(0).Rows.Count = 0 Then
                checkSaveAsProjeAdi = True
            Else
                checkSaveAsProjeAdi = False
            End If
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Function

    Public Function FormatMoney(ByVal strValue As String) As String

        ' Mid converts 1.1 to text in the current culture, so its second character is the system
        ' decimal separator.
        Dim decSeperator As String = Mid(1.1, 2, 1)  ' current system decimal separator

        Dim intPos1 As Integer  ' first position of the decimal point
        Dim intPos2 As Integer  ' first position of the comma

        intPos1 = InStr(strValue, ".")
        intPos2 = InStr(strValue, ",")

        Select Case decSeperator
            Case ","

                ' InStr returns 0 when a character is absent. When '.' comes after ',', '.' is the
                ' decimal mark: "1,234.567" becomes "1234,567", is rounded to 1234.57, and leaves
                ' as "1234.57".
                If intPos1 > intPos2 Then

                    strValue = Replace(strValue, ",", "")
                    strValue = Replace(strValue, ".", ",")
                End If

                ' Assigning the rounded Decimal back to a String formats it with the current
                ' culture; CDec throws on non-numeric text, and nothing here catches it.
                strValue = Math.Round(CDec(strValue), 2)
                strValue = Replace(strValue, ",", ".")

            Case "."

                ' Mirror case: "1.234,567" has ',' after '.', so it becomes "1234.567" and then
                ' 1234.57.
                If intPos2 > intPos1 Then

                    strValue = Replace(strValue, ".", "")
                    strValue = Replace(strValue, ",", ".")
                End If

                strValue = Math.Round(CDec(strValue), 2)

        End Select

        FormatMoney = strValue
    End Function


    ''' <summary>
    ''' Renames one row: by default TIPI_ADI in TMP_YAPI_ELEMANLARI, or TIPI in TMP_PENCERE or
    ''' TMP_KAPI when nereden names that table.
    ''' </summary>
    Public Sub yapiElemaniAdDegistir(ByVal YeniAd As String, ByVal Id As String, ByVal nereden As String)
        Dim path As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()

        Dim sql1 As String = ""
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        sql1 = "update TMP_YAPI_ELEMANLARI set  TIPI_ADI=? WHERE YAPI_ELEMANI_ID=?"
        If nereden = "TMP_PENCERE" Then
            sql1 = "update TMP_PENCERE set  TIPI=? WHERE PENCERE_ID=?"

        ElseIf nereden = "TMP_KAPI" Then
            sql1 = "update TMP_KAPI set  TIPI=? WHERE KAPI_ID=?"
        End If

        Dim cmd1 As New OleDbCommand(sql1, cn)
        cmd1.Parameters.AddWithValue("?", If(YeniAd, ""))
        ' OLE DB '?' parameters bind by position, so the name must be added before the id.
        cmd1.Parameters.AddWithValue("?", Val(Id))
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        Try
            ' Errors from the update are swallowed, and an id that matches no row changes nothing,
            ' so the caller gets no sign of either.
            cmd1.ExecuteNonQuery()
        Catch
        End Try
        cn.Close()

    End Sub
    ''' <summary>
    ''' Sets MESAJ_STATU to False for one message number; a non-numeric number becomes 0 through
    ''' Val, and update errors are swallowed.
    ''' </summary>
    Public Sub mesajTercihDegistir(ByVal MESAJ_NO As String)
        Dim path As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()

        Dim sql1 As String = ""
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        sql1 = "update MESAJ set  MESAJ_STATU = False where MESAJ_NO=?"

        Dim cmd1 As New OleDbCommand(sql1, cn)
        cmd1.Parameters.AddWithValue("?", Val(MESAJ_NO))
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        Try
            cmd1.ExecuteNonQuery()
        Catch
        End Try
        cn.Close()

    End Sub

#End Region

End Module
