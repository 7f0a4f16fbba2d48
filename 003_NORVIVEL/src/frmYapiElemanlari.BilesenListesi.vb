' Manages the component list side of the building-element form. It reads component rows from the
' main Access database through the shared connection cn, limits the numeric text boxes to allowed
' keys, and stops input until a parent element is chosen. When a component is clicked, its
' properties are copied into the edit boxes. Each database method rebuilds cn.ConnectionString
' from the ConnectionPath setting before opening cn, so one connection serves both the main and
' the user database. A right click opens ctxBilesen, whose Popup handler fills it from heading
' rows and stores each row's code in strRef at the same index; CMenuClick later reads that code to
' jump the list to the heading. A selection whose first column is "5" raises msj, and Timer1 turns
' that flag into a one-time note.
Imports System.Configuration
Imports System.Data.OleDb
Partial Public Class frmYapiElemanlari
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the components; its MouseUp event drives HandleMouseUp and its SelectedIndexChanged
    ''' event sets msj.
    ''' </summary>
    Friend WithEvents viewYapiBilesenleri As System.Windows.Forms.ListView
    ''' <summary>
    ''' ContextHandler fills this menu on Popup and CMenuClick empties it after each choice, so each
    ''' opening after a choice rebuilds it.
    ''' </summary>
    Friend WithEvents ctxBilesen As System.Windows.Forms.ContextMenu

    ''' <summary>
    ''' When False, btnIptal closes the form without asking for confirmation.
    ''' </summary>
    Dim kayitUpdate As Boolean
    ''' <summary>
    ''' List index that HandleMouseUp jumps to when the user accepts the 5.3.3 prompt.
    ''' </summary>
    Dim Yapi As Int32
    ''' <summary>
    ''' List index that HandleMouseUp jumps to when the user accepts the 7.3.1 prompt.
    ''' </summary>
    Dim Yapi1 As Int32
    ''' <summary>
    ''' Başlık alını belirle
    ''' </summary>
    Private Function isBaslik(ByVal id As String) As Boolean
        ' ConnectionString may only be changed while cn is closed, so each method here closes cn
        ' in its Finally, after an error too. Path and file name are joined with no separator added.
        Dim sqlConPath As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sqlConPath & mainDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Dim dsYapiBilesenleri As New dsYapiBilesenleriList
        Dim strSQL As New System.Text.StringBuilder
        Dim conTableAdapter As OleDbDataAdapter

        Dim sql As String
        ' Stays False when no row matches the id, and also when the query fails, because the Catch
        ' path ends without a Return and the function then yields its default False.
        Dim baslik As Boolean = False


        strSQL.Append("SELECT * FROM YAPI_BILESENLERI_LIST  WHERE YAPI_BILESENI_LIST_ID = ?")
        sql = strSQL.ToString

        Dim cmdYapiBilesenleri As New OleDbCommand(sql, cn)
        ' OleDb binds ? placeholders by position, so the name "?" is only a label; the id is
        ' passed as text.
        cmdYapiBilesenleri.Parameters.AddWithValue("?", id)
        Try
            cn.Open()
            conTableAdapter = New OleDbDataAdapter(cmdYapiBilesenleri)
            ' Fills the typed dataset's first table under its own name, so the loop below can read
            ' the rows as YAPI_BILESENLERI_LISTRow objects.
            conTableAdapter.Fill(dsYapiBilesenleri, dsYapiBilesenleri.Tables(0).TableName)
            cn.Close()

            If dsYapiBilesenleri IsNot Nothing Then
                ' Only the last row decides the result. A BASLIK of "1" or "2" gives True, "0"
                ' gives False, and any other value keeps whatever an earlier row set. For example,
                ' one row with BASLIK "2" returns True.
                For i As Integer = 0 To dsYapiBilesenleri.Tables(0).Rows.Count - 1
                    Dim dr As dsYapiBilesenleriList.YAPI_BILESENLERI_LISTRow = dsYapiBilesenleri.Tables(0).Rows(i)
                    If dr.BASLIK = "1" Or dr.BASLIK = "2" Then
                        baslik = True
                    ElseIf dr.BASLIK = "0" Then
                        baslik = False
                    End If
                Next

            End If

            Return baslik

        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Switches tbAlphad between two fixed values written with a comma decimal separator, "0,08"
    ''' when checked and "0,04" otherwise, then recomputes the U value so it reflects the change at
    ''' once.
    ''' </summary>
    Private Sub ckbGiydirme_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbGiydirme.CheckedChanged
        If ckbGiydirme.Checked = True Then
            tbAlphad.Text = "0,08"
        ElseIf ckbGiydirme.Checked = False Then
            tbAlphad.Text = "0,04"
        End If
        calcU_Degeri()
    End Sub

    Private Sub btnIptal_Click(sender As System.Object, e As System.EventArgs) Handles btnIptal.Click

        ' Closes without a prompt when nothing was changed or no element is listed. Otherwise it
        ' asks through frmMain.mesajVer and closes only when that returns 1, so any other answer
        ' keeps the form open.
        If kayitUpdate = False Or viewYapiEleman.Items.Count = 0 Then
            Me.Close()
        Else
            If frmMain.mesajVer("1", True, False, "") = 1 Then
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' NumbersOnly decides for each key. When it returns True, Handled is set and the key never
    ''' reaches tbAlan. The other KeyPress handlers apply the same filter to their own boxes.
    ''' </summary>
    Private Sub tbAlan_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbAlan.KeyPress
        e.Handled = TALNORIXUtils.NumbersOnly(e.KeyChar, tbAlan)

    End Sub

    Private Sub tbAlphad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbAlphad.KeyPress
        e.Handled = TALNORIXUtils.NumbersOnly(e.KeyChar, tbAlphad)

    End Sub

    Private Sub tbAlphai_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbAlphai.KeyPress
        e.Handled = TALNORIXUtils.NumbersOnly(e.KeyChar, tbAlphai)

    End Sub

    Private Sub tbKalinlik_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbKalinlik.KeyPress
        e.Handled = TALNORIXUtils.NumbersOnly(e.KeyChar, tbKalinlik)

    End Sub

    Private Sub tbMu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbMu.KeyPress
        e.Handled = TALNORIXUtils.NumbersOnly(e.KeyChar, tbMu)

    End Sub

    Private Sub tbYogunluk_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbYogunluk.KeyPress
        e.Handled = TALNORIXUtils.NumbersOnly(e.KeyChar, tbYogunluk)

    End Sub
    ''' <summary>
    ''' Writes fixed values, as text literals, into the condensation and vapour columns of the
    ''' current element's row in TMP_YAPI_ELEMANLARI. It uses userDB rather than mainDB, so it
    ''' writes to a different database from the one the list queries read.
    ''' </summary>
    Private Sub updateYapiElemaniYogusma()
        Dim sqlConPath As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sqlConPath & userDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Dim strSQL As New System.Text.StringBuilder
        Dim sql As String

        'SQL String Building
        strSQL.Append("UPDATE TMP_YAPI_ELEMANLARI SET  ")
        strSQL.Append("YOGUS_IC_SICAKLIK ='20',")
        strSQL.Append("YOGUS_DIS_SICAKLIK ='-10',")
        strSQL.Append("YOGUS_IC_NEM = '50',")
        strSQL.Append("YOGUS_DIS_NEM = '80',")
        strSQL.Append("YOGUS_SURE = '1440',")
        strSQL.Append("BUHAR_IC_SICAKLIK = '12',")
        strSQL.Append("BUHAR_DIS_SICAKLIK = '12',")
        strSQL.Append("BUHAR_IC_NEM = '70',")
        strSQL.Append("BUHAR_DIS_NEM = '70',")
        strSQL.Append("BUHAR_SURE = '2160'")
        strSQL.Append(" WHERE YAPI_ELEMANI_ID = ?")
        sql = strSQL.ToString

        'Update Command 
        Dim cmdUpdateTmpYapiEleman As New OleDbCommand(sql, cn)
        ' elemanID picks the single row to change. If no row has that id, the UPDATE changes
        ' nothing and raises no error.
        cmdUpdateTmpYapiEleman.Parameters.AddWithValue("?", elemanID)

        Try
            cn.Open()
            cmdUpdateTmpYapiEleman.ExecuteNonQuery()
            cn.Close()
        Catch ex As Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs once disposal has begun; the shared AppMgr reference is set to Nothing last, after the
    ''' base disposal.
    ''' </summary>
    Private Sub frmYapiElemanlari_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If Me.Disposing Then
            If AppMgr.frmYapiElemanlari IsNot Nothing Then AppMgr.frmYapiElemanlari.Dispose()
        End If
        MyBase.Dispose(Me.Disposing)
        AppMgr.frmYapiElemanlari = Nothing
    End Sub
    Private Function YapiElemaniSecilimi() As Boolean
        ' Index 0 counts as no selection, so only entries from the second onward pass. On failure
        ' the warning appears and focus returns to the combo.
        If cmbParentEleman.SelectedIndex <= 0 Then
            MessageBox.Show("Öncelikle Bir Yapı Elemanı seçmelisiniz", "Yapı Elemanı seçmelisiniz", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ActiveControl = cmbParentEleman
            Return False
        Else
            Return True
        End If

    End Function


    Private Function YapiElemaniAlanSecilimi() As Boolean
        ' Fails only when both conditions hold: no existing child element is chosen (index below
        ' 1) and tbAlan is empty. Picking a child element at index 1 or above skips the area
        ' requirement.
        If (cmbChildEleman.SelectedIndex < 1) And (tbAlan.Text = "") Then
            MessageBox.Show("Yeni gireceğiniz Yapı elemanın alanını giriniz", "Alan giriniz", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ActiveControl = tbAlan
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Each mouse release first re-enables and clears tbLambda, so no value from the previous
    ''' component lingers. A right click opens the control's context menu at the pointer, which
    ''' fires Popup and therefore ContextHandler. A left click with a selection checks the
    ''' component's code and copies its values into the boxes.
    ''' </summary>
    Private Sub HandleMouseUp(ByVal Control As System.Windows.Forms.Control, ByVal e As Windows.Forms.MouseEventArgs)


        tbLambda.Enabled = True
        tbLambda.Text = ""

        If e.Button = MouseButtons.Right Then
            Control.ContextMenu.Show(Control, New Point(e.X, e.Y))
        ElseIf e.Button = MouseButtons.Left AndAlso viewYapiBilesenleri.SelectedItems.Count > 0 Then
            'iki yeni eleman tanımlandı.7.3.1 TWY 7.3.2 TW(kap) buna bağlı olarak yapı elemanı ekleme şartı değiştirildi.
            If viewYapiBilesenleri.SelectedItems(0).Text.StartsWith("7.3.1") Then
                ' x is the last item. Selecting it and calling EnsureVisible first scrolls to the
                ' end, so the later EnsureVisible on Yapi1 scrolls back up and leaves that item
                ' near the top of the view.
                Dim x = viewYapiBilesenleri.Items.Count - 1

                Dim result As DialogResult = MessageBox.Show("Dikkat! Günümüzde bütün uygulamalar harç ile değil 7.3.2'de görüldüğü gibi ince derzli (tutkallı) olarak yapılmaktadır. Tutkallı uygulamaları seçmek ister misiniz ?", "Uyarı", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If result = DialogResult.Yes Then

                    viewYapiBilesenleri.Refresh()
                    viewYapiBilesenleri.Items.Item(x).Selected = True
                    viewYapiBilesenleri.Items.Item(x).Focused = True
                    viewYapiBilesenleri.Items.Item(x).EnsureVisible()
                    viewYapiBilesenleri.Items.Item(Yapi1).Selected = True
                    viewYapiBilesenleri.Items.Item(Yapi1).Focused = True
                    viewYapiBilesenleri.SelectedItems(0).Focused = True
                    viewYapiBilesenleri.Items.Item(Yapi1).EnsureVisible()

                ElseIf result = DialogResult.No Then


                End If


            End If

            'Duvar ve bims blok hesaplaması için harçlı geçiş duvarı ( I - blok duvarlar) eklendi .
            If viewYapiBilesenleri.SelectedItems(0).Text.StartsWith("5.3.3") Then
                ' Same scroll-to-end step as the 7.3.1 branch, here ending on the item at Yapi.
                Dim x = viewYapiBilesenleri.Items.Count - 1

                Dim result As DialogResult = MessageBox.Show("Dikkat! Bu bölüm bims blok duvarlar için kullanılmamaktadır. Bims blok duvarlar için 7.4 veya 7.5 no.lu bölümler seçilmelidir. Bu bölümleri seçmek ister misiniz ?", "Uyarı", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If result = DialogResult.Yes Then

                    viewYapiBilesenleri.Refresh()
                    viewYapiBilesenleri.Items.Item(x).Selected = True
                    viewYapiBilesenleri.Items.Item(x).Focused = True
                    viewYapiBilesenleri.Items.Item(x).EnsureVisible()
                    viewYapiBilesenleri.Items.Item(Yapi).Selected = True
                    viewYapiBilesenleri.Items.Item(Yapi).Focused = True
                    viewYapiBilesenleri.SelectedItems(0).Focused = True
                    viewYapiBilesenleri.Items.Item(Yapi).EnsureVisible()

                ElseIf result = DialogResult.No Then


                End If


            End If

            Dim havaTabakasiOzellik As String

            ' The text in SubItems(1) is passed to getHavaTabakasiOzellik, and the code it returns
            ' decides which parent elements may take this component.
            havaTabakasiOzellik = TALNORIXUtils.getHavaTabakasiOzellik(viewYapiBilesenleri.SelectedItems(0).SubItems(1).Text)
            ' Each case accepts only certain parent indexes: W allows 1 to 4, C allows 5 and 6,
            ' and F allows 7 to 10. For example, a W component with parent index 6 shows the
            ' warning. The warning does not stop the code below, so the boxes are still filled.
            Select Case havaTabakasiOzellik
                Case "W"
                    If (cmbParentEleman.SelectedIndex = 1) Or (cmbParentEleman.SelectedIndex = 2) Or _
                     (cmbParentEleman.SelectedIndex = 3) Or (cmbParentEleman.SelectedIndex = 4) Then

                        Exit Select
                    Else
                        MsgBox("Seçtiğiniz Bileşeni Bu Yapı Elemanına Ekleyemezsiniz!")
                    End If


                Case "C"
                    If (cmbParentEleman.SelectedIndex = 5) Or _
                     (cmbParentEleman.SelectedIndex = 6) Then
                        Exit Select
                    Else
                        MsgBox("Seçtiğiniz Bileşeni Bu Yapı Elemanına Ekleyemezsiniz!")
                    End If

                Case "F"
                    If (cmbParentEleman.SelectedIndex = 7) Or _
                    (cmbParentEleman.SelectedIndex = 8) Or _
                     (cmbParentEleman.SelectedIndex = 9) Or (cmbParentEleman.SelectedIndex = 10) Then
                        Exit Select
                    Else
                        MsgBox("Seçtiğiniz Bileşeni Bu Yapı Elemanına Ekleyemezsiniz!")
                    End If

            End Select
            ' For these four codes, tbLambda is disabled and left blank instead of taking column
            ' 4. Parent indexes 1 to 3 also get a wall warning.
            If havaTabakasiOzellik = "AG" Or havaTabakasiOzellik = "AT" Or havaTabakasiOzellik = "AB" Or havaTabakasiOzellik = "AK" Then

                tbLambda.Enabled = False
                tbLambda.Text = ""
                If (cmbParentEleman.SelectedIndex = 1) Or (cmbParentEleman.SelectedIndex = 2) Or _
                (cmbParentEleman.SelectedIndex = 3) Then
                    MsgBox("Seçtiğiniz Bileşeni Duvar Yapı Elemanına Ekleyemezsiniz!")
                End If

            Else
                tbLambda.Text = viewYapiBilesenleri.SelectedItems(0).SubItems(4).Text

            End If
            ' Mu and density are copied whatever the code: mu from column 5 and density from
            ' column 3.
            tbMu.Text = viewYapiBilesenleri.SelectedItems(0).SubItems(5).Text
            tbYogunluk.Text = viewYapiBilesenleri.SelectedItems(0).SubItems(3).Text

        End If
    End Sub

    ''' <summary>
    ''' Fills the menu just before it opens, so a right click always shows the heading list.
    ''' </summary>
    Private Sub HandlePopup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctxBilesen.Popup

        ContextHandler(sender, e)

    End Sub

    Private Sub CMenuClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim clicked As MenuItem = DirectCast(sender, MenuItem)
        Dim value As String

        ' Picks the strRef entry at the clicked item's index. ContextHandler stored the codes in
        ' menu order, so position i maps to code i.
        For i As Integer = 0 To ctxBilesen.MenuItems.Count - 1
            If clicked.Index = i Then
                value = strRef(i)
            End If
        Next

        Dim x As Integer
        ' Same scroll-to-end step as in HandleMouseUp, so the matching heading ends up near the
        ' top of the view.
        x = viewYapiBilesenleri.Items.Count - 1
        For i As Integer = 0 To viewYapiBilesenleri.Items.Count - 1
            If viewYapiBilesenleri.Items(i).Text = value Then
                viewYapiBilesenleri.Focus()
                viewYapiBilesenleri.Items.Item(x).Selected = True
                viewYapiBilesenleri.Items.Item(x).Focused = True
                viewYapiBilesenleri.Items.Item(x).EnsureVisible()
                viewYapiBilesenleri.Items.Item(i).Selected = True
                viewYapiBilesenleri.Items.Item(i).Focused = True
                viewYapiBilesenleri.Items.Item(i).EnsureVisible()
            End If
        Next
        ' Emptying the menu makes the next Popup rebuild it, because ContextHandler fills only an
        ' empty menu.
        ctxBilesen.MenuItems.Clear()
        Return
    End Sub

    Protected Sub ContextHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The query runs on each Popup, but its rows are used only when the menu is empty.
        Dim dsYapiBilesenleri As dsYapiBilesenleriList = selectBilesenBaslik()

        If ctxBilesen.MenuItems.Count = 0 Then
            For i As Integer = 0 To dsYapiBilesenleri.Tables(0).Rows.Count - 1
                Dim dr As dsYapiBilesenleriList.YAPI_BILESENLERI_LISTRow = dsYapiBilesenleri.Tables(0).Rows(i)
                AddContextMenu(dr.SIRA_NO_KOD & " " & dr.ADI, dr.SIRA_NO_KOD)
                ' strRef(i) must line up with the menu item added in the same pass, because
                ' CMenuClick looks up codes by menu index.
                strRef(i) = dr.SIRA_NO_KOD
            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds one enabled-by-default item at the end of ctxBilesen and wires its Click event to
    ''' CMenuClick, so the item's index equals the order of the calls.
    ''' </summary>
    Private Sub AddContextMenu(ByVal Caption As String, ByVal no As String, Optional ByVal IsEnabled As Boolean = True)
        Dim Item As New MenuItem
        Item.Text = Caption
        Item.Enabled = IsEnabled
        ctxBilesen.MenuItems.Add(Item)
        AddHandler Item.Click, AddressOf CMenuClick
    End Sub

    ''' <summary>
    ''' Returns every component row from the main database, ordered by ID.
    ''' </summary>
    Private Function loadYapiBilesenleri() As dsYapiBilesenleriList

        Dim sqlConPath As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sqlConPath & mainDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Dim dsYapiBilesenleri As New dsYapiBilesenleriList
        Dim strSQL As New System.Text.StringBuilder
        Dim conTableAdapter As OleDbDataAdapter

        Dim sql As String


        strSQL.Append("SELECT * FROM YAPI_BILESENLERI_LIST ORDER BY YAPI_BILESENI_LIST_ID")
        sql = strSQL.ToString

        Dim cmdYapiBilesenleri As New OleDbCommand(sql, cn)
        Try
            cn.Open()
            conTableAdapter = New OleDbDataAdapter(cmdYapiBilesenleri)
            conTableAdapter.Fill(dsYapiBilesenleri, dsYapiBilesenleri.Tables(0).TableName)
            cn.Close()

            Return dsYapiBilesenleri

        Catch ex As Exception
            ' After an error the dataset goes back as filled so far, so the caller lists no more.
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
            Return dsYapiBilesenleri
        Finally
            cn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Follows the same query path as loadYapiBilesenleri, but keeps only heading rows with BASLIK
    ''' '2', which feed the context menu.
    ''' </summary>
    Private Function selectBilesenBaslik() As dsYapiBilesenleriList

        Dim sqlConPath As String = ConfigurationSettings.AppSettings("ConnectionPath").ToString().Trim
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sqlConPath & mainDB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Dim dsYapiBilesenleri As New dsYapiBilesenleriList
        Dim strSQL As New System.Text.StringBuilder
        Dim conTableAdapter As OleDbDataAdapter

        Dim sql As String


        strSQL.Append("SELECT * FROM YAPI_BILESENLERI_LIST  where BASLIK = '2' ORDER BY YAPI_BILESENI_LIST_ID")
        sql = strSQL.ToString

        Try
            cn.Open()
            ' The adapter is built straight from the SQL text and cn, since this query takes no
            ' parameters.
            conTableAdapter = New OleDbDataAdapter(sql, cn)
            conTableAdapter.Fill(dsYapiBilesenleri, dsYapiBilesenleri.Tables(0).TableName)
            cn.Close()

            Return dsYapiBilesenleri

        Catch ex As Exception
            ' After an error the dataset goes back as filled so far, so the caller lists no more.
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
            Return dsYapiBilesenleri
        Finally
            cn.Close()
        End Try
    End Function

    Private Sub btnYogusmaOz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYogusmaOz.Click

        ' Needs at least one listed element. kaydet must then succeed before the condensation form
        ' opens modally as an owned form; a failed save returns without any further message from
        ' this method.
        If viewYapiEleman.Items.Count <> 0 Then
            If kaydet() Then
                AppMgr.frmYogusmaOzellikleri = New frmYogusmaOzellikleri
                Me.AddOwnedForm(AppMgr.frmYogusmaOzellikleri)
                AppMgr.frmYogusmaOzellikleri.ShowDialog(Me)
            Else
                Exit Sub
            End If
        Else
            MsgBox("Yoğuşma çizelgesi için önce yapı bileşeni seçmelisiniz  !")
        End If
    End Sub

    Private Sub frmYapiElemanlari_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' The area check runs only after the parent check passes, so one click shows at most one
        ' warning.
        If YapiElemaniSecilimi() = True Then YapiElemaniAlanSecilimi()
    End Sub

    Private Sub tbAlan_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbAlan.Enter

        ' Only the parent is checked here, because the area check would send focus back to tbAlan,
        ' the box being entered.
        YapiElemaniSecilimi()
    End Sub

    Private Sub tbAlphad_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbAlphad.Enter
        ' Same guard pair as the form click; the Enter handlers below repeat it for their own
        ' boxes.
        If YapiElemaniSecilimi() = True Then YapiElemaniAlanSecilimi()

    End Sub

    Private Sub tbAlphai_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbAlphai.Enter
        If YapiElemaniSecilimi() = True Then YapiElemaniAlanSecilimi()
    End Sub

    Private Sub tbKalinlik_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbKalinlik.Enter
        If YapiElemaniSecilimi() = True Then YapiElemaniAlanSecilimi()
    End Sub

    Private Sub tbLambda_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbLambda.Enter
        If YapiElemaniSecilimi() = True Then YapiElemaniAlanSecilimi()
    End Sub

    Private Sub tbMu_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbMu.Enter
        If YapiElemaniSecilimi() = True Then YapiElemaniAlanSecilimi()
    End Sub

    Private Sub tbUDegeri_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbUDegeri.Enter
        If YapiElemaniSecilimi() = True Then YapiElemaniAlanSecilimi()
    End Sub

    Private Sub tbYogunluk_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbYogunluk.Enter
        If YapiElemaniSecilimi() = True Then YapiElemaniAlanSecilimi()
    End Sub

    Private Sub tbLambda_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbLambda.KeyPress
        e.Handled = TALNORIXUtils.NumbersOnly(e.KeyChar, tbLambda)
    End Sub

    ''' <summary>
    ''' Set by viewYapiBilesenleri_SelectedIndexChanged and cleared by Timer1_Tick.
    ''' </summary>
    Private msj As Boolean
    ''' <summary>
    ''' Shared, so all instances of the form use one array; index i holds the code of context menu
    ''' item i.
    ''' </summary>
    Public Shared strRef() As String


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If msj = True Then
            ' Cleared before the modal box opens, so ticks that arrive while the box is showing
            ' cannot open it a second time.
            msj = False
            MessageBox.Show("Bu bölümde yer alan elemanlar tek başına bir yapı elemanını ifade etmektedir. Yapı elemanının bir örgü harcı kullanılarak uygulanması durumunda ısı iletkenlik hesap değerleri Bölüm 7’den alınmalıdır.")
        End If
    End Sub

    Private Sub viewYapiBilesenleri_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles viewYapiBilesenleri.MouseUp
        HandleMouseUp(viewYapiBilesenleri, e)
    End Sub

    Private Sub viewYapiBilesenleri_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles viewYapiBilesenleri.SelectedIndexChanged

        If viewYapiBilesenleri.SelectedItems.Count > 0 Then
            ' Only a first column equal to "5" after trimming sets the flag; the note then appears
            ' on the next timer tick, not here.
            If viewYapiBilesenleri.SelectedItems(0).SubItems(0).Text.Trim = "5" Then
                msj = True
            End If
        End If

    End Sub

End Class
