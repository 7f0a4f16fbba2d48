' Helper routines for the forms: comma/dot conversion of number strings, keystroke filters for
' text boxes, and lookups that read single values or whole typed datasets from two OLE DB
' databases. Each database routine builds its connection string from the ConnectionPath app
' setting plus AppMgr.mainDB or AppMgr.userDB and runs one SELECT. Routines that wrap their work
' in Try show failures in a message box instead of rethrowing. Most of them reuse the module-level
' connections cn and cn1 and rewrite the connection string on every call, so two calls in flight
' at once would act on the same object. getYogusmaYapiEleman opens its own local connection and
' lets its errors propagate.
Imports System.Data.OleDb
Imports System.Text
Imports System.Configuration

Partial Module TALNORIXUtils

#Region " Variables "

    ''' <summary>
    ''' Shared by findBolge, getElemanNo, getElemanNoAsil and the six select routines. Each one
    ''' closes it before rewriting ConnectionString, because ADO.NET refuses a new connection string
    ''' on an open connection. It then opens the connection for the query and closes it again.
    ''' </summary>
    Dim cn As New OleDbConnection
    ''' <summary>
    ''' Used by the single-value lookups on YAPI_BILESENLERI_LIST. They never open it themselves and
    ''' let OleDbDataAdapter.Fill open and close it, so it is already closed whenever the next call
    ''' resets its connection string.
    ''' </summary>
    Dim cn1 As New OleDbConnection
    Dim ConnectionData As OleDbConnection
    Dim WordBas As New WordBasimi
    Dim Hesap As New Hesaplamalar
    Dim bln As Boolean = False
    Dim Sd As Double = 0
    ''' <summary>
    ''' The upper bound is 20, so the array holds 21 entries, indices 0 to 20.
    ''' </summary>
    Dim sdArray(20) As String
    Dim sdCount As Integer = 0
#End Region

#Region " Functions "

    ''' <summary>
    ''' Turns a decimal comma into a dot, e.g. "12,5" becomes "12.5". Every comma is replaced, so
    ''' "1,234,5" becomes "1.234.5".
    ''' </summary>
    Function virgulToNokta(ByVal sayi As String) As String
        sayi = sayi.Replace(",", ".")
        Return (sayi)
    End Function
    ''' <summary>
    ''' Reverse of virgulToNokta: "12.5" becomes "12,5".
    ''' </summary>
    Function noktaToVirgul(ByVal sayi As String) As String
        If Not IsDBNull(sayi) Then
            sayi = sayi.Replace(".", ",")

        Else
            Return ""
        End If
        Return (sayi)
    End Function

    ''' <summary>
    ''' Keystroke filter for a comma-decimal text box: True marks a key to reject, False one to let
    ''' through. A second comma is rejected, as is any non-digit other than backspace. A digit is
    ''' also rejected once the text has three or more characters after its first comma. The check
    ''' reads the whole current text, not the caret position.
    ''' </summary>
    Public Function NumbersOnly(ByVal pstrChar As Char, ByVal oTextBox As System.Windows.Forms.TextBox) As Boolean
        ' InStr returns the 1-based comma position, or 0 if there is none. The Boolean becomes -1
        ' or 0, so the bitwise And is nonzero only when the key is a comma and the text already
        ' has one.
        If Convert.ToString(pstrChar) = "," And InStr(oTextBox.Text, ",") Then
            Return True
        Else
            If Convert.ToString(pstrChar) <> "," And Convert.ToString(pstrChar) <> vbBack Then
                If IsNumeric(pstrChar) Then
                    ' Example: "1,23" splits into "1" and "23" (length 2), so a digit is accepted,
                    ' giving "1,234". The part after the comma then has length 3, and further
                    ' digits are refused.
                    If oTextBox.Text.Split(",").Length > 1 Then
                        If oTextBox.Text.Split(",")(1).Length > 2 Then
                            Return True
                        Else
                            Return False
                        End If

                    Else
                        Return False
                    End If
                Else
                    Return True
                End If
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Like NumbersOnly, but it also accepts a leading minus and sets no limit on decimals. "-"
    ''' passes only while the box is empty, and a second comma or any non-digit key is refused.
    ''' Digits, the first comma and backspace pass.
    ''' </summary>
    Public Function NegNumbersOnly(ByVal pstrChar As Char, ByVal oTextBox As System.Windows.Forms.TextBox) As Boolean
        If oTextBox.Text.Length = 0 And Convert.ToString(pstrChar) = "-" Then
            Return False
        ElseIf oTextBox.Text.Length <> 0 And Convert.ToString(pstrChar) = "-" Then
            Return True
        ElseIf Convert.ToString(pstrChar) = "," And InStr(oTextBox.Text, ",") Then
            Return True
        Else
            If Convert.ToString(pstrChar) <> "," And Convert.ToString(pstrChar) <> vbBack And Convert.ToString(pstrChar) <> "-" Then
                ' IIf yields True for non-digits, so letters and other symbols are refused here.
                Return IIf(IsNumeric(pstrChar), False, True)
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Only digits and backspace pass. A comma is refused too, since it is neither numeric nor
    ''' backspace, so only digit strings can be typed.
    ''' </summary>
    Public Function DecimalOnly(ByVal pstrChar As Char, ByVal oTextBox As System.Windows.Forms.TextBox) As Boolean
        If Convert.ToString(pstrChar) <> vbBack Then
            Return IIf(IsNumeric(pstrChar), False, True)
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Looks up BOLGE_KODU for a BOLGE_ADI in the main database and returns it. It returns 0 when
    ''' no row matches or the query fails.
    ''' </summary>
    Private Function findBolge(ByVal adi As String) As Integer
        Dim retValue As Integer
        'baglan ilk once access kısmı
        Dim connectPath As String = ConfigurationSettings.AppSettings.Item("ConnectionPath").ToString.Trim
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectPath & AppMgr.mainDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim strBuilder As New StringBuilder
        strBuilder.Append("SELECT BOLGE_KODU FROM BOLGELER WHERE BOLGE_ADI = ?")
        Dim bolgeKodu As Integer = 0
        Dim strSql As String = strBuilder.ToString
        Dim dsBolge As New dsBolgeler
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            Dim oleCmdBolge As OleDbCommand = New OleDbCommand(strSql, cn)
            ' OLE DB binds ? placeholders by position, so the name given here is ignored. A
            ' Nothing name is sent as an empty string.
            oleCmdBolge.Parameters.AddWithValue("?", If(adi, ""))
            Dim oleDataAdapterBolge As OleDbDataAdapter = New OleDbDataAdapter(oleCmdBolge)
            oleDataAdapterBolge.Fill(dsBolge, "BOLGELER")
            cn.Close()
            If dsBolge.Tables(0).Rows.Count <> 0 Then
                Dim row As dsBolgeler.BOLGELERRow
                Dim i As Integer
                ' When several rows share the name, the loop keeps the code of the last row read.
                For i = 0 To dsBolge.Tables(0).Rows.Count - 1
                    row = dsBolge.BOLGELER.Rows(i)
                    bolgeKodu = row.BOLGE_KODU
                Next
            End If
            retValue = bolgeKodu

        Catch ex As Exception
            ' After the message, retValue still holds its default 0, which is what the caller
            ' receives.
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
        Return retValue
    End Function

    ''' <summary>
    ''' Returns the next free ELEMAN_NO for a TIPI in project 1 of the user database, as a string.
    ''' </summary>
    Function getElemanNo(ByVal elemanTipi As String) As String
        Dim connectPath As String = ConfigurationSettings.AppSettings.Item("ConnectionPath").ToString.Trim
        Dim retValue As String = ""
        Dim dsElemanNo As New DataSet
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectPath & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim strSql As String = ""
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            strSql = "select MAX(ELEMAN_NO) from TMP_YAPI_ELEMANLARI where TIPI = ? AND PROJE_ID = 1"
            Dim oleDataCmb As OleDbCommand = New OleDbCommand(strSql, cn)
            oleDataCmb.Parameters.AddWithValue("?", If(elemanTipi, ""))
            Dim oleDataAdapter As OleDbDataAdapter = New OleDbDataAdapter(oleDataCmb)
            oleDataAdapter.Fill(dsElemanNo)
            cn.Close()
            ' MAX over no matching rows still yields one row holding DBNull; concatenating ""
            ' turns it into an empty string, so the first element of a type gets 1. Otherwise the
            ' result is MAX plus one, e.g. MAX 4 is stored as "5".
            If dsElemanNo.Tables(0).Rows(0).Item(0) & "" = "" Then
                retValue = 1
            Else
                retValue = dsElemanNo.Tables(0).Rows(0).Item(0) + 1
            End If

            Return retValue

        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the ELEMAN_NO of the element whose YAPI_ELEMANI_ID is id, but only when its TIPI
    ''' also matches elemanTipi.
    ''' </summary>
    Function getElemanNoAsil(ByVal elemanTipi As String, ByVal id As String) As String
        Dim connectPath As String = ConfigurationSettings.AppSettings.Item("ConnectionPath").ToString.Trim
        Dim retValue As String = ""
        Dim dsElemanNo As New DataSet
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectPath & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim strSql As String = ""
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' id goes into the SQL text as written, so it has to be a numeric literal for the
            ' query to parse. Only the TIPI value is bound as a parameter.
            strSql = "select ELEMAN_NO from TMP_YAPI_ELEMANLARI where YAPI_ELEMANI_ID = " & id & " AND TIPI = ?"
            Dim oleDataCmb As OleDbCommand = New OleDbCommand(strSql, cn)
            oleDataCmb.Parameters.AddWithValue("?", If(elemanTipi, ""))
            Dim oleDataAdapter As OleDbDataAdapter = New OleDbDataAdapter(oleDataCmb)
            oleDataAdapter.Fill(dsElemanNo)
            cn.Close()
            ' Rows(0) needs at least one match. With none, the indexer throws and the Catch shows
            ' the message.
            retValue = dsElemanNo.Tables(0).Rows(0).Item(0)

            Return retValue

        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Returns SIRA_NO_KOD of a YAPI_BILESENLERI_LIST row, or "0" when the row is missing or the
    ''' value is empty.
    ''' </summary>
    Function getListSiraKod(ByVal id As String) As String
        Dim connectPath As String = ConfigurationSettings.AppSettings.Item("ConnectionPath").ToString.Trim
        cn1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectPath & AppMgr.mainDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim ds As New DataSet
        Dim str As String = "select SIRA_NO_KOD from YAPI_BILESENLERI_LIST WHERE YAPI_BILESENI_LIST_ID = " & id
        Dim oleCmdBas As OleDbCommand = New OleDbCommand(str, cn1)
        Dim retValue As String
        Try
            Dim daBas As OleDbDataAdapter = New OleDbDataAdapter(oleCmdBas)
            daBas.Fill(ds)
            If ds.Tables(0).Rows.Count <> 0 Then
                If ds.Tables(0).Rows(0).Item(0) = "" Then
                    retValue = "0"
                Else
                    retValue = ds.Tables(0).Rows(0).Item(0)
                End If
            Else
                retValue = "0"
            End If
            Return retValue

        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same lookup as getListSiraKod, but on DOSYA_YOLU_R. Calling ToString before the test makes a
    ''' DBNull value count as empty too, so it also gives "0".
    ''' </summary>
    Function getRaporPix(ByVal id As String) As String
        Dim connectPath As String = ConfigurationSettings.AppSettings.Item("ConnectionPath").ToString.Trim
        cn1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectPath & AppMgr.mainDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim ds As New DataSet
        Dim str As String = "select DOSYA_YOLU_R from YAPI_BILESENLERI_LIST WHERE YAPI_BILESENI_LIST_ID = " & id
        Dim oleCmdBas As OleDbCommand = New OleDbCommand(str, cn1)
        Dim retValue As String
        Try
            Dim daBas As OleDbDataAdapter = New OleDbDataAdapter(oleCmdBas)
            daBas.Fill(ds)
            If ds.Tables(0).Rows.Count <> 0 Then
                If ds.Tables(0).Rows(0).Item(0).ToString = "" Then
                    retValue = "0"
                Else
                    retValue = ds.Tables(0).Rows(0).Item(0)
                End If
            Else
                retValue = "0"
            End If
            Return retValue

        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reads the same DOSYA_YOLU_R column as getRaporPix but falls back to "/pix/KTB_R.jpg" instead
    ''' of "0". On success, callers get either the stored value or that default path.
    ''' </summary>
    Private Function getRaporImage(ByVal id As String) As String
        Dim connectPath As String = ConfigurationSettings.AppSettings.Item("ConnectionPath").ToString.Trim
        cn1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectPath & AppMgr.mainDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim ds As New DataSet
        Dim str As String = "select DOSYA_YOLU_R from YAPI_BILESENLERI_LIST WHERE YAPI_BILESENI_LIST_ID = " & id
        Dim oleCmdBas As OleDbCommand = New OleDbCommand(str, cn1)
        Dim retValue As String
        Try
            Dim daBas As OleDbDataAdapter = New OleDbDataAdapter(oleCmdBas)
            daBas.Fill(ds)
            If ds.Tables(0).Rows.Count <> 0 Then
                If ds.Tables(0).Rows(0).Item(0).ToString = "" Then
                    retValue = "/pix/KTB_R.jpg"
                Else
                    retValue = ds.Tables(0).Rows(0).Item(0)
                End If
            Else
                retValue = "/pix/KTB_R.jpg"
            End If
            Return retValue

        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads every project 1 element of type DH, CC, CA or TG from the user database into a new
    ''' typed dataset. It opens and closes a local connection rather than cn. It has no Try, so a
    ''' failure reaches the caller as an exception.
    ''' </summary>
    Function getYogusmaYapiEleman() As dsYapiElemanlari
        Dim cnBlz As New OleDbConnection
        Dim connectPath As String = ConfigurationSettings.AppSettings.Item("ConnectionPath").ToString.Trim
        cnBlz.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectPath & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        cnBlz.Open()
        Dim tmpDR As dsYapiElemanlari = New dsYapiElemanlari
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM TMP_YAPI_ELEMANLARI  where PROJE_ID = 1 AND ")
        sql.Append("(TIPI = 'DH' OR TIPI= 'CC' OR TIPI= 'CA' OR TIPI = 'TG')")
        Dim SQL_Aktar As String = sql.ToString

        Dim komut As OleDbDataAdapter = New OleDbDataAdapter(SQL_Aktar, cnBlz)
        ' Filling by the name TMP_YAPI_ELEMANLARI targets the typed table of that name, so the
        ' columns map onto its typed schema.
        komut.Fill(tmpDR, "TMP_YAPI_ELEMANLARI")
        cnBlz.Close()
        Return tmpDR
    End Function
    ''' <summary>
    ''' Builds a display label from the type's fixed caption, the code and the number, e.g.
    ''' ("3","DT") gives "Duvar( Toprak Temaslı ) - DT - 3". An unknown code leaves the caption
    ''' empty, so the label starts with " - ".
    ''' </summary>
    Function findElemanAdiGenel(ByVal elemanNo As String, ByVal elemanTip As String) As String

        Dim retValue As String = ""
        'eleman adını yazacağız...
        Dim elemanAdi As String = ""
        Select Case elemanTip
            Case "DH"
                elemanAdi = "Duvar( Dış Hava Temaslı )"
            Case "DO"
                elemanAdi = "Duvar( Isıtılmayan İç Ortamla Bitişik )"
            Case "DT"
                elemanAdi = "Duvar( Toprak Temaslı )"
            Case "CC"
                elemanAdi = "Tavan( Üzeri Çatılı )"
            Case "CA"
                elemanAdi = "Tavan( Üzeri Açık )"
            Case "TT"
                elemanAdi = "Taban( Toprak Temaslı )"
            Case "TO"
                elemanAdi = "Taban( Isıtılmayan İç Ortamla Bitişik )"
            Case "TG"
                elemanAdi = "Taban( Açık Geçit Üzeri )"
        End Select
        retValue = elemanAdi & " - " & elemanTip & " - " & elemanNo
        Return retValue

    End Function
    ''' <summary>
    ''' The resistance R of an air layer, which its list row keeps in the YOGUNLUK column; "0" for an
    ''' empty value or a missing row.
    ''' </summary>
    Function getHavaTabakasiRDegeri(ByVal id As String) As String
        Dim connectPath As String = ConfigurationSettings.AppSettings.Item("ConnectionPath").ToString.Trim
        ' Same shape as getListSiraKod, reading YOGUNLUK instead of SIRA_NO_KOD.
        cn1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectPath & AppMgr.mainDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim ds As New DataSet
        Dim str As String = "select YOGUNLUK from YAPI_BILESENLERI_LIST WHERE YAPI_BILESENI_LIST_ID = " & id
        Dim oleCmdBas As OleDbCommand = New OleDbCommand(str, cn1)
        Dim retValue As String
        Try
            Dim daBas As OleDbDataAdapter = New OleDbDataAdapter(oleCmdBas)
            daBas.Fill(ds)
            If ds.Tables(0).Rows.Count <> 0 Then
                If ds.Tables(0).Rows(0).Item(0) = "" Then
                    retValue = "0"
                Else
                    retValue = ds.Tables(0).Rows(0).Item(0)
                End If
            Else
                retValue = "0"
            End If
            Return retValue

        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns LAMBDA of a YAPI_BILESENLERI_LIST row, read through TekdegerMain.
    ''' </summary>
    Function getLambda(ByVal id As String) As String
        Dim lamdaString As String = ""
        lamdaString = TekdegerMain("YAPI_BILESENLERI_LIST", "YAPI_BILESENI_LIST_ID", id, "LAMBDA")
        If lamdaString = "-1" Then ' hata olmuş demekki
            ' Assigning the integer 0 to the string stores "0", so a "-1" result comes back as
            ' "0". Any other text, an empty one included, is passed through unchanged.
            lamdaString = 0
        End If
        Return lamdaString
    End Function
    ''' <summary>
    ''' Same pattern for the BASLIK column: a "-1" from TekdegerMain becomes "0".
    ''' </summary>
    Function getHavaTabakasiOzellik(ByVal id As String) As String
        Dim HavaTabakasiOzellik As String = ""
        HavaTabakasiOzellik = TekdegerMain("YAPI_BILESENLERI_LIST", "YAPI_BILESENI_LIST_ID", id, "BASLIK")
        If HavaTabakasiOzellik = "-1" Then ' hata olmuş demekki
            HavaTabakasiOzellik = 0
        End If
        Return HavaTabakasiOzellik
    End Function

#End Region

#Region " PROJE "
    ''' <summary>
    ''' Loads the TMP_PROJE rows of one project into a typed dsProje. projeID is untyped and
    ''' concatenated into the SQL, so it has to render as a number.
    ''' </summary>
    Public Function selectProje(ByVal projeID) As dsProje
        Dim connectPath As String = ConfigurationSettings.AppSettings.Item("ConnectionPath").ToString.Trim
        If (cn.State = ConnectionState.Open) Then cn.Close()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectPath & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim dr As New dsProje
        Dim strBuilder As New StringBuilder

        strBuilder.Append("SELECT *  FROM TMP_PROJE WHERE PROJE_ID =" & projeID)
        Dim strSql As String = strBuilder.ToString

        Try
            If (cn.State = ConnectionState.Closed) Then cn.Open()
            Dim oleDataAdapter As OleDbDataAdapter = New OleDbDataAdapter(strSql, cn)
            ' Passing the typed dataset's first table name makes Fill load into that existing
            ' table instead of adding a new one named Table.
            oleDataAdapter.Fill(dr, dr.Tables(0).TableName)
            cn.Close()
            Return dr

        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same as selectProje but reads the PROJE table. Both use the user database, and the returned
    ''' dataset's first table holds the rows.
    ''' </summary>
    Public Function selectProjeGercek(ByVal projeID) As dsProje
        Dim connectPath As String = ConfigurationSettings.AppSettings.Item("ConnectionPath").ToString.Trim
        If (cn.State = ConnectionState.Open) Then cn.Close()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectPath & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim dr As New dsProje
        Dim strBuilder As New StringBuilder

        strBuilder.Append("SELECT *  FROM PROJE WHERE PROJE_ID =" & projeID)
        Dim strSql As String = strBuilder.ToString

        Try
            If (cn.State = ConnectionState.Closed) Then cn.Open()
            Dim oleDataAdapter As OleDbDataAdapter = New OleDbDataAdapter(strSql, cn)
            oleDataAdapter.Fill(dr, dr.Tables(0).TableName)
            cn.Close()
            Return dr

        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Function

#End Region

#Region " KAPI "
    ''' <summary>
    ''' Loads the TMP_KAPI rows of one project into dsKapi, following the selectProje pattern,
    ''' including the concatenated projeID.
    ''' </summary>
    Function selectKapi(ByVal projeID) As dsKapi
        Dim connectPath As String = ConfigurationSettings.AppSettings.Item("ConnectionPath").ToString.Trim
        If (cn.State = ConnectionState.Open) Then cn.Close()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectPath & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim drKapi As New dsKapi
        Dim strBuilder As New StringBuilder
        strBuilder.Append("SELECT * FROM TMP_KAPI WHERE PROJE_ID =" & projeID)
        Dim strSql As String = strBuilder.ToString
        Try
            If (cn.State = ConnectionState.Closed) Then cn.Open()
            Dim oleDataAdapter As OleDbDataAdapter = New OleDbDataAdapter(strSql, cn)
            oleDataAdapter.Fill(drKapi, drKapi.Tables(0).TableName)
            cn.Close()
            Return drKapi

        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reads KAPI instead of TMP_KAPI; otherwise identical to selectKapi.
    ''' </summary>
    Function selectKapiGercek(ByVal projeID) As dsKapi
        Dim connectPath As String = ConfigurationSettings.AppSettings.Item("ConnectionPath").ToString.Trim
        If (cn.State = ConnectionState.Open) Then cn.Close()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectPath & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim drKapi As New dsKapi
        Dim strBuilder As New StringBuilder
        strBuilder.Append("SELECT * FROM KAPI WHERE PROJE_ID =" & projeID)
        Dim strSql As String = strBuilder.ToString
        Try
            If (cn.State = ConnectionState.Closed) Then cn.Open()
            Dim oleDataAdapter As OleDbDataAdapter = New OleDbDataAdapter(strSql, cn)
            oleDataAdapter.Fill(drKapi, drKapi.Tables(0).TableName)
            cn.Close()
            Return drKapi

        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Function


#End Region

#Region " PANCERE "
    ''' <summary>
    ''' Loads the TMP_PENCERE rows of one project into dsPencere. The local variable is named drKapi
    ''' but holds a dsPencere.
    ''' </summary>
    Function selectPencere(ByVal projeID) As dsPencere
        Dim connectPath As String = ConfigurationSettings.AppSettings.Item("ConnectionPath").ToString.Trim
        If (cn.State = ConnectionState.Open) Then cn.Close()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectPath & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim drKapi As New dsPencere
        Dim strBuilder As New StringBuilder
        strBuilder.Append("SELECT * FROM TMP_PENCERE WHERE PROJE_ID =" & projeID)
        Dim strSql As String = strBuilder.ToString
        Try
            If (cn.State = ConnectionState.Closed) Then cn.Open()
            Dim oleDataAdapter As OleDbDataAdapter = New OleDbDataAdapter(strSql, cn)
            oleDataAdapter.Fill(drKapi, drKapi.Tables(0).TableName)
            cn.Close()
            Return drKapi

        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' PENCERE counterpart of selectPencere, filled through the same first-table name on the user
    ''' database.
    ''' </summary>
    Function selectPencereGercek(ByVal projeID) As dsPencere
        Dim connectPath As String = ConfigurationSettings.AppSettings.Item("ConnectionPath").ToString.Trim
        If (cn.State = ConnectionState.Open) Then cn.Close()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectPath & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim drKapi As New dsPencere
        Dim strBuilder As New StringBuilder
        strBuilder.Append("SELECT * FROM PENCERE WHERE PROJE_ID =" & projeID)
        Dim strSql As String = strBuilder.ToString
        Try
            If (cn.State = ConnectionState.Closed) Then cn.Open()
            Dim oleDataAdapter As OleDbDataAdapter = New OleDbDataAdapter(strSql, cn)
            oleDataAdapter.Fill(drKapi, drKapi.Tables(0).TableName)
            cn.Close()
            Return drKapi

        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Function

#End Region

#Region " KOLON "

#End Region

#Region " CIZELGE "

#End Region

#Region " BASINCKAYBI "

#End Region

#Region " POMPA "

#End Region
End Module
