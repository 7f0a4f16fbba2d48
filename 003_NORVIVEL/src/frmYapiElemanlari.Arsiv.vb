' Handles the archive side of the building element form: it saves the current element and its
' layer list to the archive tables, loads an archived element back into the form, and saves the
' element for the condensation step. Other forms report their result through AppMgr flags. The
' Activated handler acts on each flag that is set and clears it once handled, so the name dialog
' and the archive picker only take effect when that handler runs. The list view is the working
' copy of the layers, and the same column order is used to fill it from user input, to fill it
' from the archive and to write it back. All database work goes through the shared connection
' field cn, which each method reconfigures, opens and closes itself.
Imports System.Data.OleDb
Imports System.Configuration
Imports System.Text

Partial Public Class frmYapiElemanlari
    Inherits System.Windows.Forms.Form

#Region "Nesne Tanımlamaları"
#End Region

    ''' <summary>
    ''' Container whose direct child controls errorValidating2 walks to check the element-level
    ''' fields: area, U value and both alpha values.
    ''' </summary>
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Marks the empty layer entry boxes that errorValidating finds.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' Container whose direct child controls errorValidating walks to check the layer entry boxes.
    ''' </summary>
    Friend WithEvents pnlMavi As System.Windows.Forms.Panel
    ''' <summary>
    ''' Marks the empty element-level boxes that errorValidating2 finds.
    ''' </summary>
    Friend WithEvents ErrorProvider2 As System.Windows.Forms.ErrorProvider

#Region "Olaylar"
    ''' <summary>
    ''' Runs on activation and is also called directly from both archive buttons. Each AppMgr flag
    ''' block is independent and is checked in this order, and a flag that is not set makes its
    ''' block do nothing, so a second run finds the handled flags already cleared.
    ''' </summary>
    Friend Sub frmYapiElemanlari_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If AppMgr.blnKullaniciBilesen = True Then
            ' checkElemanSelect decides whether the pending component can be added. If it returns
            ' False the flag stays set, so the component is offered again on the next activation.
            selectEleman = Me.checkElemanSelect()
            If selectEleman = True Then
                ' Columns follow the layout used everywhere in the list: code, name, thickness,
                ' density, lambda, mu, list id, archive component id, file path, condensation. The
                ' nine AppMgr values fill columns one to nine, so they must be supplied in that
                ' order.
                Dim item As ListViewItem = New ListViewItem("KTB")
                item.SubItems.Add(AppMgr.KullaniciBilesen(0))
                item.SubItems.Add(AppMgr.KullaniciBilesen(1))
                item.SubItems.Add(AppMgr.KullaniciBilesen(2))
                item.SubItems.Add(AppMgr.KullaniciBilesen(3))
                item.SubItems.Add(AppMgr.KullaniciBilesen(4))
                item.SubItems.Add(AppMgr.KullaniciBilesen(5))
                item.SubItems.Add(AppMgr.KullaniciBilesen(6))
                item.SubItems.Add(AppMgr.KullaniciBilesen(7))
                item.SubItems.Add(AppMgr.KullaniciBilesen(8))
                viewYapiEleman.Items.Add(item)
                ' kayitUpdate is set True whenever the list content changes here, as in the
                ' archive load below.
                kayitUpdate = True
                'Çizim Yapma
                Me.calcU_Degeri()
                Me.drawImage()
                AppMgr.blnKullaniciBilesen = False
                'Kullanıcının Eklediği Bileşen Değerlerini Sıfırla
                For index As Integer = 0 To 7
                    AppMgr.KullaniciBilesen(index) = ""
                Next
            End If
        End If
        'Arşive Ekleme
        If AppMgr.blnArsivAdEkle = True Then
            ' The element row must be written first. It sets the shared elemanID, and the layer
            ' insert then uses that value as ARSIV_ELEMAN_ID for every layer row. The element being
            ' edited keeps its own ID.
            Dim duzenlenenID As String = elemanID
            arsivYapiElemanInsert()
            arsivYapiBileseniInsert()
            elemanID = duzenlenenID
            ' The flag is cleared even if either insert failed, because failures are reported only
            ' through message boxes inside the inserts.
            AppMgr.blnArsivAdEkle = False
        End If
        'Arşivden Seçme
        If AppMgr.blnArsivdenSec = True Then
            'View Listesi Temizleme
            viewYapiEleman.Items.Clear()
            'Texbox Temizleme
            tbKalinlik.Clear()
            ' The area box is emptied too, so errorValidating2 rejects a later save until an area
            ' is entered again.
            tbAlan.Clear()
            tbLambda.Clear()
            tbMu.Clear()
            tbUDegeri.Clear()
            tbYogunluk.Clear()
            'Seçilen Elemanı Arşivden Getirme
            Dim DSCArsivYapiElemanlari As dsArsivYapiElemani = selectElemanFromArsiv(AppMgr.selectedArsivId)
            Dim index As Integer
            For index = 0 To DSCArsivYapiElemanlari.Tables(0).Rows.Count - 1
                Dim RowArsivYapiElemanlari As dsArsivYapiElemani.YAPI_ELEMAN_ARSIVRow = DSCArsivYapiElemanlari.Tables(0).Rows(index)
                ' The combo position is found from the stored type name, which
                ' arsivYapiElemanInsert writes as the getElemanTipi value.
                cmbParentEleman.SelectedIndex = getIndexEleman(RowArsivYapiElemanlari.ELEMAN_TIPI_ADI.ToString)
                ' The alpha values go through noktaToVirgul before display, while the U value is
                ' shown as stored.
                tbAlphad.Text = TALNORIXUtils.noktaToVirgul(RowArsivYapiElemanlari.ALPHA_D)
                tbAlphai.Text = TALNORIXUtils.noktaToVirgul(RowArsivYapiElemanlari.ALPHA_I)
                tbUDegeri.Text = RowArsivYapiElemanlari.U_DEGERI
                ' arsivYapiElemanInsert stores this column as the text '1' or '0'; only a value of
                ' 1 makes the checkbox visible and ticks it.
                If CDbl(RowArsivYapiElemanlari.CEPHE_KAPLAMASI) = 1 Then
                    ckbGiydirme.Visible = True
                    ckbGiydirme.Checked = True
                End If
            Next
            'Seçilen Elemana Hiyerarşik Bağlı Bileşenleri Getirme
            Dim DSCArsivYapiBilesenleri As dsArsivYapiBileseni = selectBilesenFromArsiv(AppMgr.selectedArsivId)
            For index = 0 To DSCArsivYapiBilesenleri.Tables(0).Rows.Count - 1
                Dim RowArsivYapiBilesenleri As dsArsivYapiBileseni.YAPI_BILESEN_ARSIVRow = DSCArsivYapiBilesenleri.Tables(0).Rows(index)
                'Listeden KOD'un bulunması
                Dim listKod As String
                ' getListSiraKod turns the layer's list id into the first-column label. The value
                ' "0" is labelled KTB, the same as components added by hand; both branches add
                ' identical columns otherwise.
                listKod = Me.getListSiraKod(RowArsivYapiBilesenleri.BILESEN_LIST_ID)
                If listKod = "0" Then 'Özelse
                    'View Listesi Doldurma
                    Dim item As ListViewItem = New ListViewItem("KTB")
                    item.SubItems.Add(RowArsivYapiBilesenleri.BILESEN_ADI)
                    item.SubItems.Add(RowArsivYapiBilesenleri.KALINLIK)
                    item.SubItems.Add(RowArsivYapiBilesenleri.YOGUNLUK)
                    item.SubItems.Add(RowArsivYapiBilesenleri.LAMBDA)
                    item.SubItems.Add(RowArsivYapiBilesenleri.MU)
                    item.SubItems.Add(RowArsivYapiBilesenleri.BILESEN_LIST_ID)
                    ' The archive component id goes into column 7. arsivYapiBileseniInsert does
                    ' not write that column back and draws a new id instead.
                    item.SubItems.Add(RowArsivYapiBilesenleri.ARSIV_BILESEN_ID)
                    item.SubItems.Add(RowArsivYapiBilesenleri.DOSYA_YOLU)
                    item.SubItems.Add(RowArsivYapiBilesenleri.YOGUSMA)
                    viewYapiEleman.Items.Add(item)
                Else
                    'View Listesi Doldurma
                    Dim item As ListViewItem = New ListViewItem(listKod)
                    item.SubItems.Add(RowArsivYapiBilesenleri.BILESEN_ADI)
                    item.SubItems.Add(RowArsivYapiBilesenleri.KALINLIK)
                    item.SubItems.Add(RowArsivYapiBilesenleri.YOGUNLUK)
                    item.SubItems.Add(RowArsivYapiBilesenleri.LAMBDA)
                    item.SubItems.Add(RowArsivYapiBilesenleri.MU)
                    item.SubItems.Add(RowArsivYapiBilesenleri.BILESEN_LIST_ID)
                    item.SubItems.Add(RowArsivYapiBilesenleri.ARSIV_BILESEN_ID)
                    item.SubItems.Add(RowArsivYapiBilesenleri.DOSYA_YOLU)
                    item.SubItems.Add(RowArsivYapiBilesenleri.YOGUSMA)
                    viewYapiEleman.Items.Add(item)
                End If
                ' The entry boxes are emptied after each row, so no layer value is left in them
                ' when loading ends.
                tbKalinlik.Text = ""
                tbLambda.Text = ""
                tbMu.Text = ""
                tbYogunluk.Text = ""
            Next
            ' The U value is recalculated and the drawing redone once, after all layers are in the
            ' list.
            kayitUpdate = True
            Me.calcU_Degeri()
            Me.drawImage()
            AppMgr.blnArsivdenSec = False
        End If
        'Yaoı Elemanları Sekmesinden Seçim
        If AppMgr.blnYapiListesindenSec = True Then
            ' Only the first returned row is used to set the two combos.
            Dim dt As DataTable = TALNORIXUtils.TabloGetirInt("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", AppMgr.yapiElemaniListSecili, "TIPI")
            If dt.Rows.Count > 0 Then
                Me.cmbParentEleman.SelectedIndex = getIndexEleman(dt.Rows(0).Item("TIPI"))
                ' The child item text is built as type, a hyphen, then number, so a row with TIPI
                ' "DH" and ELEMAN_NO 3 selects "DH-3".
                Me.cmbChildEleman.SelectedItem = dt.Rows(0).Item("TIPI") & "-" & dt.Rows(0).Item("ELEMAN_NO")
            Else
                MessageBox.Show("Yaoı Elemanı Bilgisi Alınamadı")
            End If
            ' The flag is cleared whether or not the row was found.
            AppMgr.blnYapiListesindenSec = False
        End If
    End Sub
#End Region

#Region "Fonksiyonlar"
    ''' <summary>
    ''' Returns the archived layers of one archived element in whatever order the database gives.
    ''' The query has no ORDER BY, so YAPI_BILESENI_SIRA plays no part in their order.
    ''' </summary>
    Private Function selectBilesenFromArsiv(ByVal id As String) As dsArsivYapiBileseni
        Dim MyConnectionString As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        ' The data source is ConnectionPath joined directly to AppMgr.userDB, so the setting must
        ' already end with any separator the path needs. The shared connection cn is reconfigured
        ' on every call.
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" + _
            "Data Source=" + MyConnectionString + AppMgr.userDB + ";" + _
            "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"


        Dim dscYapiBileseniLists As New dsArsivYapiBileseni

        Dim strSQL As New StringBuilder()
        strSQL.Append("SELECT * ")
        strSQL.Append("FROM YAPI_BILESEN_ARSIV ")
        strSQL.Append("WHERE ARSIV_ELEMAN_ID = ?")

        Dim sql As String = strSQL.ToString()

        Dim da As OleDb.OleDbDataAdapter
        Try
            cn.Open()
            da = New OleDbDataAdapter(sql, cn)
            ' OleDb binds ? placeholders by position, so the parameter name does not matter and
            ' the order of the AddWithValue calls is what counts.
            da.SelectCommand.Parameters.AddWithValue("?", id)
            ' Filling the typed dataset's first table under its own name lets the caller read the
            ' rows back as typed rows.
            da.Fill(dscYapiBileseniLists, dscYapiBileseniLists.Tables(0).TableName)
            cn.Close()
            ' On any exception a message is shown and the dataset goes back as filled so far.
            selectBilesenFromArsiv = dscYapiBileseniLists
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
            selectBilesenFromArsiv = dscYapiBileseniLists
        Finally
            ' Closing again in Finally covers the failure path; closing a connection that is
            ' already closed raises no error.
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Follows the same pattern as selectBilesenFromArsiv for the YAPI_ELEMAN_ARSIV rows with the
    ''' given archive id. On failure the caller gets whatever was filled, usually zero rows.
    ''' </summary>
    Private Function selectElemanFromArsiv(ByVal id As String) As dsArsivYapiElemani
        Dim MyConnectionString As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" + _
            "Data Source=" + MyConnectionString + AppMgr.userDB + ";" + _
            "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"


        Dim dscYapiElemanLists As New dsArsivYapiElemani

        Dim strSQL As New StringBuilder()
        strSQL.Append("SELECT * ")
        strSQL.Append("FROM YAPI_ELEMAN_ARSIV ")
        strSQL.Append("WHERE ARSIV_ELEMAN_ID = ?")

        Dim sql As String = strSQL.ToString()

        Dim da As OleDb.OleDbDataAdapter
        Try
            cn.Open()
            da = New OleDbDataAdapter(sql, cn)
            da.SelectCommand.Parameters.AddWithValue("?", id)
            da.Fill(dscYapiElemanLists, dscYapiElemanLists.Tables(0).TableName)
            cn.Close()
            selectElemanFromArsiv = dscYapiElemanLists
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
            selectElemanFromArsiv = dscYapiElemanLists
        Finally
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Reads the working element rows for project id 1 only. On failure it shows a message, and
    ''' because no return value is assigned it returns Nothing, so a caller must check before using
    ''' the result.
    ''' </summary>
    Private Function selectYapiList() As dsYapiElemanlari
        Dim MyConnectionString As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" + _
            "Data Source=" + MyConnectionString + AppMgr.userDB + ";" + _
            "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"


        Dim dsYapiElemanLists As New dsYapiElemanlari

        Dim strSQL As New StringBuilder()
        strSQL.Append("SELECT * ")
        strSQL.Append("FROM TMP_YAPI_ELEMANLARI ")
        strSQL.Append("WHERE PROJE_ID = 1")

        Dim sql As String = strSQL.ToString()

        Dim da As OleDb.OleDbDataAdapter
        Try
            cn.Open()
            da = New OleDbDataAdapter(sql, cn)
            da.Fill(dsYapiElemanLists, dsYapiElemanLists.Tables(0).TableName)
            cn.Close()
            selectYapiList = dsYapiElemanLists
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Works like selectYapiList for the working component table: it is also limited to project id
    ''' 1 and also returns Nothing on failure.
    ''' </summary>
    Private Function selectYapibilesenList() As dsYapiBilesenleri
        Dim MyConnectionString As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" + _
            "Data Source=" + MyConnectionString + AppMgr.userDB + ";" + _
            "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"


        Dim dsYapiBileseniLists As New dsYapiBilesenleri

        Dim strSQL As New StringBuilder()
        strSQL.Append("SELECT * ")
        strSQL.Append("FROM TMP_YAPI_BILESENLERI ")
        strSQL.Append("WHERE PROJE_ID = 1")

        Dim sql As String = strSQL.ToString()

        Dim da As OleDb.OleDbDataAdapter
        Try
            cn.Open()
            da = New OleDbDataAdapter(sql, cn)
            da.Fill(dsYapiBileseniLists, dsYapiBileseniLists.Tables(0).TableName)
            cn.Close()
            selectYapibilesenList = dsYapiBileseniLists
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Index 0 of the type combo means no type has been chosen.
    ''' </summary>
    Private Sub btnArsiveEkle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArsiveEkle.Click
        If cmbParentEleman.SelectedIndex = 0 Then
            MsgBox("Yapı Elemanı Türünü Seçmediniz!")
        ElseIf viewYapiEleman.Items.Count = 0 Then
            MsgBox("Yapı Elemanına Bileşen Eklemeden Arşive Ekleyemezsiniz!")
        Else
            ' A new name dialog is created each time and kept in AppMgr. ShowDialog blocks until
            ' the dialog closes, and the archive write itself happens afterwards in the Activated
            ' handler, and only if blnArsivAdEkle is set.
            AppMgr.frmArsivAd = New frmArsivAd()
            Me.AddOwnedForm(AppMgr.frmArsivAd)
            AppMgr.frmArsivAd.ShowDialog(Me)
            ' Mono raises no Activated on this form when the dialog closes, so the handler runs here too.
            frmYapiElemanlari_Activated(Me, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Writes one archive element row from AppMgr.arsivAdi and the element fields currently on the
    ''' form.
    ''' </summary>
    Private Sub arsivYapiElemanInsert()
        Dim MyConnectionString As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" + _
            "Data Source=" + MyConnectionString + AppMgr.userDB + ";" + _
            "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        'Sequence Tablosundan Son Eklenen Elemanın ID'sini Almak
        elemanID = TALNORIXUtils.getSequence("YAPI_ELEMAN_ARSIV") 'seçilen sequence'ın son kodunu almak

        Dim strSQL As New StringBuilder()
        strSQL.Append("INSERT INTO YAPI_ELEMAN_ARSIV (")
        strSQL.Append("ARSIV_ELEMAN_ID, ")
        strSQL.Append("ARSIV_ADI, ")
        strSQL.Append("ELEMAN_TIPI_KODU, ")
        strSQL.Append("ELEMAN_TIPI_ADI, ")
        strSQL.Append("U_DEGERI, ")
        strSQL.Append("ALPHA_I, ")
        strSQL.Append("ALPHA_D, ")
        strSQL.Append("CEPHE_KAPLAMASI ) VALUES ( ")
        ' The sequence value goes straight into the SQL text. The other six values are bound as
        ' positional parameters in the order of the column list, so the columns and the
        ' AddWithValue calls must be kept in step.
        strSQL.Append(elemanID + ",")
        strSQL.Append("?,")
        strSQL.Append("?,")
        strSQL.Append("?,")
        strSQL.Append("?,")
        strSQL.Append("?,")
        strSQL.Append("?,")
        ' The literal written here is what the archive load compares with 1 to restore the
        ' checkbox.
        If ckbGiydirme.Checked = True Then
            strSQL.Append("'1')")
        Else
            strSQL.Append("'0')")
        End If
        Dim sql As String = strSQL.ToString()

        Dim cmd As OleDbCommand
        cmd = New OleDb.OleDbCommand(sql, cn)
        cmd.Parameters.AddWithValue("?", Convert.ToString(AppMgr.arsivAdi))
        ' The code column gets getElemanNo of the type, and the name column gets the getElemanTipi
        ' value itself, which the archive load later passes to getIndexEleman.
        cmd.Parameters.AddWithValue("?", TALNORIXUtils.getElemanNo(getElemanTipi(cmbParentEleman.SelectedIndex.ToString)))
        cmd.Parameters.AddWithValue("?", getElemanTipi(cmbParentEleman.SelectedIndex.ToString))
        ' The U value and both alpha values are stored as the text currently in their boxes.
        cmd.Parameters.AddWithValue("?", tbUDegeri.Text)
        cmd.Parameters.AddWithValue("?", tbAlphai.Text)
        cmd.Parameters.AddWithValue("?", tbAlphad.Text)
        Try
            cn.Open()
            cmd.ExecuteNonQuery()
            cn.Close()
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes one archive layer row per list row. Each row gets its own sequence id, the elemanID
    ''' set by arsivYapiElemanInsert, and YAPI_BILESENI_SIRA equal to its 1-based list position, so
    ''' the third row is stored with 3.
    ''' </summary>
    Private Sub arsivYapiBileseniInsert()
        Dim MyConnectionString As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" + _
            "Data Source=" + MyConnectionString + AppMgr.userDB + ";" + _
            "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Dim i As Integer
        For i = 0 To viewYapiEleman.Items.Count - 1
            Dim strSQL As New StringBuilder()
            strSQL.Append("INSERT INTO YAPI_BILESEN_ARSIV (")
            strSQL.Append("ARSIV_BILESEN_ID, ")
            strSQL.Append("ARSIV_ELEMAN_ID, ")
            strSQL.Append("YAPI_BILESENI_SIRA, ")
            strSQL.Append("BILESEN_LIST_ID, ")
            strSQL.Append("KALINLIK, ")
            strSQL.Append("LAMBDA, ")
            strSQL.Append("MU, ")
            strSQL.Append("YOGUNLUK, ")
            strSQL.Append("DOSYA_YOLU,")
            strSQL.Append("YOGUSMA,")
            strSQL.Append("BILESEN_ADI ) VALUES ( ")
            strSQL.Append(TALNORIXUtils.getSequence("YAPI_BILESEN_ARSIV") + ",")
            strSQL.Append(elemanID + ",")
            strSQL.Append(CStr(i + 1) + " ,")
            strSQL.Append("?,")
            strSQL.Append("?,")
            strSQL.Append("?,")
            strSQL.Append("?,")
            strSQL.Append("?,")
            strSQL.Append("?,")
            strSQL.Append("?,")
            strSQL.Append("?)")
            Dim sql As String = strSQL.ToString()

            Dim cmd As OleDbCommand
            cmd = New OleDb.OleDbCommand(sql, cn)
            ' The parameters map list columns to the SQL columns above: 6 list id, 2 thickness, 4
            ' lambda, 5 mu, 3 density, 8 file path, 9 condensation, 1 name. Column 7 is not
            ' written.
            cmd.Parameters.AddWithValue("?", Me.viewYapiEleman.Items(i).SubItems(6).Text)
            cmd.Parameters.AddWithValue("?", Me.viewYapiEleman.Items(i).SubItems(2).Text)
            cmd.Parameters.AddWithValue("?", Me.viewYapiEleman.Items(i).SubItems(4).Text)
            cmd.Parameters.AddWithValue("?", Me.viewYapiEleman.Items(i).SubItems(5).Text)
            cmd.Parameters.AddWithValue("?", Me.viewYapiEleman.Items(i).SubItems(3).Text)
            cmd.Parameters.AddWithValue("?", Me.viewYapiEleman.Items(i).SubItems(8).Text)
            cmd.Parameters.AddWithValue("?", Me.viewYapiEleman.Items(i).SubItems(9).Text)
            cmd.Parameters.AddWithValue("?", Me.viewYapiEleman.Items(i).SubItems(1).Text)
            ' Each row opens and closes the connection itself. A failure shows a message and the
            ' loop carries on, so the rows that succeeded stay stored.
            Try
                cn.Open()
                cmd.ExecuteNonQuery()
                cn.Close()
            Catch ex As Exception
                MessageBox.Show("İşleme Devam Edilemiyor " + ex.Message)
            Finally
                cn.Close()
            End Try
        Next
    End Sub

    Private Sub btnArsivdenSec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArsivdenSec.Click
        ' The type is handed to frmYapiArsivi through a shared field before the checks, so it is
        ' set even when no type has been chosen.
        frmYapiArsivi.yapielemaniAdi = Me.getElemanTipi(cmbParentEleman.SelectedIndex.ToString)
        If cmbParentEleman.SelectedIndex = 0 Then
            MsgBox("Yapı Elemanı Tipini Seçmediniz!")
        Else
            ' Child index 0 opens the picker without asking. Any other selection first needs the
            ' user to confirm that the form's data will be replaced; on Cancel no picker opens,
            ' but the Activated handler still runs.
            If cmbChildEleman.SelectedIndex = 0 Then
                AppMgr.frmYapiArsivi = New frmYapiArsivi()
                Me.AddOwnedForm(AppMgr.frmYapiArsivi)
                ' The form stays disabled while the picker is shown and is enabled again once
                ' ShowDialog returns.
                Me.Enabled = False
                AppMgr.frmYapiArsivi.ShowDialog(Me)
                Me.Enabled = True
            Else
                Dim result As DialogResult
                result = MessageBox.Show("Yapı Elemanları Ekranındaki Bilgileriniz Değişecektir!", "Proje Listesi Ekranı", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    AppMgr.frmYapiArsivi = New frmYapiArsivi()
                    Me.AddOwnedForm(AppMgr.frmYapiArsivi)
                    Me.Enabled = False
                    AppMgr.frmYapiArsivi.ShowDialog(Me)
                    Me.Enabled = True
                ElseIf result = DialogResult.Cancel Then

                End If
            End If
            ' As in btnArsiveEkle_Click: the choice is taken over here as well as on activation.
            frmYapiElemanlari_Activated(Me, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Builds the display name from the description, the type code and the element number; for
    ''' example, type DH with number 2 gives "Duvar( Dış Hava Temaslı ) - DH - 2". A type not in the
    ''' list gives an empty description, leaving the name starting with " - ".
    ''' </summary>
    Private Function findElemanAdi() As String
        ' The number is looked up with the shared elemanID of the element being edited.
        Dim elemanNo As String = TALNORIXUtils.getElemanNoAsil(getElemanTipi(cmbParentEleman.SelectedIndex.ToString), elemanID)

        Dim elemanTipi As String = getElemanTipi(cmbParentEleman.SelectedIndex.ToString)
        Dim elemanAdi As String = ""
        Select Case elemanTipi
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
            Case "IT"
                elemanAdi = "Taban( İç Taban )"
            Case "ID"
                elemanAdi = "Taban( İç Duvar )"
        End Select

        Return elemanAdi + " - " + elemanTipi + " - " + elemanNo

    End Function

    ''' <summary>
    ''' Saves the element for the condensation step. The list must not be empty, a type must be
    ''' chosen and errorValidating2 must pass, otherwise nothing is written.
    ''' </summary>
    Private Sub btnYogusma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYogusma.Click
        If viewYapiEleman.Items.Count <> 0 Then
            If cmbParentEleman.SelectedIndex <> 0 Then
                Me.ErrorProvider2.Dispose()
                Me.ErrorProvider1.Dispose()
                If errorValidating2() Then
                    ' newEleman chooses between the two paths, and for a new element
                    ' AppMgr.yogusma1 decides whether to insert or to update with the layers
                    ' replaced. After the first save newEleman is False, so later clicks always
                    ' update.
                    If newEleman = True Then
                        If AppMgr.yogusma1 = True Then
                            'Veri Tabanına Ekleme
                            yapiElemaniInsert()
                            yapiElemaniBilesenInsert()
                            ' The name is found after the save calls, so it uses elemanID as those
                            ' calls leave it.
                            AppMgr.yapiElemaniAdi = findElemanAdi() 'Yapı eleman adının bulunması
                        ElseIf AppMgr.yogusma1 = False Then
                            'Veri Tabanında Güncelleme
                            yapiElemaniUpdate()
                            yapiElemaniBilesenDelete()
                            yapiElemaniBilesenInsert()
                            AppMgr.yapiElemaniAdi = findElemanAdi() 'Yapı eleman adının bulunması
                        End If
                        newEleman = False
                    ElseIf newEleman = False Then
                        ' The layers are replaced as a whole: every stored layer is deleted, then
                        ' the current list is inserted again.
                        yapiElemaniUpdate()
                        yapiElemaniBilesenDelete()
                        yapiElemaniBilesenInsert()
                        AppMgr.yapiElemaniAdi = findElemanAdi() 'Yapı eleman adının bulunması
                    End If
                End If
            End If
        Else
            MsgBox("Hiç yapı bileşeni seçmeden yapı elemanı giremezsiniz!")
        End If

    End Sub

    ''' <summary>
    ''' Checks the layer entry boxes inside pnlMavi. Every empty box gets an error icon because no
    ''' check stops early, and the result is True only when none was empty; lambda may stay empty
    ''' while blnAsmolen is True.
    ''' </summary>
    Private Function errorValidating() As Boolean
        'Kontrol Edilmesi Gerekenler [Kalınlık,Lambda,Rho,mu]
        errorValidating = True
        ' Only direct children of pnlMavi are visited, so a box placed in a nested container is
        ' not checked.
        For Each cTextBox As Control In pnlMavi.Controls
            If cTextBox.Name Is tbKalinlik.Name Then
                If cTextBox.Text = "" Then
                    ErrorProvider1.SetError(tbKalinlik, "Boş Bırakılamaz")
                    ErrorProvider1.SetIconAlignment(tbKalinlik, ErrorIconAlignment.MiddleLeft)
                    errorValidating = False
                    ' Focus moves to each empty box in turn, so the last empty one in control
                    ' order keeps it. An empty mu box sets its error but does not take focus.
                    tbKalinlik.Focus()
                End If
            End If
            If cTextBox.Name Is tbLambda.Name Then
                If cTextBox.Text = "" And blnAsmolen = False Then
                    ErrorProvider1.SetError(tbLambda, "Boş Bırakılamaz")
                    ErrorProvider1.SetIconAlignment(tbLambda, ErrorIconAlignment.MiddleLeft)
                    tbLambda.Focus()
                    errorValidating = False
                End If
            End If
            If cTextBox.Name Is tbMu.Name Then
                If cTextBox.Text = "" Then
                    ErrorProvider1.SetError(tbMu, "Boş Bırakılamaz")
                    ErrorProvider1.SetIconAlignment(tbMu, ErrorIconAlignment.MiddleLeft)
                    errorValidating = False
                End If
            End If
            If cTextBox.Name Is tbYogunluk.Name Then
                If cTextBox.Text = "" Then
                    ErrorProvider1.SetError(tbYogunluk, "Boş Bırakılamaz")
                    ErrorProvider1.SetIconAlignment(tbYogunluk, ErrorIconAlignment.MiddleLeft)
                    errorValidating = False
                    tbYogunluk.Focus()
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Applies the same scheme to the element fields in Panel4 using ErrorProvider2: area, U value
    ''' (optional while blnAsmolen is True) and both alpha values. Each empty box takes focus, so
    ''' the last one found keeps it.
    ''' </summary>
    Private Function errorValidating2() As Boolean
        errorValidating2 = True
        For Each cTextBox As Control In Panel4.Controls
            If cTextBox.Name Is tbAlan.Name Then
                If cTextBox.Text = "" Then
                    ErrorProvider2.SetError(tbAlan, "Boş Bırakılamaz")
                    ErrorProvider2.SetIconAlignment(tbAlan, ErrorIconAlignment.MiddleLeft)
                    errorValidating2 = False
                    tbAlan.Focus()
                End If
            End If
            If cTextBox.Name Is tbUDegeri.Name Then
                If cTextBox.Text = "" And blnAsmolen = False Then
                    ErrorProvider2.SetError(tbUDegeri, "Boş Bırakılamaz")
                    ErrorProvider2.SetIconAlignment(tbUDegeri, ErrorIconAlignment.MiddleLeft)
                    errorValidating2 = False
                    tbUDegeri.Focus()
                End If
            End If
            If cTextBox.Name Is tbAlphai.Name Then
                If cTextBox.Text = "" Then
                    ErrorProvider2.SetError(tbAlphai, "Boş Bırakılamaz")
                    ErrorProvider2.SetIconAlignment(tbAlphai, ErrorIconAlignment.MiddleLeft)
                    errorValidating2 = False
                    tbAlphai.Focus()
                End If
            End If
            If cTextBox.Name Is tbAlphad.Name Then
                If cTextBox.Text = "" Then
                    ErrorProvider2.SetError(tbAlphad, "Boş Bırakılamaz")
                    ErrorProvider2.SetIconAlignment(tbAlphad, ErrorIconAlignment.MiddleLeft)
                    errorValidating2 = False
                    tbAlphad.Focus()
                End If
            End If
        Next
    End Function
#End Region

End Class
