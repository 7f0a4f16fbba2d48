' Produces a filled, read-only Word report for one building project and returns the saved file's
' path. The single project row is read from the Access database into a typed dsProje dataset, and
' its connection is closed before any document work starts. Two figures then come from calcQDegeri
' and are used for the fuel amount, the class mark and the QYil/QPrime fields. Remaining values
' come from the row and from AppMgr, and each one fills a merge field of the Aspose.Words
' template. The document is protected before it is saved into the temp folder.
Imports Aspose.Words
Imports System.IO
Imports System.Data.OleDb
Imports System.IO.File
Imports System.Drawing.Printing
Imports System.Drawing

Partial Module TALNORIXUtils


#Region "Rapor Funksiyonlari"

    '******************Işı ihtiyaci kimlik belgesi************
    Function rptIsiIhtiyaciKimlikBelgesi() As String

        Dim cnTalnorix As New OleDbConnection
        ' If the ConnectionPath key is absent, AppSettings returns Nothing and ToString throws
        ' before any connection is made.
        Dim paramDBPath As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
        Dim ds As New dsProje
        cnTalnorix.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & paramDBPath & userDB & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"

        Dim strQuery As String = ""
        ' The connection is opened outside the Try, so a failed Open leaves nothing to close.
        cnTalnorix.Open()

        ' Only the row with PROJE_ID 1 is read, so every field of the report comes from that one
        ' project.
        strQuery = "SELECT * FROM TMP_PROJE WHERE PROJE_ID = 1"


        Dim oLEDBCmd As New OleDbCommand(strQuery, cnTalnorix)

        Dim dataAdapt As New OleDbDataAdapter(oLEDBCmd)
        Try
            dataAdapt.Fill(ds, "PROJE")
        Finally
            ' The project row is all this connection reads.
            cnTalnorix.Close()
        End Try
        '*********************************************************
        '***********************AKTARIMLAR***********************
        '********************************************************
        Dim result As String = ""
        Dim row As dsProje.PROJERow
        ' The code assumes the query found a row; an empty table makes Rows(0) throw here.
        row = ds.Tables(0).Rows(0)
        Dim appDir As String = App_Path()

        ''aktarimlar

        Dim arr() As Double
        ' Only arr(0) and arr(1) are used below: arr(0) feeds the fuel amount and QYil, and the
        ' pair together feeds QPrime and the class ratio.
        arr = calcQDegeri("0")

        Dim strTemplate As String = ""
        ' Template Dosyanın kullanacağı şablonun ismi
        strTemplate = appDir & "\doc_templates\IsiIhtiyaciKimlikBelgesi.doc"


        ' Template ismi ile Oluştur
        Dim doc As New Document(strTemplate)

        '********************** alanlar kısmı başlıyor *************************

        Dim bina_adi As String = row.BINA_ADI
        Dim ada_parsel As String = row.ADA_PARSEL
        Dim sokak_no As String = row.SOKAK_NO
        Dim ilce As String = row.ILCE
        Dim il As String = row.IL
        Dim semt As String = row.SEMT
        ' miktar stays 0 when YAKIT_KODU is none of 1, 2 or 3, and the yakit field is then merged
        ' as an empty string.
        Dim miktar As Double = 0

        Dim bruthacim As String = row.BRUT_HACIM
        Dim netalan As String = noktaToVirgul(AppMgr.netAlan)
        Dim tavanyuksekligi As String = ""
        If row.TAVAN = "1" Then
            tavanyuksekligi = "< 2.6 m"
        ElseIf row.TAVAN = "2" Then
            tavanyuksekligi = ">2.6 m"
        End If
        Dim icsicaklik As String = row.IC_SICAKLIK
        Dim enoniki As String = row.IC_SICAKLIK
        Dim binatipi As String = ""
        If row.BINA_TIPI = "1" Then
            binatipi = "Konut"
        ElseIf row.BINA_TIPI = "2" Then
            binatipi = "Ticari"
        End If
        Dim yakit_turu As String = ""
        If row.YAKIT_KODU = 1 Then
            yakit_turu = "Doğalgaz"
            ' m3 cinsinden
            miktar = 860 * arr(0) / 7360
        ElseIf row.YAKIT_KODU = 2 Then
            yakit_turu = "Kömür"
            ' kg cinsinden
            miktar = 860 * arr(0) / 5040
        ElseIf row.YAKIT_KODU = 3 Then
            yakit_turu = "Fuel Oil"
            ' kg cinsinden
            miktar = 860 * arr(0) / 8200
        End If
        miktar = Math.Round(miktar, 2)


        Dim bolge_kodu As String = row.BOLGE_KODU

        Dim adsoyad As String = row.ADI_SOYADI
        Dim meslegi As String = row.MESLEGI
        Dim sicilno As String = row.SICIL_NO
        Dim kurulusu As String = row.KURULUSU
        Dim adresi As String = row.ADRES_SATIR1 & " " & row.ADRES_SATIR2
        Dim telefon As String = row.TELEFON
        Dim faks As String = row.FAKS
        Dim eposta As String = row.E_POSTA
        Dim webadresi As String = row.WEB_ADRESI


        Dim tarih As String = row.PROJE_TARIHI
        Dim projekodu As String = row.PROJE_ADI
        Dim vbrutx As String
        Dim avx As String


        ' Both operands go through virgulToNokta before CDbl, and the result goes back through
        ' noktaToVirgul for display. For example, a net area of 150 and a gross volume of 500 give
        ' 0.3.
        avx = noktaToVirgul(Math.Round(CDbl(virgulToNokta(netalan)) / CDbl(virgulToNokta(bruthacim)), 2))
        ' A gross volume of 500 gives 0.32 * 500 = 160.
        vbrutx = noktaToVirgul(Math.Round(0.32 * CDbl(virgulToNokta(bruthacim)), 1))
        Dim qyil As String = noktaToVirgul(arr(0))
        Dim qprime As String = noktaToVirgul(arr(1))

        '********************** alanlar kısmı bitiyor *************************


        '********************* Islem Kismi Başlıyor *****************************
        Dim strc1 As String = ""
        Dim strb1 As String = ""
        Dim stra1 As String = ""


        doc.MailMerge.Execute(New String() {"proje_adi"}, New String() {projekodu})

        doc.MailMerge.Execute(New String() {"bina_adi"}, New String() {bina_adi})
        doc.MailMerge.Execute(New String() {"ada_parsel"}, New String() {ada_parsel})
        doc.MailMerge.Execute(New String() {"sokak_no"}, New String() {sokak_no})
        ' Three row values are joined into one field, in the order semt, ilce, il, each separated
        ' by a comma and a space.
        doc.MailMerge.Execute(New String() {"ilce_il"}, New String() {semt & ", " & ilce & ", " & il})
        doc.MailMerge.Execute(New String() {"VBrut"}, New String() {bruthacim})
        doc.MailMerge.Execute(New String() {"ATop"}, New String() {netalan})
        doc.MailMerge.Execute(New String() {"AV"}, New String() {avx})
        doc.MailMerge.Execute(New String() {"AN"}, New String() {vbrutx})

        doc.MailMerge.Execute(New String() {"yakit"}, New String() {yakit_turu})

        'BİLGİLERİ getir

        Dim kurulus As String = AppMgr.kurulusAd
        Dim adres1 As String = AppMgr.kurulusAdres1
        Dim adres2 As String = AppMgr.kurulusAdres2
        Dim telefonnum As String = AppMgr.kurulusTel
        Dim fakss As String = AppMgr.kurulusFaks
        Dim kurulusEPosta As String = AppMgr.kurulusEPosta

        doc.MailMerge.Execute(New String() {"kurulus"}, New String() {kurulus})
        doc.MailMerge.Execute(New String() {"adres1"}, New String() {adres1})
        doc.MailMerge.Execute(New String() {"adres2"}, New String() {adres2})
        doc.MailMerge.Execute(New String() {"telefon"}, New String() {telefonnum})
        doc.MailMerge.Execute(New String() {"faks"}, New String() {fakss})
        doc.MailMerge.Execute(New String() {"eposta"}, New String() {kurulusEPosta})


        ' Only one column pair gets figures. TAVAN "1" fills QYil2/QPrime2, TAVAN "2" fills
        ' QYil1/QPrime1, and the other pair shows "----". Any other value leaves all four fields
        ' unmerged.
        If row.TAVAN = "1" Then
            doc.MailMerge.Execute(New String() {"QPrime1"}, New String() {"----"})
            doc.MailMerge.Execute(New String() {"QYil1"}, New String() {"----"})
            doc.MailMerge.Execute(New String() {"QYil2"}, New String() {qyil})
            doc.MailMerge.Execute(New String() {"QPrime2"}, New String() {qprime})
        ElseIf row.TAVAN = 2 Then
            doc.MailMerge.Execute(New String() {"QPrime1"}, New String() {qprime})
            doc.MailMerge.Execute(New String() {"QYil1"}, New String() {qyil})
            doc.MailMerge.Execute(New String() {"QYil2"}, New String() {"----"})
            doc.MailMerge.Execute(New String() {"QPrime2"}, New String() {"----"})
        End If


        doc.MailMerge.Execute(New String() {"kullanici_adi"}, New String() {adsoyad})
        doc.MailMerge.Execute(New String() {"unvan"}, New String() {meslegi})

        '*****QYil/QPrime oranı*****
        Dim sinifOrani As Double = arr(0) / arr(1)
        sinifOrani = Math.Round(sinifOrani, 4)

        ' For example, a ratio of 0.85 marks only b1. A ratio of 0.9999 or more matches no branch
        ' and leaves all three marks as empty strings.
        If sinifOrani < 0.8 Then
            strc1 = "X"
            strb1 = " "
            stra1 = " "

        ElseIf sinifOrani >= 0.8 And sinifOrani < 0.9 Then
            strc1 = " "
            strb1 = "X"
            stra1 = " "

        ElseIf sinifOrani >= 0.9 And sinifOrani < 0.9999 Then
            strc1 = " "
            strb1 = " "
            stra1 = "X"


        End If


        Dim yakit_miktari As String = noktaToVirgul(miktar)

        ' The variables are crossed over: stra1 goes to field c1 and strc1 goes to field a1. A
        ' ratio below 0.8 therefore puts the X in a1, and one from 0.9 up to 0.9999 puts it in c1.
        doc.MailMerge.Execute(New String() {"c1"}, New String() {stra1})
        doc.MailMerge.Execute(New String() {"b1"}, New String() {strb1})
        doc.MailMerge.Execute(New String() {"a1"}, New String() {strc1})
        doc.MailMerge.Execute(New String() {"tarih"}, New String() {tarih})
        doc.MailMerge.Execute(New String() {"yakit_miktari"}, New String() {yakit_miktari})

        ' Protection is applied before saving, so the file on disk opens read-only.
        doc.Protect(ProtectionType.ReadOnly)

        '********************* Kaydetme Kismi Başlıyor *****************************
        '*  Doldurulan WORD belgesi uygulama dizinindeki temp klasörüne kaydediliyor.
        '*  Önemli olan en son oluşturulan dosyanın tam path idir.
        Dim baseFileName As String = "IsiİhtiyaciKimlikBelgesi.doc"
        ' The file name is fixed, so each run overwrites the previous report at this path.
        Dim tempFileName As String = appDir & "temp\" & baseFileName

        ' Save fails when the same file is already open. The user is then told, with the error's
        ' own text, and the function exits with Nothing rather than a path.
        Try
            doc.Save(tempFileName)
            result = tempFileName
        Catch ex As Exception
            MsgBox("Bu rapora ait açık bir Word Belgesi var!" & ex.Message)
            Exit Function
        End Try

        ' On a successful save this is the path of the saved file.
        Return result

    End Function

#End Region


End Module
