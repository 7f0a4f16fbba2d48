' Lets the user pick a building element type and then either start a new element or load a stored
' one from the user database, showing its component layers in viewYapiEleman and writing them back
' to TMP_YAPI_BILESENLERI. Choosing a type in cmbParentEleman clears the layer inputs and sets
' that type's default alpha texts and side labels. Choosing an entry in cmbChildEleman goes
' through yenimi, which either draws a fresh elemanID (index 0) or calls loadYapiElemani.
' getElemanTipi and getIndexEleman convert between the combo index and the two-letter TIPI code,
' so their ten cases must follow the parent combo's item order. All queries share one
' OleDbConnection whose ConnectionString is reassigned before each use, switching between
' AppMgr.userDB and AppMgr.mainDB, and the list view's subitem positions are the contract between
' loading and inserting.
Imports System.Configuration
Imports System.Data.OleDb
Imports System.Text

Partial Public Class frmYapiElemanlari
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by every query in the form. Each method assigns ConnectionString first, and
    ''' OleDbConnection rejects a new ConnectionString while it is open, so each method closes the
    ''' connection before another one reassigns it.
    ''' </summary>
    Dim cn As OleDbConnection
    ''' <summary>
    ''' loadYapiElemani sets this True when any loaded component's getHavaTabakasiOzellik code is
    ''' AG, AT, AB or AK. Both combo handlers and loadYapiElemani clear it first, so it reflects
    ''' only the element just loaded.
    ''' </summary>
    Dim blnAsmolen As Boolean
    ''' <summary>
    ''' True when child index 0 was chosen, meaning elemanID holds a freshly drawn sequence value
    ''' rather than a stored element's ID.
    ''' </summary>
    Dim newEleman As Boolean
    Dim selectEleman As Boolean

    ''' <summary>
    ''' Shared, so every instance of the form sees the same value. yenimi or loadYapiElemani set it,
    ''' and yapiElemaniBilesenInsert writes it into each component row.
    ''' </summary>
    Public Shared elemanID As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents viewYapiEleman As System.Windows.Forms.ListView
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents tbKalinlik As System.Windows.Forms.TextBox
    Friend WithEvents tbLambda As System.Windows.Forms.TextBox
    Friend WithEvents tbYogunluk As System.Windows.Forms.TextBox
    Friend WithEvents cmbParentEleman As System.Windows.Forms.ComboBox
    Friend WithEvents tbAlan As System.Windows.Forms.TextBox
    Friend WithEvents cmbChildEleman As System.Windows.Forms.ComboBox
    Friend WithEvents tbAlphai As System.Windows.Forms.TextBox
    Friend WithEvents tbAlphad As System.Windows.Forms.TextBox
    Friend WithEvents ckbGiydirme As System.Windows.Forms.CheckBox
    Friend WithEvents tbMu As System.Windows.Forms.TextBox
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Public WithEvents tbUDegeri As System.Windows.Forms.TextBox
    Friend WithEvents btnYogusmaOz As System.Windows.Forms.Button

    ''' <summary>
    ''' Writes one TMP_YAPI_BILESENLERI row per list view item, in display order, under elemanID and
    ''' PROJE_ID 1. elemanID must already be set by yenimi or loadYapiElemani.
    ''' </summary>
    Private Sub yapiElemaniBilesenInsert()
        Dim conPath As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & conPath & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"
        Dim i As Integer
        ' YAPI_BILESENI_SIRA is i + 1, so the first item is stored as 1. loadYapiElemani's ORDER
        ' BY YAPI_BILESENI_SIRA restores this same order.
        For i = 0 To viewYapiEleman.Items.Count - 1
            Dim sSQL As New StringBuilder
            sSQL.Append("INSERT INTO TMP_YAPI_BILESENLERI (")
            sSQL.Append("YAPI_BILESENI_ID, ")
            sSQL.Append("PROJE_ID, ")
            sSQL.Append("YAPI_ELEMANI_ID, ")
            sSQL.Append("YAPI_BILESENI_SIRA, ")
            sSQL.Append("BILESEN_LIST_ID, ")
            sSQL.Append("KALINLIK, ")
            sSQL.Append("LAMBDA, ")
            sSQL.Append("MU, ")
            sSQL.Append("YOGUNLUK, ")
            sSQL.Append("DOSYA_YOLU,")
            sSQL.Append("YOGUSMA,")
            sSQL.Append("BILESEN_ADI ) VALUES ( ")
            ' A new key is drawn for every row before its values are appended.
            sSQL.Append(TALNORIXUtils.getSequence("TMP_YAPI_BILESENLERI") & ",")
            sSQL.Append("1,")
            sSQL.Append(elemanID & ",")
            sSQL.Append(CStr(i + 1) & " ,")
            ' Subitem positions follow the layout loadYapiElemani builds: 1 name, 2 KALINLIK, 3
            ' YOGUNLUK, 4 LAMBDA, 5 MU, 6 list ID, 8 DOSYA_YOLU, 9 YOGUSMA. Subitem 7 is not
            ' written. Every value is quoted, with single quotes doubled.
            sSQL.Append("'" & Replace(viewYapiEleman.Items.Item(i).SubItems(6).Text, "'", "''") & "',")
            sSQL.Append("'" & Replace(viewYapiEleman.Items.Item(i).SubItems(2).Text, "'", "''") & "',")
            sSQL.Append("'" & Replace(viewYapiEleman.Items.Item(i).SubItems(4).Text, "'", "''") & "',")
            sSQL.Append("'" & Replace(viewYapiEleman.Items.Item(i).SubItems(5).Text, "'", "''") & "',")
            sSQL.Append("'" & Replace(viewYapiEleman.Items.Item(i).SubItems(3).Text, "'", "''") & "',")
            sSQL.Append("'" & Replace(viewYapiEleman.Items.Item(i).SubItems(8).Text, "'", "''") & "',")
            sSQL.Append("'" & Replace(viewYapiEleman.Items.Item(i).SubItems(9).Text, "'", "''") & "',")
            sSQL.Append("'" & Replace(viewYapiEleman.Items.Item(i).SubItems(1).Text, "'", "''") & "')")

            Dim SQLstring As String = sSQL.ToString
            Dim command As OleDbCommand = New OleDbCommand(SQLstring, cn)

            ' The connection is opened and closed for each row. A failure shows a message for that
            ' row, and the loop still goes on to the remaining items.
            Try
                cn.Open()
                command.ExecuteNonQuery()
                cn.Close()

            Catch ex As System.Exception
                MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
            Finally
                cn.Close()
            End Try
        Next i
    End Sub
    ''' <summary>
    ''' Maps a parent combo index to its display name. Index 0 is the "Seçiniz" prompt, and anything
    ''' outside 0 to 10 gives an empty string. Callers pass an Integer, which becomes a String here
    ''' and is compared back against the integer cases.
    ''' </summary>
    Private Function getElemanAdi(ByVal index As String) As String
        Dim elemanAdi As String = ""
        Select Case index
            Case 0
                elemanAdi = "Seçiniz"
            Case 1
                elemanAdi = "Duvar( Dış Hava Temaslı )"
            Case 2
                elemanAdi = "Duvar( Isıtılmayan İç Ortamla Bitişik )"
            Case 3
                elemanAdi = "Duvar( Toprak Temaslı )"
            Case 4
                elemanAdi = "Duvar( İç Duvar )"
            Case 5
                elemanAdi = "Tavan( Üzeri Çatılı )"
            Case 6
                elemanAdi = "Tavan( Üzeri Açık )"
            Case 7
                elemanAdi = "Taban( Toprak Temaslı )"
            Case 8
                elemanAdi = "Taban( Isıtılmayan İç Ortamla Bitişik )"
            Case 9
                elemanAdi = "Taban( Açık Geçit Üzeri )"
            Case 10
                elemanAdi = "Taban( İç Taban )"
        End Select
        Return elemanAdi
    End Function
    ''' <summary>
    ''' Uses the same index order as getElemanAdi but returns the two-letter TIPI code stored in
    ''' TMP_YAPI_ELEMANLARI; for example, index 5 gives "CC".
    ''' </summary>
    Private Function getElemanTipi(ByVal index As String) As String

        Dim elemanTipi As String = ""
        Select Case index
            Case 0
                elemanTipi = "Seçiniz"
            Case 1
                elemanTipi = "DH"
            Case 2
                elemanTipi = "DO"
            Case 3
                elemanTipi = "DT"
            Case 4
                elemanTipi = "ID"
            Case 5
                elemanTipi = "CC"
            Case 6
                elemanTipi = "CA"
            Case 7
                elemanTipi = "TT"
            Case 8
                elemanTipi = "TO"
            Case 9
                elemanTipi = "TG"
            Case 10
                elemanTipi = "IT"
        End Select
        Return elemanTipi
    End Function
    ''' <summary>
    ''' Inverse of getElemanTipi: "TO" gives 8, and an unknown code gives 0, the prompt index.
    ''' </summary>
    Private Function getIndexEleman(ByVal index As String) As Integer
        Dim i As Integer = 0
        Select Case index
            Case "DH"
                i = 1
            Case "DO"
                i = 2
            Case "DT"
                i = 3
            Case "ID"
                i = 4
            Case "CC"
                i = 5
            Case "CA"
                i = 6
            Case "TT"
                i = 7
            Case "TO"
                i = 8
            Case "TG"
                i = 9
            Case "IT"
                i = 10
        End Select
        Return i
    End Function
    ''' <summary>
    ''' Returns all PROJE_ID 1 elements of one TIPI ordered by ELEMAN_NO, or Nothing when there are
    ''' none, so callers must test for Nothing before reading Tables(0).
    ''' </summary>
    Private Function getElemanCombo(ByVal elemanTipi As String) As DataSet
        Dim conPath As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
        Dim ds As New DataSet
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & conPath & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"

        Dim SQLstring As String = ""
        Dim da As OleDbDataAdapter
        Try
            cn.Open()
            SQLstring = "select * from TMP_YAPI_ELEMANLARI where TIPI ='" + Replace(elemanTipi, "'", "''") + "' AND PROJE_ID = 1 ORDER BY ELEMAN_NO"
            da = New OleDbDataAdapter(SQLstring, cn)
            da.Fill(ds)
            cn.Close()
            If ds.Tables(0).Rows.Count = 0 Then
                Return Nothing
            Else
                Return ds
            End If
        Catch ex As System.Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        Finally
            cn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Resets the form for a new element type. It refreshes the child list, clears the layer
    ''' inputs, then applies per-type defaults.
    ''' </summary>
    Private Sub cmbParentEleman_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbParentEleman.SelectedIndexChanged

        childCombo()

        If blnAsmolen Then blnAsmolen = False
        ' Order matters here: OK is enabled for every type, then Case 0 below disables it again,
        ' so the prompt entry leaves OK off.
        btnOK.Enabled = True

        tbKalinlik.Text = ""
        tbLambda.Text = ""
        tbMu.Text = ""
        tbYogunluk.Text = ""

        ' tbAlphai and tbAlphad get fixed texts written with a comma decimal separator. For walls
        ' (1 to 4) the side labels go to lbl1 and lbl2; for ceilings and floors (5 to 10) they go
        ' to lbl1 and lbl3, and ceilings put "Dış Ortam" first. ckbGiydirme is shown for 1, 6, 9
        ' and 10, and btnYogusmaOz for 1, 3, 5, 6, 7 and 9.
        Select Case cmbParentEleman.SelectedIndex
            ' The prompt entry leaves tbAlphai, tbAlphad and ckbGiydirme untouched, so they keep
            ' the previous type's state.
            Case 0
                lbl1.Text = ""
                lbl2.Text = ""
                lbl3.Text = ""
                btnYogusmaOz.Visible = False
                btnOK.Enabled = False
            Case 1
                tbAlphai.Text = "0,13"
                tbAlphad.Text = "0,04"

                ckbGiydirme.Visible = True
                ckbGiydirme.Checked = False
                lbl1.Text = "İç Ortam"
                lbl2.Text = "Dış Ortam"
                lbl3.Text = ""
                btnYogusmaOz.Visible = True
            Case 2
                tbAlphai.Text = "0,13"
                tbAlphad.Text = "0,13"
                ckbGiydirme.Visible = False
                ckbGiydirme.Checked = False
                lbl1.Text = "İç Ortam"
                lbl2.Text = "Dış Ortam"
                lbl3.Text = ""
                btnYogusmaOz.Visible = False
            Case 3
                tbAlphai.Text = "0,13"
                tbAlphad.Text = "0"
                ckbGiydirme.Visible = False
                ckbGiydirme.Checked = False
                lbl1.Text = "İç Ortam"
                lbl2.Text = "Dış Ortam"
                lbl3.Text = ""
                btnYogusmaOz.Visible = True
            Case 4
                tbAlphai.Text = "0,13"
                tbAlphad.Text = "0,13"
                ckbGiydirme.Visible = False
                ckbGiydirme.Checked = False
                lbl1.Text = "İç Ortam"
                lbl2.Text = "Dış Ortam"
                lbl3.Text = ""
                btnYogusmaOz.Visible = False
            Case 5
                tbAlphai.Text = "0,13"
                tbAlphad.Text = "0,08"
                ckbGiydirme.Visible = False
                ckbGiydirme.Checked = False
                lbl1.Text = "Dış Ortam"
                lbl2.Text = ""
                lbl3.Text = "İç Ortam"
                btnYogusmaOz.Visible = True
            Case 6
                tbAlphai.Text = "0,13"
                tbAlphad.Text = "0,04"
                ckbGiydirme.Visible = True
                ckbGiydirme.Checked = False
                lbl1.Text = "Dış Ortam"
                lbl2.Text = ""
                lbl3.Text = "İç Ortam"
                btnYogusmaOz.Visible = True
            Case 7
                tbAlphai.Text = "0,17"
                tbAlphad.Text = "0"
                ckbGiydirme.Visible = False
                ckbGiydirme.Checked = False
                lbl1.Text = "İç Ortam"
                lbl2.Text = ""
                lbl3.Text = "Dış Ortam"
                btnYogusmaOz.Visible = True
            Case 8
                tbAlphai.Text = "0,17"
                tbAlphad.Text = "0,17"
                ckbGiydirme.Visible = False
                ckbGiydirme.Checked = False
                lbl1.Text = "İç Ortam"
                lbl2.Text = ""
                lbl3.Text = "Dış Ortam"
                btnYogusmaOz.Visible = False
            Case 9
                tbAlphai.Text = "0,17"
                tbAlphad.Text = "0,04"
                ckbGiydirme.Visible = True
                ckbGiydirme.Checked = False
                lbl1.Text = "İç Ortam"
                lbl2.Text = ""
                lbl3.Text = "Dış Ortam"
                btnYogusmaOz.Visible = True
            Case 10
                tbAlphai.Text = "0,17"
                tbAlphad.Text = "0,17"
                ckbGiydirme.Visible = True
                ckbGiydirme.Checked = False
                lbl1.Text = "İç Ortam"
                lbl2.Text = ""
                lbl3.Text = "Dış Ortam"
                btnYogusmaOz.Visible = False
        End Select


    End Sub
    ''' <summary>
    ''' Sets AppMgr.yogusma1 True on every child change, before yenimi resets or loads the element.
    ''' </summary>
    Private Sub cmbChildEleman_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbChildEleman.SelectedIndexChanged

        If blnAsmolen Then blnAsmolen = False
        AppMgr.yogusma1 = True
        yenimi()


    End Sub
    ''' <summary>
    ''' Chooses between starting a new element and loading a stored one, based on
    ''' cmbChildEleman.SelectedIndex.
    ''' </summary>
    Private Sub yenimi()
        Dim elemanStr As String
        Dim int As Integer

        int = cmbChildEleman.SelectedIndex
        kayitUpdate = False

        ' A SelectedIndex of -1, when nothing is selected, matches neither case, so only
        ' kayitUpdate is reset.
        Select Case (int)
            ' Index 0 starts a new element: elemanID gets a new TMP_YAPI_ELEMANLARI sequence value
            ' and the view is emptied. tbAlphai and tbAlphad keep the defaults set by the parent
            ' handler.
            Case 0

                selectEleman = True
                newEleman = True
                elemanID = TALNORIXUtils.getSequence("TMP_YAPI_ELEMANLARI")

                viewYapiEleman.Items.Clear()
                tbAlan.Text = ""
                tbUDegeri.Text = ""
                ckbGiydirme.Checked = False
                ckbGiydirme.Visible = False
                drawImage()

            ' For a stored element, its ELEMAN_NO is parsed from the item text, the form is filled
            ' by loadYapiElemani, and only then is calcU_Degeri called.
            Case Is > 0
                selectEleman = True
                newEleman = False
                elemanStr = CStr(cmbChildEleman.SelectedItem)

                elemanStr = elemanStr.Trim
                ' ELEMAN_NO is what follows the hyphen of "TIPI-ELEMAN_NO": "DH-12" gives "12".
                elemanStr = elemanStr.Substring(elemanStr.LastIndexOf("-") + 1)

                loadYapiElemani(getElemanTipi(cmbParentEleman.SelectedIndex), elemanStr)
                calcU_Degeri()
        End Select



    End Sub
    ''' <summary>
    ''' Empties the element inputs and redraws. Unlike yenimi's new-element branch, it also clears
    ''' tbAlphai and tbAlphad.
    ''' </summary>
    Private Sub clearYapieleman()


        viewYapiEleman.Items.Clear()
        tbAlan.Text = ""
        tbAlphad.Text = ""
        tbAlphai.Text = ""
        tbUDegeri.Text = ""
        ckbGiydirme.Checked = False
        ckbGiydirme.Visible = False
        drawImage()

    End Sub

    ''' <summary>
    ''' Guards against the prompt entry: when no type is chosen, it shows a message, moves focus to
    ''' cmbParentEleman and returns False.
    ''' </summary>
    Private Function checkElemanSelect() As Boolean
        If cmbParentEleman.SelectedIndex = 0 Then

            MsgBox("Yapı Elemanı Tipini Seçmediniz!")
            cmbParentEleman.Focus()
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Loads one element's header fields and its ordered component layers into the form, sets
    ''' elemanID and blnAsmolen, then redraws.
    ''' </summary>
    Private Sub loadYapiElemani(ByVal elemanTipi As String, ByVal elemanNo As String)
        If blnAsmolen Then blnAsmolen = False
        Dim conPath As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & conPath & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"
        Dim dsYapiElemanları As New dsYapiElemanlari

        Dim dsYapiBilesenleri As New dsYapiBilesenleri

        Dim sSQL As New StringBuilder

        sSQL.Append("SELECT * FROM TMP_YAPI_ELEMANLARI  where PROJE_ID = 1 AND ")
        ' The TIPI filter is built from the parent combo's current index through getElemanTipi.
        sSQL.Append("TIPI = '" & getElemanTipi(cmbParentEleman.SelectedIndex) & "' AND ")
        sSQL.Append("ELEMAN_NO = '" & Replace(elemanNo, "'", "''") & "'")

        Try
            cn.Open()

            Dim SQLstring As String = sSQL.ToString
            Dim da As OleDbDataAdapter
            da = New OleDbDataAdapter(SQLstring, cn)
            da.Fill(dsYapiElemanları, dsYapiElemanları.Tables(0).TableName)
            Dim i As Integer
            Dim cntRow As Integer = dsYapiElemanları.Tables(0).Rows.Count - 1


            Dim rowElm As dsYapiElemanlari.TMP_YAPI_ELEMANLARIRow
            ' If several rows match, each one overwrites the text boxes, so the last row's values
            ' remain. A CEPHE_KAPLAMASI of 1 ticks ckbGiydirme, and any other value clears it.
            For i = 0 To cntRow
                rowElm = dsYapiElemanları.Tables(0).Rows(i)
                tbAlan.Text = rowElm.ALAN
                tbUDegeri.Text = rowElm.U_DEGERI
                tbAlphad.Text = rowElm.ALPHA_D
                tbAlphai.Text = rowElm.ALPHA_I
                If rowElm.CEPHE_KAPLAMASI = 1 Then
                    ckbGiydirme.Checked = True
                Else
                    ckbGiydirme.Checked = False
                End If
            Next


            da = New OleDbDataAdapter(SQLstring, cn)
            da.Fill(dsYapiElemanları, dsYapiElemanları.Tables(0).TableName)
            ' elemanID is taken from row 0. If no element matched, this line raises, the Catch
            ' shows the message, and the list view keeps its previous items because it is cleared
            ' only further down.
            Dim row As dsYapiElemanlari.TMP_YAPI_ELEMANLARIRow = dsYapiElemanları.Tables(0).Rows(0)
            elemanID = row.YAPI_ELEMANI_ID

            ' The builder is emptied and reused for the component query.
            sSQL.Remove(0, sSQL.Length)

            sSQL.Append("SELECT * FROM TMP_YAPI_BILESENLERI WHERE ")
            ' elemanID is concatenated without quotes, so it is used as a numeric key here.
            sSQL.Append(" YAPI_ELEMANI_ID = " & elemanID & " ORDER BY YAPI_BILESENI_SIRA")

            SQLstring = sSQL.ToString
            Dim daComp As OleDbDataAdapter
            daComp = New OleDbDataAdapter(SQLstring, cn)
            daComp.Fill(dsYapiBilesenleri, dsYapiBilesenleri.Tables(0).TableName)
            viewYapiEleman.Items.Clear()
            ' Closing before the loop is required: getListSiraKod reassigns cn.ConnectionString to
            ' the main database, which OleDbConnection does not allow on an open connection.
            cn.Close()
            Dim int2 As Integer
            Dim cntRowBileseni As Integer = dsYapiBilesenleri.Tables(0).Rows.Count - 1
            Dim row2 As dsYapiBilesenleri.TMP_YAPI_BILESENLERIRow
            For int2 = 0 To cntRowBileseni
                row2 = dsYapiBilesenleri.Tables(0).Rows(int2)
                ' A component whose list ID has no SIRA_NO_KOD in the main database gets "0" and
                ' is shown as "KTB" in the first column. Apart from that, both branches build
                ' identical subitems, with BILESEN_LIST_ID listed twice at positions 6 and 7.
                Dim item As String = getListSiraKod(row2.BILESEN_LIST_ID)
                If item = "0" Then
                    Dim lst As New ListViewItem("KTB")
                    lst.SubItems.Add(row2.BILESEN_ADI)
                    lst.SubItems.Add(row2.KALINLIK)
                    lst.SubItems.Add(row2.YOGUNLUK)
                    lst.SubItems.Add(row2.LAMBDA)
                    lst.SubItems.Add(row2.MU)
                    lst.SubItems.Add(CStr(row2.BILESEN_LIST_ID))
                    lst.SubItems.Add(CStr(row2.BILESEN_LIST_ID))
                    lst.SubItems.Add(row2.DOSYA_YOLU)
                    lst.SubItems.Add(row2.YOGUSMA)
                    viewYapiEleman.Items.Add(lst)
                Else
                    Dim lst As New ListViewItem(item)
                    lst.SubItems.Add(row2.BILESEN_ADI)
                    lst.SubItems.Add(row2.KALINLIK)
                    lst.SubItems.Add(row2.YOGUNLUK)
                    lst.SubItems.Add(row2.LAMBDA)
                    lst.SubItems.Add(row2.MU)
                    lst.SubItems.Add(CStr(row2.BILESEN_LIST_ID))
                    lst.SubItems.Add(CStr(row2.BILESEN_LIST_ID))
                    lst.SubItems.Add(row2.DOSYA_YOLU)
                    lst.SubItems.Add(row2.YOGUSMA)
                    viewYapiEleman.Items.Add(lst)
                End If

                ' Any component with one of these four codes sets blnAsmolen, and nothing in the
                ' loop sets it back to False.
                Dim ozellik As String = TALNORIXUtils.getHavaTabakasiOzellik(row2.BILESEN_LIST_ID)
                If ozellik = "AG" Or ozellik = "AT" Or ozellik = "AB" Or ozellik = "AK" Then
                    blnAsmolen = True
                End If

            Next

            ' Redraws once the list view holds the new layers.
            drawImage()


        Catch ex As System.Exception

            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)

        Finally
            cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Looks up SIRA_NO_KOD in YAPI_BILESENLERI_LIST of AppMgr.mainDB, not the user database. The
    ''' connection is left pointing at mainDB, so the next query must reset it, as every method here
    ''' does before opening.
    ''' </summary>
    Private Function getListSiraKod(ByVal listId As String) As String
        Dim conPath As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & conPath & AppMgr.mainDB & ";Jet OLEDB:Database Password=DB_PASSWORD;"
        Dim ds As New DataSet
        Dim sira_no_kodu As String
        Dim SQLstring As String = "select SIRA_NO_KOD from YAPI_BILESENLERI_LIST WHERE YAPI_BILESENI_LIST_ID = " & listId
        Dim command As OleDbCommand = New OleDbCommand(SQLstring, cn)
        Try

            ' The adapter opens and closes the connection itself when it finds it closed, so no
            ' explicit Open is needed.
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(command)
            da.Fill(ds)
            cn.Close()
            ' No match yields "0", which loadYapiElemani turns into "KTB"; a match returns the
            ' first column of the first row.
            If ds.Tables(0).Rows.Count = 0 Then
                sira_no_kodu = "0"
            Else
                sira_no_kodu = ds.Tables(0).Rows(0).Item(0)
            End If
            Return sira_no_kodu

        Catch ex As System.Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Opens frmKullaniciYapiBileseni as an owned, modeless form, which stays above this form and
    ''' is closed along with it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim form2 As New frmKullaniciYapiBileseni
        Me.AddOwnedForm(form2)
        form2.Show()
    End Sub


End Class
