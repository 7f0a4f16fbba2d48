' Lists archived building elements of one type from the user database. When the user selects one,
' it shows that element's layers as a scaled drawing, and it lets the user pick or delete an
' element. Load reads the rows matching the shared yapielemaniAdi into viewArsivEleman. Clicking a
' row loads that element's components into viewArsivBilesen, looks up each component's list code
' in the main database, and then draws the layer images into PictureBox2. The drawing methods read
' thickness and image path back from fixed sub-item columns of viewArsivBilesen, so the column
' order set in the click handler must stay in step with them. All database methods share the
' single connection field cn.
Imports System.Text
Imports System.Drawing.Image
Imports System.Drawing.Color
Imports System.Drawing.Graphics


Public Class frmYapiArsivi
    ''' <summary>
    ''' Shared by every query method here. Each method overwrites ConnectionString before use,
    ''' pointing it at the user database, except getListSiraKod, which points it at the main
    ''' database.
    ''' </summary>
    Dim cn As New Data.OleDb.OleDbConnection()

    ''' <summary>
    ''' Type code that the element query filters on. Because it is Shared it has to be set before
    ''' the form loads, and a Nothing value is sent as an empty string.
    ''' </summary>
    Public Shared yapielemaniAdi As String = ""

    Private Sub frmYapiArsivi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dsYapi As dsArsivYapiElemani
        dsYapi = selectYapiArsivi()

        Dim rowIndex As Integer
        ' Items(rowIndex) addresses the item just added, which holds only while the list starts
        ' empty. The columns end up as ID, type display text, archive name and U value.
        For rowIndex = 0 To dsYapi.Tables(0).Rows.Count - 1
            Dim rowData As dsArsivYapiElemani.YAPI_ELEMAN_ARSIVRow
            rowData = CType(dsYapi.Tables(0).Rows(rowIndex), dsArsivYapiElemani.YAPI_ELEMAN_ARSIVRow)
            viewArsivEleman.Items.Add(rowData.ARSIV_ELEMAN_ID)
            viewArsivEleman.Items(rowIndex).SubItems.Add(getElemanAdi(rowData.ELEMAN_TIPI_ADI))
            viewArsivEleman.Items(rowIndex).SubItems.Add(rowData.ARSIV_ADI)
            viewArsivEleman.Items(rowIndex).SubItems.Add(rowData.U_DEGERI)
        Next
    End Sub

    Private Function selectYapiArsivi() As dsArsivYapiElemani
        ' The ConnectionPath setting is used as a folder prefix, and the database file name from
        ' AppMgr is appended directly to it, so the setting has to end with a path separator.
        Dim connectionString As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectionString & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim ds As New dsArsivYapiElemani
        Dim builder As New StringBuilder
        builder.Append("SELECT * FROM YAPI_ELEMAN_ARSIV WHERE ELEMAN_TIPI_ADI=?")

        Dim query As String = builder.ToString()
        Dim command As New System.Data.OleDb.OleDbCommand(query, cn)
        ' OleDb binds ? placeholders by position, so the parameter name is not used for matching.
        command.Parameters.AddWithValue("@ELEMAN_TIPI_ADI", If(yapielemaniAdi, ""))
        Try
            cn.Open()
            Dim adapter = New OleDb.OleDbDataAdapter(command)
            ' The rows are filled into the typed table's own name so they can be cast to
            ' YAPI_ELEMAN_ARSIVRow. On an exception the message is shown and the dataset goes back
            ' as filled so far.
            adapter.Fill(ds, ds.Tables(0).TableName)
            cn.Close()
            Return ds
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
            Return ds
        Finally
            ' The Try block has usually closed the connection already; calling Close on a closed
            ' OleDbConnection does nothing, so this only matters when an exception skipped that
            ' earlier Close.
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Maps a two-letter type code to display text that begins with the same code;
    ''' viewArsivEleman_Click relies on this when it takes Substring(0, 2) of that column. An
    ''' unmatched code gives an empty string.
    ''' </summary>
    Private Function getElemanAdi(ByVal elemanAdi As String) As String
        Dim tipAdi As String = ""
        Select Case elemanAdi
            Case "DH"
                tipAdi = "DH – Duvar (Dış Hava Temaslı)"
            Case "DO"
                tipAdi = "DO – Duvar (Isıtılmayan İç Ortamla Bitişik)"
            Case "DT"
                tipAdi = "DT – Duvar (Toprak Temaslı)"
            Case "CC"
                tipAdi = "CC – Tavan (Üzeri Çatılı)"
            Case "CA"
                tipAdi = "CA – Tavan (Üzeri Açık )"
            Case "TT"
                tipAdi = "TT – Taban (Toprak Temaslı)"
            Case "TO"
                tipAdi = "TO – Taban (Isıtılmayan İç Ortamla Bitişik )"
            Case "TG"
                tipAdi = "TG – Taban (Açık Geçit Üzeri)"
            Case "ID"
                tipAdi = "ID – Duvar (İç Duvar)"
            Case "IT"
                tipAdi = "IT – Taban (İç Taban)"
        End Select

        Return tipAdi
    End Function

    Private Function selectArsivBileseni(ByVal arsivElemanId As String) As dsArsivYapiBileseni
        Dim connectionString As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectionString & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim ds As New dsArsivYapiBileseni
        Dim builder As New StringBuilder
        builder.Append("SELECT * FROM YAPI_BILESEN_ARSIV WHERE ARSIV_ELEMAN_ID = ?")
        Dim query As String = builder.ToString()
        Dim command As New System.Data.OleDb.OleDbCommand(query, cn)
        ' The ID arrives as a string and is converted to Integer when the command runs, so text
        ' that is not numeric fails there and ends up in the Catch with a message box.
        command.Parameters.Add("@ARSIV_ELEMAN_ID", OleDb.OleDbType.Integer).Value = arsivElemanId
        Try
            cn.Open()
            Dim adapter = New OleDb.OleDbDataAdapter(command)
            adapter.Fill(ds, ds.Tables(0).TableName)
            cn.Close()
            Return ds
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
            Return ds
        Finally
            cn.Close()
        End Try

    End Function

    Public Sub drawImage()
    End Sub

    ''' <summary>
    ''' Draws the components side by side on a 272 by 152 bitmap, using each row's thickness (column
    ''' 2) to set its share of the 272-pixel width and its image path (column 8) to load the
    ''' picture.
    ''' </summary>
    Private Sub drawImageVertical()
        Dim appPath As String

        appPath = Me.App_Path()

        'MODEL ORTAMI ÇİZİDİRİYOR
        Dim bm As New Bitmap(272, 152)
        Dim graphic As Graphics = Graphics.FromImage(bm)
        PictureBox2.Image = Nothing

        Dim toplamGenislik As Integer = 0

        'Toplam Kalınlığa göre düşülen ölçeklerde yapı bileşenleri çiziliyor
        'Duvar yapı elemanı için yapı bileşeni ölçekleri düşürülüyor
        Dim fKalinlik As Double = 0 'Buna göre orantı düşülecek
        For i As Integer = 0 To viewArsivBilesen.Items.Count - 1
            ' The first loop only totals the thicknesses; that sum must not be zero for the later
            ' division to give finite shares.
            Dim orantiKalinlik As Double = TALNORIXUtils.virgulToNokta(viewArsivBilesen.Items(i).SubItems(2).Text)

            fKalinlik += orantiKalinlik
        Next

        For i As Integer = 0 To viewArsivBilesen.Items.Count - 1
            Dim imagePath As String = viewArsivBilesen.Items(i).SubItems(8).Text

            'Yapı bileşeni kalınlığı
            Dim orantiKalinlik As Double = TALNORIXUtils.virgulToNokta(viewArsivBilesen.Items(i).SubItems(2).Text)

            'Dinamik orantı hesabı yapılıyor
            Dim oran As Double = (272 * orantiKalinlik) / fKalinlik

            'Resim yükleniyor
            Dim pic As Bitmap = New Bitmap(appPath + imagePath)
            ' Each image is drawn at its own pixel size at the running x offset; only the offset
            ' follows the thickness share. Example: thicknesses 2 and 6 give a total of 8, so the
            ' first layer starts at x 0 and advances by 272*2/8 = 68, and the second starts at x
            ' 68.
            graphic.DrawImage(pic, toplamGenislik, 0)

            Dim kalem As Pen = Pens.DarkRed
            Dim cerceve As Rectangle = New Rectangle(toplamGenislik, 0, pic.Width, pic.Height)

            graphic.DrawRectangle(kalem, cerceve)

            ' oran is a Double added into an Integer, so the offset is rounded at each step and
            ' rounding differences can accumulate across layers.
            toplamGenislik = toplamGenislik + oran

            pic.Dispose()
        Next
        ' With an empty component list neither loop runs and a blank bitmap is shown;
        ' btnDelete_Click relies on this to clear the picture.
        PictureBox2.Image = bm

    End Sub

    ''' <summary>
    ''' Stacks the components top to bottom in list order, stretching each image to the full 272
    ''' width and to a height proportional to its thickness. Example: thicknesses 1 and 3 give
    ''' heights 152*1/4 = 38 and 152*3/4 = 114, so the second layer starts at y 38.
    ''' </summary>
    Private Sub drawImageHorizontal()
        Dim appPath As String

        appPath = Me.App_Path()

        'MODEL ORTAMI ÇİZİDİRİYOR
        Dim bm As New Bitmap(272, 152)
        Dim graphic As Graphics = Graphics.FromImage(bm)
        PictureBox2.Image = Nothing

        Dim toplamYukseklik As Integer = 0

        'Toplam Kalınlığa göre düşülen ölçeklerde yapı bileşenleri çiziliyor
        Dim fKalinlik As Double = 0 'Buna göre orantı düşülecek
        For i As Integer = 0 To viewArsivBilesen.Items.Count - 1
            Dim orantiKalinlik As Double = TALNORIXUtils.virgulToNokta(viewArsivBilesen.Items(i).SubItems(2).Text)

            fKalinlik += orantiKalinlik
        Next

        For i As Integer = 0 To viewArsivBilesen.Items.Count - 1
            Dim imagePath As String = viewArsivBilesen.Items(i).SubItems(8).Text

            'Yapı bileşeni kalınlığı
            Dim orantiKalinlik As Double = TALNORIXUtils.virgulToNokta(viewArsivBilesen.Items(i).SubItems(2).Text)

            'Dinamik orantı hesabı yapılıyor
            Dim oran As Double = (152 * orantiKalinlik) / fKalinlik

            'Resim yükleniyor
            Dim pic As Bitmap = New Bitmap(appPath + imagePath)
            graphic.DrawImage(pic, New Rectangle(0, toplamYukseklik, 272, oran))

            Dim kalem As Pen = Pens.DarkRed
            ' The frame uses the source image's own size, not the stretched rectangle, so it can
            ' differ from the drawn area.
            Dim cerceve As Rectangle = New Rectangle(0, toplamYukseklik, pic.Width, pic.Height)

            graphic.DrawRectangle(kalem, cerceve)

            toplamYukseklik = toplamYukseklik + oran

            pic.Dispose()
        Next
        PictureBox2.Image = bm

    End Sub

    ''' <summary>
    ''' Same layout as drawImageHorizontal, except the rows are walked from last to first, so the
    ''' last component ends up at the top of the picture.
    ''' </summary>
    Private Sub drawImageHorizontalTavan()
        Dim appPath As String

        appPath = Me.App_Path()

        'MODEL ORTAMI ÇİZİDİRİYOR
        Dim bm As New Bitmap(272, 152)
        Dim graphic As Graphics = Graphics.FromImage(bm)
        PictureBox2.Image = Nothing

        Dim toplamYukseklik As Integer = 0

        'Toplam Kalınlığa göre düşülen ölçeklerde yapı bileşenleri çiziliyor
        Dim fKalinlik As Double = 0 'Buna göre orantı düşülecek
        For i As Integer = 0 To viewArsivBilesen.Items.Count - 1
            Dim orantiKalinlik As Double = TALNORIXUtils.virgulToNokta(viewArsivBilesen.Items(i).SubItems(2).Text)

            fKalinlik += orantiKalinlik
        Next

        ' The reverse loop is the only difference from drawImageHorizontal and decides which layer
        ' sits at y 0.
        For i As Integer = viewArsivBilesen.Items.Count - 1 To 0 Step -1
            Dim imagePath As String = viewArsivBilesen.Items(i).SubItems(8).Text

            'Yapı bileşeni kalınlığı
            Dim orantiKalinlik As Double = TALNORIXUtils.virgulToNokta(viewArsivBilesen.Items(i).SubItems(2).Text)

            'Dinamik orantı hesabı yapılıyor
            Dim oran As Double = (152 * orantiKalinlik) / fKalinlik

            'Resim yükleniyor
            Dim pic As Bitmap = New Bitmap(appPath + imagePath)
            graphic.DrawImage(pic, New Rectangle(0, toplamYukseklik, 272, oran))

            Dim kalem As Pen = Pens.DarkRed
            Dim cerceve As Rectangle = New Rectangle(0, toplamYukseklik, pic.Width, pic.Height)

            graphic.DrawRectangle(kalem, cerceve)

            toplamYukseklik = toplamYukseklik + oran

            pic.Dispose()
        Next
        PictureBox2.Image = bm

    End Sub

    ''' <summary>
    ''' Base directory of the running app domain; the drawing methods prefix the stored relative
    ''' image paths with it.
    ''' </summary>
    Public Function App_Path() As String
        App_Path = AppDomain.CurrentDomain.BaseDirectory

    End Function

    ''' <summary>
    ''' Reads SIRA_NO_KOD for one component list ID from the main database. No Open call is made
    ''' because the data adapter's Fill opens and closes a closed connection by itself.
    ''' </summary>
    Private Function getListSiraKod(ByVal id As String) As String
        Dim returnStr As String

        Dim ConnectionString As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ConnectionString & AppMgr.mainDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Dim ds As New DataSet
        Dim query As String = "select SIRA_NO_KOD from YAPI_BILESENLERI_LIST WHERE YAPI_BILESENI_LIST_ID = ?"
        Dim command As New System.Data.OleDb.OleDbCommand(query, cn)
        ' The parameter is typed Double while id is a string, so the conversion happens when Fill
        ' executes.
        command.Parameters.Add("@YAPI_BILESENI_LIST_ID", OleDb.OleDbType.Double).Value = id
        Try
            Dim adapter As New OleDb.OleDbDataAdapter(command)
            adapter.Fill(ds)
            cn.Close()

            'kodu "" olan yapı bileşenleri için KTB döndürülmektedir. Gereğinde program değiştirilmelidir.
            If ds.Tables(0).Rows(0).Item(0) = "" Then
                returnStr = "0"
            Else
                returnStr = ds.Tables(0).Rows(0).Item(0)
            End If

            Return returnStr
        Catch ex As Exception
            ' Any exception here, including the case where no row matches and Rows(0) fails, shows
            ' a message and the function falls through to return Nothing.
            MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Hands the choice back through AppMgr fields instead of a return value. The form must have
    ''' been shown with an Owner, since Owner is activated before the form closes.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        If viewArsivEleman.SelectedItems.Count = 0 Then
            MsgBox("Önce Bir arşiv elemanı seçiniz!")
        Else
            'Diğer form da seçilen yapı elemanına fakar ulaşabilmek için global bir değişkene atıslm
            AppMgr.selectedArsivId = viewArsivEleman.SelectedItems(0).Text
            'Diğer form'da form load etmek için seçilen item ulaşılıyor
            AppMgr.blnArsivdenSec = True
            Me.Owner.Activate()
            Me.Owner.Focus()
            Me.Close()
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If (viewArsivEleman.SelectedItems.Count = 0) Then
            MsgBox("Önce Bir arşiv elemanı seçiniz!")
        Else
            Dim res As DialogResult = MessageBox.Show("Arşiv Elemanını Silmek İstediğinizden Emin Misiniz?", _
            "Proje Listesi Ekranı", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            If res = DialogResult.OK Then
                ' Deletes first and then re-queries, so the reloaded list reflects the database
                ' after the delete.
                arsivYapiElemanDelete()
                Dim dsYapi As dsArsivYapiElemani
                dsYapi = selectYapiArsivi()
                ' Both lists are cleared because the fill loop addresses items by row index.
                ' drawImageVertical then runs over the now-empty component list and blanks the
                ' picture.
                viewArsivBilesen.Items.Clear()
                viewArsivEleman.Items.Clear()

                drawImageVertical()

                Dim rowIndex As Integer
                For rowIndex = 0 To dsYapi.Tables(0).Rows.Count - 1
                    Dim rowData As dsArsivYapiElemani.YAPI_ELEMAN_ARSIVRow
                    rowData = CType(dsYapi.Tables(0).Rows(rowIndex), dsArsivYapiElemani.YAPI_ELEMAN_ARSIVRow)
                    viewArsivEleman.Items.Add(rowData.ARSIV_ELEMAN_ID)
                    viewArsivEleman.Items(rowIndex).SubItems.Add(getElemanAdi(rowData.ELEMAN_TIPI_ADI))
                    viewArsivEleman.Items(rowIndex).SubItems.Add(rowData.ARSIV_ADI)
                    viewArsivEleman.Items(rowIndex).SubItems.Add(rowData.U_DEGERI)
                Next

            ElseIf res = DialogResult.Cancel Then
            End If
        End If

    End Sub

    ''' <summary>
    ''' Removes only the YAPI_ELEMAN_ARSIV row for the selected ID. It reads SelectedItems(0)
    ''' directly, so callers must ensure an item is selected.
    ''' </summary>
    Private Sub arsivYapiElemanDelete()
        Dim connectionString As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectionString & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim elemanID As String = viewArsivEleman.SelectedItems(0).Text
        Dim sorgu As String = ""

        sorgu = "DELETE FROM YAPI_ELEMAN_ARSIV WHERE ARSIV_ELEMAN_ID = ?"
        Try
            cn.Open()
            Dim command As New System.Data.OleDb.OleDbCommand(sorgu, cn)
            command.Parameters.Add("@ARSIV_ELEMAN_ID", OleDb.OleDbType.Integer).Value = elemanID
            command.ExecuteNonQuery()
            cn.Close()
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' When disposing, also disposes the instance held in AppMgr.frmYapiArsivi, then clears that
    ''' shared reference after the base Dispose call.
    ''' </summary>
    Private Sub frmYapiArsivi_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        If Me.Disposing = True Then
            If AppMgr.frmYapiArsivi IsNot Nothing Then
                AppMgr.frmYapiArsivi.Dispose()
            End If
        End If
        MyBase.Dispose(Me.Disposing)
        AppMgr.frmYapiArsivi = Nothing
    End Sub

    Private Sub viewArsivEleman_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles viewArsivEleman.Click
        viewArsivBilesen.Items.Clear()
        ' The selected ID text is converted to Integer here and converted back to a string when
        ' passed to selectArsivBileseni.
        Dim elemanID As Integer = viewArsivEleman.SelectedItems(0).Text

        Dim dsBilesen As dsArsivYapiBileseni
        dsBilesen = selectArsivBileseni(elemanID)

        Dim rowIndex As Integer
        For rowIndex = 0 To dsBilesen.Tables(0).Rows.Count - 1
            Dim rowData As dsArsivYapiBileseni.YAPI_BILESEN_ARSIVRow
            rowData = CType(dsBilesen.Tables(0).Rows(rowIndex), dsArsivYapiBileseni.YAPI_BILESEN_ARSIVRow)

            Dim id As String = ""
            ' A zero BILESEN_LIST_ID skips the main-database lookup and is treated the same as an
            ' empty code, producing "0".
            If Not rowData.BILESEN_LIST_ID = 0 Then
                id = getListSiraKod(rowData.BILESEN_LIST_ID)
            Else
                id = 0
            End If

            ' Both branches add the same columns, and only the first column differs: KTB versus
            ' the looked-up code. Column 2 is the thickness and column 8 the image path that the
            ' drawing methods read, while columns 6 and 7 both hold BILESEN_LIST_ID.
            If id = "0" Then
                viewArsivBilesen.Items.Add("KTB")
                viewArsivBilesen.Items(rowIndex).SubItems.Add(rowData.BILESEN_ADI)
                viewArsivBilesen.Items(rowIndex).SubItems.Add(rowData.KALINLIK)
                viewArsivBilesen.Items(rowIndex).SubItems.Add(rowData.YOGUNLUK)
                viewArsivBilesen.Items(rowIndex).SubItems.Add(rowData.LAMBDA)
                viewArsivBilesen.Items(rowIndex).SubItems.Add(rowData.MU)
                viewArsivBilesen.Items(rowIndex).SubItems.Add(rowData.BILESEN_LIST_ID)
                viewArsivBilesen.Items(rowIndex).SubItems.Add(rowData.BILESEN_LIST_ID)
                viewArsivBilesen.Items(rowIndex).SubItems.Add(rowData.DOSYA_YOLU)
            Else
                viewArsivBilesen.Items.Add(id)
                viewArsivBilesen.Items(rowIndex).SubItems.Add(rowData.BILESEN_ADI)
                viewArsivBilesen.Items(rowIndex).SubItems.Add(rowData.KALINLIK)
                viewArsivBilesen.Items(rowIndex).SubItems.Add(rowData.YOGUNLUK)
                viewArsivBilesen.Items(rowIndex).SubItems.Add(rowData.LAMBDA)
                viewArsivBilesen.Items(rowIndex).SubItems.Add(rowData.MU)
                viewArsivBilesen.Items(rowIndex).SubItems.Add(rowData.BILESEN_LIST_ID)
                viewArsivBilesen.Items(rowIndex).SubItems.Add(rowData.BILESEN_LIST_ID)
                viewArsivBilesen.Items(rowIndex).SubItems.Add(rowData.DOSYA_YOLU)
            End If
        Next
        viewArsivBilesen.Refresh()

        'Seçilen yapı elemanı için çizilecek resminin yolu belirleniyor
        Dim elemanTipi As String = viewArsivEleman.SelectedItems(0).SubItems(1).Text.Substring(0, 2)

        ' CC and CA are drawn stacked with the last component on top, and TT, TG and TO are
        ' stacked in list order. DH, DO and DT are drawn side by side. Any other code, such as ID
        ' or IT, draws nothing and leaves the previous picture and labels in place.
        Select Case elemanTipi
            Case "CC"
                drawImageHorizontalTavan()
                Me.Label1.Text = "Dış Ortam"
                Me.Label2.Text = ""
                Me.Label3.Text = "İç Ortam"
            Case "CA"
                Me.Label1.Text = "Dış Ortam"
                Me.Label2.Text = ""
                Me.Label3.Text = "İç Ortam"
                drawImageHorizontalTavan()
            Case "TT"
                Me.Label1.Text = "İç Ortam"
                Me.Label2.Text = ""
                Me.Label3.Text = "Dış Ortam"
                drawImageHorizontal()
            Case "TG"
                Me.Label1.Text = "İç Ortam"
                Me.Label2.Text = ""
                Me.Label3.Text = "Dış Ortam"
                drawImageHorizontal()
            Case "TO"
                Me.Label1.Text = "İç Ortam"
                Me.Label2.Text = ""
                Me.Label3.Text = "Dış Ortam"
                drawImageHorizontal()
            Case "DH"
                Me.Label1.Text = "İç Ortam"
                Me.Label2.Text = "Dış Ortam"
                Me.Label3.Text = ""
                drawImageVertical()
            Case "DO"
                Me.Label1.Text = "İç Ortam"
                Me.Label2.Text = "Dış Ortam"
                Me.Label3.Text = ""
                drawImageVertical()
            Case "DT"
                Me.Label1.Text = "İç Ortam"
                Me.Label2.Text = "Dış Ortam"
                Me.Label3.Text = ""
                drawImageVertical()
        End Select
    End Sub
End Class
