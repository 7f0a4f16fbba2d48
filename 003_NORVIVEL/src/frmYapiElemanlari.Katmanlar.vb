Partial Public Class frmYapiElemanlari

    Private Sub frmYapiElemanlari_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cn = New OleDbConnection
        pnlFooter.BackColor = AppMgr.colorFooter
        For i As Integer = 0 To 10
            cmbParentEleman.Items.Add(getElemanAdi(i))
        Next
        ' The materials, in the columns HandleMouseUp and btnAdd read: code, id, name, density, lambda, mu,
        ' picture, condensation class and the name again.
        Dim dsListe As dsYapiBilesenleriList = loadYapiBilesenleri()
        For Each dr As DataRow In dsListe.Tables(0).Rows
            Dim item As New ListViewItem(dr("SIRA_NO_KOD").ToString)
            For Each kolon As String In New String() {"YAPI_BILESENI_LIST_ID", "ADI", "YOGUNLUK", "LAMBDA", "MU", "DOSYA_YOLU", "YOGUSMA", "ADI"}
                item.SubItems.Add(dr(kolon).ToString)
            Next
            viewYapiBilesenleri.Items.Add(item)
        Next
        ReDim strRef(dsListe.Tables(0).Rows.Count)
        cmbParentEleman.SelectedIndex = 0
        Timer1.Enabled = True
        ' Opened from the element list: Mono raises Activated only once the window manager activates the
        ' form, so the chosen element is loaded here already.
        frmYapiElemanlari_Activated(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Adds the material selected in the list as the last layer, with the values in the boxes below it.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If Not checkElemanSelect() Then Return
        If viewYapiBilesenleri.SelectedItems.Count = 0 OrElse isBaslik(viewYapiBilesenleri.SelectedItems(0).SubItems(1).Text) Then
            MsgBox("Listeden bir yapı bileşeni seçiniz!")
            Return
        End If
        Dim secilen As ListViewItem = viewYapiBilesenleri.SelectedItems(0)
        ' An air layer has no lambda: its resistance comes from the list.
        blnAsmolen = havaTabakasimi(secilen.SubItems(1).Text)
        ErrorProvider1.Dispose()
        If Not errorValidating() Then Return
        Dim item As New ListViewItem(secilen.Text)
        For Each deger As String In New String() {secilen.SubItems(8).Text, tbKalinlik.Text, tbYogunluk.Text, tbLambda.Text, tbMu.Text, _
                                                  secilen.SubItems(1).Text, secilen.SubItems(1).Text, secilen.SubItems(6).Text, secilen.SubItems(7).Text}
            item.SubItems.Add(deger)
        Next
        viewYapiEleman.Items.Add(item)
        kayitUpdate = True
        calcU_Degeri()
        drawImage()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If viewYapiEleman.SelectedItems.Count = 0 Then
            MsgBox("Silinecek yapı bileşenini seçiniz!")
            Return
        End If
        viewYapiEleman.Items.Remove(viewYapiEleman.SelectedItems(0))
        kayitUpdate = True
        calcU_Degeri()
        drawImage()
    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        katmanTasi(-1)
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        katmanTasi(1)
    End Sub

    ''' <summary>
    ''' Moves the selected layer by yon places (-1 toward the inside), if it stays in the list.
    ''' </summary>
    Private Sub katmanTasi(ByVal yon As Integer)
        If viewYapiEleman.SelectedItems.Count = 0 Then Return
        Dim item As ListViewItem = viewYapiEleman.SelectedItems(0)
        Dim yeniYer As Integer = item.Index + yon
        If yeniYer < 0 OrElse yeniYer >= viewYapiEleman.Items.Count Then Return
        viewYapiEleman.Items.Remove(item)
        viewYapiEleman.Items.Insert(yeniYer, item)
        item.Selected = True
        kayitUpdate = True
        calcU_Degeri()
        drawImage()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        calcU_Degeri()
        kaydet()
        drawImage()
    End Sub

    ''' <summary>
    ''' Fills cmbChildEleman with the elements of the chosen type; item 0 is a new one.
    ''' </summary>
    Private Sub childCombo()
        cmbChildEleman.Items.Clear()
        cmbChildEleman.Items.Add("Yeni")
        Dim ds As DataSet = getElemanCombo(getElemanTipi(cmbParentEleman.SelectedIndex))
        If ds IsNot Nothing Then
            For Each dr As DataRow In ds.Tables(0).Rows
                cmbChildEleman.Items.Add(dr("TIPI") & "-" & dr("ELEMAN_NO"))
            Next
        End If
        cmbChildEleman.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' U = 1 / (Rsi + sum of d / lambda + Rse) of the layers, into tbUDegeri; d is in cm, an air layer
    ''' counts with the resistance the list gives it.
    ''' </summary>
    Private Sub calcU_Degeri()
        If viewYapiEleman.Items.Count = 0 Then
            tbUDegeri.Text = ""
            Return
        End If
        Dim toplamR As Double = CDbl(TALNORIXUtils.virgulToNokta(tbAlphai.Text)) + CDbl(TALNORIXUtils.virgulToNokta(tbAlphad.Text))
        For Each item As ListViewItem In viewYapiEleman.Items
            If havaTabakasimi(item.SubItems(6).Text) Then
                toplamR += CDbl(TALNORIXUtils.virgulToNokta(TALNORIXUtils.getHavaTabakasiRDegeri(item.SubItems(6).Text)))
            Else
                toplamR += CDbl(TALNORIXUtils.virgulToNokta(item.SubItems(2).Text)) / 100 / CDbl(TALNORIXUtils.virgulToNokta(item.SubItems(4).Text))
            End If
        Next
        tbUDegeri.Text = TALNORIXUtils.noktaToVirgul(Math.Round(1 / toplamR, 3).ToString)
    End Sub

    ''' <summary>
    ''' Draws the section of the layers into PictureBox2, each as wide as its share of the thickness: walls
    ''' in vertical bands from the inside (left), floors in horizontal bands from the inside (top), ceilings
    ''' in horizontal bands with the outside on top.
    ''' </summary>
    Private Sub drawImage()
        Dim bm As New Bitmap(272, 152)
        Dim graphic As Graphics = Graphics.FromImage(bm)
        Dim tipi As String = getElemanTipi(cmbParentEleman.SelectedIndex)
        Dim dikey As Boolean = tipi.StartsWith("D") Or tipi = "ID"
        Dim ters As Boolean = tipi = "CC" Or tipi = "CA"
        Dim fKalinlik As Double = 0
        For Each item As ListViewItem In viewYapiEleman.Items
            fKalinlik += CDbl(TALNORIXUtils.virgulToNokta(item.SubItems(2).Text))
        Next
        Dim konum As Double = 0
        Dim n As Integer = viewYapiEleman.Items.Count
        For i As Integer = 0 To n - 1
            Dim item As ListViewItem = viewYapiEleman.Items(If(ters, n - 1 - i, i))
            Dim oran As Double = If(dikey, 272, 152) * CDbl(TALNORIXUtils.virgulToNokta(item.SubItems(2).Text)) / fKalinlik
            Dim bant As Rectangle
            If dikey Then
                bant = New Rectangle(CInt(konum), 0, CInt(konum + oran) - CInt(konum), 152)
            Else
                bant = New Rectangle(0, CInt(konum), 272, CInt(konum + oran) - CInt(konum))
            End If
            Using pic As New Bitmap(AppDomain.CurrentDomain.BaseDirectory & item.SubItems(8).Text)
                graphic.DrawImage(pic, bant)
            End Using
            graphic.DrawRectangle(Pens.DarkRed, bant.X, bant.Y, bant.Width - 1, bant.Height - 1)
            konum += oran
        Next
        graphic.Dispose()
        PictureBox2.Image = bm
    End Sub

    ''' <summary>
    ''' Saves the element as btnYogusma does; returns whether it saved.
    ''' </summary>
    Private Function kaydet() As Boolean
        Dim yeni As Boolean = newEleman
        btnYogusma_Click(btnYogusma, EventArgs.Empty)
        ' btnYogusma saves only when all of these hold; errorValidating2 marks the empty boxes again.
        If viewYapiEleman.Items.Count = 0 OrElse cmbParentEleman.SelectedIndex = 0 OrElse Not errorValidating2() Then Return False
        AppMgr.yapielemaniId = elemanID
        If yeni Then
            ' The new element joins the list of its type and is read back from the database.
            Dim tipi As String = getElemanTipi(cmbParentEleman.SelectedIndex)
            cmbChildEleman.Items.Add(tipi & "-" & TALNORIXUtils.getElemanNoAsil(tipi, elemanID))
            cmbChildEleman.SelectedIndex = cmbChildEleman.Items.Count - 1
        End If
        kayitUpdate = False
        Return True
    End Function

    Private Sub yapiElemaniInsert()
        Dim tipi As String = getElemanTipi(cmbParentEleman.SelectedIndex)
        komutCalistir("INSERT INTO TMP_YAPI_ELEMANLARI (YAPI_ELEMANI_ID, PROJE_ID, ELEMAN_NO, TIPI, ALAN, U_DEGERI, ALPHA_I, ALPHA_D, " & _
                      "CEPHE_KAPLAMASI, TIPI_ADI, ANAMESAJ, ANAMESAJ2, YOGUSAN_MALZEME, YOGUS_U_DEGERI) " & _
                      "VALUES (?, 1, ?, ?, ?, ?, ?, ?, ?, ?, '', '', '', '0')", _
                      CInt(elemanID), TALNORIXUtils.getElemanNo(tipi), tipi, tbAlan.Text, tbUDegeri.Text, tbAlphai.Text, tbAlphad.Text, _
                      If(ckbGiydirme.Checked, "1", "0"), getElemanAdi(cmbParentEleman.SelectedIndex))
        ' The condensation conditions start at their defaults.
        updateYapiElemaniYogusma()
        TALNORIXUtils.KayitDegisti()
    End Sub

    Private Sub yapiElemaniUpdate()
        komutCalistir("UPDATE TMP_YAPI_ELEMANLARI SET ALAN = ?, U_DEGERI = ?, ALPHA_I = ?, ALPHA_D = ?, CEPHE_KAPLAMASI = ? WHERE YAPI_ELEMANI_ID = ?", _
                      tbAlan.Text, tbUDegeri.Text, tbAlphai.Text, tbAlphad.Text, If(ckbGiydirme.Checked, "1", "0"), CInt(elemanID))
        ' Its condensation tables must be computed again.
        TALNORIXUtils.CizelgeDegerleriDegisti(elemanID)
        TALNORIXUtils.KayitDegisti()
    End Sub

    Private Sub yapiElemaniBilesenDelete()
        komutCalistir("DELETE FROM TMP_YAPI_BILESENLERI WHERE YAPI_ELEMANI_ID = ?", CInt(elemanID))
    End Sub

    ''' <summary>
    ''' Runs sql on userDB with degerler bound to its ? marks in order.
    ''' </summary>
    Private Sub komutCalistir(ByVal sql As String, ByVal ParamArray degerler() As Object)
        Try
            Hesaplamalar.Komut(sql, degerler)
        Catch ex As System.Exception
            MessageBox.Show("İşleme Devam Edilemiyor " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Whether the material of the list is an air layer, whose resistance the list gives.
    ''' </summary>
    Private Function havaTabakasimi(ByVal listId As String) As Boolean
        Dim ozellik As String = TALNORIXUtils.getHavaTabakasiOzellik(listId)
        Return ozellik = "AG" Or ozellik = "AT" Or ozellik = "AB" Or ozellik = "AK"
    End Function

End Class
