''' <summary>
''' Lists a project's building elements, windows and doors in one ListView, each row showing its
''' area, U value and a computed heat loss. It lets the user rename or delete the selected row, or
''' open it in its editor. loadview fills the view from three Access tables through the shared
''' connection cn, appending elements, then windows, then doors. Both handlers that change data
''' clear the view and call loadview again. Each row carries its kind ("E", "P" or "K") in column 7
''' and its table name in column 8, and the delete and navigation handlers branch on these.
''' Navigation passes the selection to other forms through AppMgr fields and flags, which
''' btnOK_Click resets.
''' </summary>
Public Class frmYapiElemanlariList

    ''' <summary>
    ''' Shared by loadview and btnDelete_Click; each sets the connection string just before use, and
    ''' the connection is opened and closed around every query rather than held open.
    ''' </summary>
    Private cn As New System.Data.OleDb.OleDbConnection

    Private Sub frmYapiElemanlariList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.pnlFooter.BackColor = AppMgr.colorFooter
        loadview()
    End Sub

    ''' <summary>
    ''' Appends rows and then addresses them as Items(index) counting from zero, so the view must be
    ''' empty on entry; every caller clears it first.
    ''' </summary>
    Private Sub loadview()

        Dim PathCon As String = _
                  System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
        ' The database path is the trimmed ConnectionPath setting followed directly by
        ' AppMgr.userDB with no separator added, so the setting must already end with one.
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & PathCon & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        'projeyapi doldurmak için
        Try

            Dim DS_DB_TMP_YAPI_ELEMANLARI As New dsYapiElemanlari
            Dim strSQLSatir As String

            ' Only project 1 is read. The join keeps only elements whose TIPI has a matching
            ' YAPI_ELEMAN_KOD in RAPOR_SIRA, and orders them by its SIRA_NO and then by element
            ' number.
            strSQLSatir = "SELECT y.* FROM TMP_YAPI_ELEMANLARI y, RAPOR_SIRA s  where PROJE_ID = 1 AND y.TIPI = s.YAPI_ELEMAN_KOD " _
                        & "ORDER BY s.SIRA_NO, y.ELEMAN_NO"

            cn.Open()
            Dim DA_DB_TMP_YAPI_ELEMANLARI As New OleDb.OleDbDataAdapter(strSQLSatir, cn)
            ' Filling the typed dataset's first table by its own name lets each row be cast to the
            ' typed row class below.
            DA_DB_TMP_YAPI_ELEMANLARI.Fill(DS_DB_TMP_YAPI_ELEMANLARI, DS_DB_TMP_YAPI_ELEMANLARI.Tables(0).TableName)

            Dim sayac1 As Integer
            For sayac1 = 0 To DS_DB_TMP_YAPI_ELEMANLARI.Tables(0).Rows.Count - 1
                Dim rw As dsYapiElemanlari.TMP_YAPI_ELEMANLARIRow =
                          CType(DS_DB_TMP_YAPI_ELEMANLARI.Tables(0).Rows(sayac1), dsYapiElemanlari.TMP_YAPI_ELEMANLARIRow)

                ' Column 0 holds the record ID, which the delete and navigation handlers read back
                ' as the key. Column 1 is a running 1-based number across all three kinds, and
                ' column 2 joins TIPI and ELEMAN_NO with a dash.
                viewProjeYapi.Items.Add(rw.YAPI_ELEMANI_ID)
                viewProjeYapi.Items(sayac1).SubItems.Add(sayac1 + 1)
                viewProjeYapi.Items(sayac1).SubItems.Add(rw.TIPI & "-" & rw.ELEMAN_NO)
                viewProjeYapi.Items(sayac1).SubItems.Add(rw.TIPI_ADI)
                viewProjeYapi.Items(sayac1).SubItems.Add(rw.ALAN)
                viewProjeYapi.Items(sayac1).SubItems.Add(rw.U_DEGERI) ' yapi elemanları u değerleri ( puantaj kadar)

                ' Types DO, TT, TO and DT are weighted by 0.5 and CC by 0.8; any other type keeps
                ' 1, so its loss is plain U times area.
                Dim Faktor As Double = 1
                Select Case rw.TIPI
                    Case "DO"
                        Faktor = 0.5
                    Case "CC"
                        Faktor = 0.8
                    Case "TT"
                        Faktor = 0.5
                    Case "TO"
                        Faktor = 0.5
                    Case "DT"
                        Faktor = 0.5
                End Select

                ' Heat loss is U times area times Faktor, rounded to two decimals. Both stored
                ' strings pass through virgulToNokta before CDbl, and the result passes through
                ' noktaToVirgul for display. For example, a CC row with U 0.4 and area 10 gives
                ' 0.4 * 10 * 0.8 = 3.2. A value CDbl cannot read throws and ends the whole load in
                ' the Catch below.
                viewProjeYapi.Items(sayac1).SubItems.Add(noktaToVirgul(Math.Round(CDbl(virgulToNokta(rw.U_DEGERI)) _
                                                                                            * CDbl(virgulToNokta(rw.ALAN)) _
                                                                                            * Faktor, 2))) ' Isı kaybi
                ' Column 7 holds the kind letter and column 8 the table name; element rows repeat
                ' the table name in columns 9 and 10, where windows and doors stop at column 8.
                viewProjeYapi.Items(sayac1).SubItems.Add("E")
                viewProjeYapi.Items(sayac1).SubItems.Add("TMP_YAPI_ELEMANLARI")
                viewProjeYapi.Items(sayac1).SubItems.Add("TMP_YAPI_ELEMANLARI")
                viewProjeYapi.Items(sayac1).SubItems.Add("TMP_YAPI_ELEMANLARI")

            Next

            cn.Close()


            Dim DS_DB_TMP_PENCERE As New dsPencere

            Dim sayac As Integer

            strSQLSatir = "SELECT * FROM TMP_PENCERE  where PROJE_ID = 1"
            cn.Open()
            Dim DA_DB_TMP_PENCERE As New OleDb.OleDbDataAdapter(strSQLSatir, cn)
            DA_DB_TMP_PENCERE.Fill(DS_DB_TMP_PENCERE, DS_DB_TMP_PENCERE.Tables(0).TableName)
            ' A For variable ends one past its last value, so sayac1 now equals the element count,
            ' and windows continue the list from that index, reading table row sayac - sayac1.
            ' With 5 elements and 3 windows, sayac runs from 5 to 7, reads rows 0 to 2 and numbers
            ' them 6 to 8. With no elements, sayac1 is 0 and windows start at the top.
            For sayac = sayac1 To DS_DB_TMP_PENCERE.Tables(0).Rows.Count - 1 + sayac1
                Dim rw As dsPencere.PENCERERow = _
                          CType(DS_DB_TMP_PENCERE.Tables(0).Rows(sayac - sayac1), dsPencere.PENCERERow)
                viewProjeYapi.Items.Add(rw.PENCERE_ID)
                viewProjeYapi.Items(sayac).SubItems.Add(sayac + 1)
                ' Windows show TIPI in both columns 2 and 3; the navigation handlers pass column 2
                ' on as the window name.
                viewProjeYapi.Items(sayac).SubItems.Add(rw.TIPI)
                viewProjeYapi.Items(sayac).SubItems.Add(rw.TIPI)
                viewProjeYapi.Items(sayac).SubItems.Add(rw.TOPLAM_ALAN)
                viewProjeYapi.Items(sayac).SubItems.Add(rw.U_DEGERI) ' pencere u degeri

                ' Windows and doors get no weighting factor: their loss is U times TOPLAM_ALAN,
                ' rounded to two decimals.
                viewProjeYapi.Items(sayac).SubItems.Add(noktaToVirgul(Math.Round(CDbl(virgulToNokta(rw.U_DEGERI)) _
                                                                                            * CDbl(virgulToNokta(rw.TOPLAM_ALAN)), 2))) ' Isı kaybi
                viewProjeYapi.Items(sayac).SubItems.Add("P")
                viewProjeYapi.Items(sayac).SubItems.Add("TMP_PENCERE")


            Next

            cn.Close()


            Dim DS_DB_TMP_KAPI As New dsKapi

            Dim sayac2 As Integer
            strSQLSatir = "SELECT * FROM TMP_KAPI  where PROJE_ID = 1 "
            cn.Open()
            Dim DA_DB_TMP_KAPI As New OleDb.OleDbDataAdapter(strSQLSatir, cn)
            DA_DB_TMP_KAPI.Fill(DS_DB_TMP_KAPI, DS_DB_TMP_KAPI.Tables(0).TableName)

            ' Doors continue from sayac, which after the window loop equals the element count plus
            ' the window count, using the same offset to find each table row.
            For sayac2 = sayac To DS_DB_TMP_KAPI.Tables(0).Rows.Count - 1 + sayac
                Dim rw As dsKapi.KAPIRow = _
                          CType(DS_DB_TMP_KAPI.Tables(0).Rows(sayac2 - sayac), dsKapi.KAPIRow)
                viewProjeYapi.Items.Add(rw.KAPI_ID)
                viewProjeYapi.Items(sayac2).SubItems.Add(sayac2 + 1)
                viewProjeYapi.Items(sayac2).SubItems.Add(rw.TIPI)
                viewProjeYapi.Items(sayac2).SubItems.Add(rw.TIPI)
                viewProjeYapi.Items(sayac2).SubItems.Add(rw.TOPLAM_ALAN)
                viewProjeYapi.Items(sayac2).SubItems.Add(rw.U_DEGERI) ' kapi u degeri

                viewProjeYapi.Items(sayac2).SubItems.Add(noktaToVirgul(Math.Round(CDbl(virgulToNokta(rw.U_DEGERI)) _
                                                                                            * CDbl(virgulToNokta(rw.TOPLAM_ALAN)), 2))) ' Isı kaybi

                viewProjeYapi.Items(sayac2).SubItems.Add("K")
                viewProjeYapi.Items(sayac2).SubItems.Add("TMP_KAPI")

            Next

            cn.Close()
        Catch ex As Exception
            ' Any failure stops the load at that point; rows already added stay in the view.
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        Finally
            ' Closing an OleDbConnection that is already closed is allowed, so this repeat close
            ' does nothing after the normal path.
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Renames the selected element, window or door; column 8 names its table.
    ''' </summary>
    Private Sub btnAdDegistir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdDegistir.Click
        If viewProjeYapi.SelectedItems.Count = 0 Then
            MessageBox.Show("Lütfen Bir Yapı Elemanı Seçin !..")
            Return
        End If
        Dim frm As New frmYapiElemaniDuzelt(viewProjeYapi.SelectedItems(0).Text, viewProjeYapi.SelectedItems(0).SubItems(8).Text)
        frm.ShowDialog(Me)
        ' Clearing is required because loadview addresses rows by index from zero; reloading
        ' without it would duplicate rows and write subitems into the old ones.
        viewProjeYapi.Items.Clear()
        loadview()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim result As DialogResult

        If viewProjeYapi.SelectedItems.Count = 0 Then
            ' With nothing selected, only numbered message 19 from frmMain.mesajVer is shown.
            frmMain.mesajVer("19", False, False, "")
        Else

            result = MessageBox.Show("Bu yapı elemanını silmek istediğinizden eminmisiniz?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim PathCon As String = _
                      System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & PathCon & AppMgr.userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Dim query As String = ""

            Try
                Dim myCommand As OleDb.OleDbCommand
                ' The delete target is picked by the kind letter in column 7. A value other than
                ' E, P or K deletes nothing but still reloads the view and shows the success
                ' message.
                Dim Tipi As String = viewProjeYapi.SelectedItems(0).SubItems(7).Text
                If Tipi = "TMP_YAPI_ELEMANLARI" Then Tipi = viewProjeYapi.SelectedItems(0).SubItems(10).Text

                ' The key comes from column 0. CInt throws on non-numeric text, and the Catch then
                ' reports it before any delete has run.
                Dim no As String = viewProjeYapi.SelectedItems(0).Text
                If Tipi = "E" Then
                    cn.Open()
                    ' Rows in TMP_YAPI_BILESENLERI that reference the element are removed before
                    ' the element row, so none are left pointing at a deleted ID.
                    query = "DELETE FROM TMP_YAPI_BILESENLERI where YAPI_ELEMANI_ID = ?"
                    myCommand = New OleDb.OleDbCommand(query, cn)
                    myCommand.Parameters.AddWithValue("?", CInt(no))
                    myCommand.ExecuteNonQuery()
                    query = "DELETE FROM TMP_YAPI_ELEMANLARI where YAPI_ELEMANI_ID = ?"
                    myCommand = New OleDb.OleDbCommand(query, cn)
                    myCommand.Parameters.AddWithValue("?", CInt(no))
                    myCommand.ExecuteNonQuery()
                ElseIf Tipi = "P" Then
                    cn.Open()
                    ' Windows follow the same order: first their TMP_PENCERE_YON rows, then the
                    ' window itself.
                    query = "DELETE FROM TMP_PENCERE_YON where PENCERE_ID = ?"
                    myCommand = New OleDb.OleDbCommand(query, cn)
                    myCommand.Parameters.AddWithValue("?", CInt(no))
                    myCommand.ExecuteNonQuery()
                    query = "DELETE FROM TMP_PENCERE where PENCERE_ID = ?"
                    myCommand = New OleDb.OleDbCommand(query, cn)
                    myCommand.Parameters.AddWithValue("?", CInt(no))
                    myCommand.ExecuteNonQuery()
                ElseIf Tipi = "K" Then
                    cn.Open()
                    ' Doors have a single table to clear.
                    query = "DELETE FROM TMP_KAPI where KAPI_ID = ?"
                    myCommand = New OleDb.OleDbCommand(query, cn)
                    myCommand.Parameters.AddWithValue("?", CInt(no))
                    myCommand.ExecuteNonQuery()
                End If

                cn.Close()
                ' Reloads the view the same way btnAdDegistir_Click does, then calls KayitDegisti
                ' and shows message 17.
                viewProjeYapi.Items.Clear()
                loadview()

                KayitDegisti()
                frmMain.mesajVer("17", False, False, "")

            Catch ex As Exception
                MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
            Finally
                cn.Close()
            End Try

        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Clears the three flags that the navigation handlers set to True, so closing with OK
        ' leaves none of them raised.
        AppMgr.blnPencereListesindenSec = False
        AppMgr.blnKapiListesindenSec = False
        AppMgr.blnYapiListesindenSec = False
        Me.Close()
    End Sub

    Private Sub frmYapiElemanlariList_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If Disposing Then
            ' Yalnızca biz dispose çağırıyorsak, accessing managed resources bir sorun değil gibi.
            If Not AppMgr.frmYapiElemanlariList Is Nothing Then
                AppMgr.frmYapiElemanlariList.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
        AppMgr.frmYapiElemanlariList = Nothing
    End Sub

    Private Sub btnYapiElemanlarinaGit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYapiElemanlarinaGit.Click

        If viewProjeYapi.SelectedItems.Count <= 0 Then
            MessageBox.Show("Lütfen Bir Yapı Elemanı Seçin !..")
            Return

        Else
            Dim id As String = viewProjeYapi.SelectedItems.Item(0).Text

            ' An empty ID in column 0 leaves the form open and does nothing.
            If id.Length > 0 Then
                Try

                    ' The selected ID goes into AppMgr.yapiElemaniListSecili for whichever editor
                    ' opens next.
                    AppMgr.yapiElemaniListSecili = viewProjeYapi.SelectedItems.Item(0).SubItems(0).Text
                    ' The editor is chosen by the row's kind in column 7: "P" a window, "K" a door,
                    ' anything else opens the element editor.
                    If viewProjeYapi.SelectedItems.Item(0).SubItems(7).Text = "P" Then
                        AppMgr.blnPencereListesindenSec = True
                        AppMgr.pencereAdi = viewProjeYapi.SelectedItems.Item(0).SubItems(2).Text
                        ' An editor that is not open is created, owned by the main form and shown;
                        ' an open one is activated and reloaded through listedenYukle.
                        If AppMgr.frmPencere Is Nothing Then
                            AppMgr.frmPencere = New frmPencere
                            AppMgr.frmMain.AddOwnedForm(AppMgr.frmPencere)
                            AppMgr.frmPencere.Show()
                        Else
                            AppMgr.frmPencere.Activate()
                            AppMgr.frmPencere.listedenYukle()
                        End If
                    ElseIf viewProjeYapi.SelectedItems.Item(0).SubItems(7).Text = "K" Then
                        AppMgr.blnKapiListesindenSec = True
                        ' Doors, like windows, pass column 2 (the TIPI text) as their name.
                        AppMgr.KapiAdi = viewProjeYapi.SelectedItems.Item(0).SubItems(2).Text
                        If AppMgr.frmKapi Is Nothing Then
                            AppMgr.frmKapi = New frmKapi
                            AppMgr.frmMain.AddOwnedForm(AppMgr.frmKapi)
                            AppMgr.frmKapi.Show()
                        Else
                            AppMgr.frmKapi.Activate()
                            AppMgr.frmKapi.listedenYukle()
                        End If

                    Else

                        AppMgr.yapiElemaniListSecili = viewProjeYapi.SelectedItems.Item(0).SubItems(0).Text
                        AppMgr.blnYapiListesindenSec = True
                        If AppMgr.frmYapiElemanlari Is Nothing Then
                            AppMgr.frmYapiElemanlari = New frmYapiElemanlari
                            AppMgr.frmMain.AddOwnedForm(AppMgr.frmYapiElemanlari)
                            AppMgr.frmYapiElemanlari.Show()
                        Else
                            AppMgr.frmYapiElemanlari.Activate()
                            ' An open element editor is reloaded by calling its Activated handler
                            ' directly rather than waiting for the event.
                            AppMgr.frmYapiElemanlari.frmYapiElemanlari_Activated(AppMgr.frmYapiElemanlari, EventArgs.Empty)
                        End If

                    End If

                    ' The list closes once an editor has been opened or refreshed; any exception
                    ' before this leaves it open and shows the selection message instead.
                    Me.Close()
                Catch
                    MessageBox.Show("Lütfen Bir Yapı Elemanı Seçin !..")
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Routes the selected row exactly as btnYapiElemanlarinaGit_Click does, so a change to one
    ''' routing needs the same change in the other.
    ''' </summary>
    Private Sub viewProjeYapi_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles viewProjeYapi.DoubleClick

        Dim id As String = viewProjeYapi.SelectedItems.Item(0).Text

        If id.Length > 0 Then
            Try

                AppMgr.yapiElemaniListSecili = viewProjeYapi.SelectedItems.Item(0).SubItems(0).Text
                If viewProjeYapi.SelectedItems.Item(0).SubItems(7).Text = "P" Then
                    AppMgr.blnPencereListesindenSec = True
                    AppMgr.pencereAdi = viewProjeYapi.SelectedItems.Item(0).SubItems(2).Text
                    If AppMgr.frmPencere Is Nothing Then
                        AppMgr.frmPencere = New frmPencere
                        AppMgr.frmMain.AddOwnedForm(AppMgr.frmPencere)
                        AppMgr.frmPencere.Show()
                    Else
                        AppMgr.frmPencere.Activate()
                        AppMgr.frmPencere.listedenYukle()
                    End If
                ElseIf viewProjeYapi.SelectedItems.Item(0).SubItems(7).Text = "K" Then
                    AppMgr.blnKapiListesindenSec = True
                    AppMgr.KapiAdi = viewProjeYapi.SelectedItems.Item(0).SubItems(2).Text
                    If AppMgr.frmKapi Is Nothing Then
                        AppMgr.frmKapi = New frmKapi
                        AppMgr.frmMain.AddOwnedForm(AppMgr.frmKapi)
                        AppMgr.frmKapi.Show()
                    Else
                        AppMgr.frmKapi.Activate()
                        AppMgr.frmKapi.listedenYukle()
                    End If

                Else

                    AppMgr.yapiElemaniListSecili = viewProjeYapi.SelectedItems.Item(0).SubItems(0).Text
                    AppMgr.blnYapiListesindenSec = True
                    If AppMgr.frmYapiElemanlari Is Nothing Then
                        AppMgr.frmYapiElemanlari = New frmYapiElemanlari
                        AppMgr.frmMain.AddOwnedForm(AppMgr.frmYapiElemanlari)
                        AppMgr.frmYapiElemanlari.Show()
                    Else
                        AppMgr.frmYapiElemanlari.Activate()
                        AppMgr.frmYapiElemanlari.frmYapiElemanlari_Activated(AppMgr.frmYapiElemanlari, EventArgs.Empty)
                    End If

                End If

                Me.Close()
            Catch
                MessageBox.Show("Lütfen Bir Yapı Elemanı Seçin !..")
            End Try
        End If
    End Sub
End Class
