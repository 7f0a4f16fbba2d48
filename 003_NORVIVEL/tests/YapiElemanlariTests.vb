''' <summary>
''' The building element editor, driven through its own controls.
''' </summary>
Public Class YapiElemanlariTests
    Implements IDisposable

    ''' <summary>
    ''' This is the text Katmanlar must return for the wall DisDuvar builds: each layer's name and
    ''' thickness, joined by " | " in list order.
    ''' </summary>
    Private Const DUVAR As String = "Kireç-çimento harcı 2 | Düşey delikli tuğla 19 | Ekspande polistiren (EPS) levha 5 | Kireç-çimento harcı 2"
    ''' <summary>
    ''' This is the editor under test. One test replaces it with a new instance, and Dispose
    ''' releases whichever instance the field holds last.
    ''' </summary>
    Private frm As frmYapiElemanlari

    Public Sub New()
        ' The database is rebuilt before the editor is opened, so the form fills its lists from
        ' fresh data.
        VeritabaniYenile()
        ' The main window's message cache is read again from the fresh database.
        AppMgr.mesajlarYenilendimi = True
        frm = FormAc()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Dispose()
        ' Editors opened from the list and window forms are registered in AppMgr, not in frm, so
        ' they are disposed here as well.
        If AppMgr.frmYapiElemanlari IsNot Nothing Then AppMgr.frmYapiElemanlari.Dispose()
        If AppMgr.frmPencere IsNot Nothing Then AppMgr.frmPencere.Dispose()
        ' A choice from the list that no editor took over would be loaded by the next test's editor.
        AppMgr.blnYapiListesindenSec = False
    End Sub

    Private Function FormAc() As frmYapiElemanlari
        Dim f As New frmYapiElemanlari
        f.Show()
        ' DoEvents runs the window messages queued by Show before the test starts driving the
        ' controls.
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Clicks the material with list code kod, as the user does (the form fills lambda, mu and density),
    ''' types the thickness and adds it.
    ''' </summary>
    Private Sub KatmanEkle(ByVal kod As String, ByVal kalinlik As String)
        For Each item As ListViewItem In frm.viewYapiBilesenleri.Items
            ' An item is selected only when its text equals kod, so this loop also clears any
            ' earlier selection.
            item.Selected = item.Text = kod
        Next
        ' ListView has no PerformClick, so its protected OnMouseUp is called through reflection
        ' with a left button event; this reaches the same handlers a user's click does.
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(frm.viewYapiBilesenleri, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        ' Thickness is typed in centimetres: the wall's "2" becomes 0,02 m in the U value sums.
        frm.tbKalinlik.Text = kalinlik
        frm.btnAdd.PerformClick()
    End Sub

    ''' <summary>
    ''' An outer wall: plaster 2 cm, brick 19 cm, EPS 5 cm, plaster 2 cm.
    ''' </summary>
    Private Sub DisDuvar()
        ' Parent index 1 is the group whose saved elements appear as DH-n in the child list.
        frm.cmbParentEleman.SelectedIndex = 1
        KatmanEkle("1.1", "2")
        KatmanEkle("3.1", "19")
        KatmanEkle("4.1", "5")
        KatmanEkle("1.1", "2")
    End Sub

    Private Function Katmanlar(ByVal f As frmYapiElemanlari) As String
        Dim s As New List(Of String)
        For Each item As ListViewItem In f.viewYapiEleman.Items
            ' Column 1 holds the layer's name and column 2 its thickness, which is how the DUVAR
            ' text is built.
            s.Add(item.SubItems(1).Text & " " & item.SubItems(2).Text)
        Next
        Return String.Join(" | ", s)
    End Function

    ''' <summary>
    ''' Chooses the element named ad (as "DH-1") in a new element list and runs its edit command.
    ''' </summary>
    Private Sub ListedenDuzenle(ByVal ad As String)
        Dim liste As New frmYapiElemanlariList
        liste.Show()
        For Each item As ListViewItem In liste.viewProjeYapi.Items
            ' Only the row whose third column equals ad stays selected, so the edit command acts
            ' on that element alone.
            item.Selected = item.SubItems(2).Text = ad
        Next
        ' Callers then read the editor this command opens from AppMgr.frmYapiElemanlari.
        liste.btnYapiElemanlarinaGit.PerformClick()
    End Sub

    <Fact>
    Public Sub Duvarin_U_degeri_ve_kesiti()
        ' Building the wall shows no box. Its resistances sum to 0,13 + 0,02 + 0,422 + 1,25 + 0,02
        ' + 0,04 = 1,882, and 1 / 1,882 rounds to the 0,531 checked next.
        Assert.Empty(KutulariYanitla(DialogResult.OK, AddressOf DisDuvar))
        ' 1 / (0,13 + 0,02/1 + 0,19/0,45 + 0,05/0,04 + 0,02/1 + 0,04)
        Assert.Equal("0,531", frm.tbUDegeri.Text)
        ' Vertical bands from the inside, each its share of 28 cm in 272 px: brick from x 19, EPS from x 204.
        Dim kesit As Bitmap = DirectCast(frm.PictureBox2.Image, Bitmap)
        ' 272 × 2 / 28 ≈ 19,4 px and 272 × 21 / 28 = 204 px give the two sampled x positions; both
        ' are read at row 76.
        Assert.Equal(New Integer() {Color.DarkRed.ToArgb, Color.DarkRed.ToArgb}, New Integer() {kesit.GetPixel(19, 76).ToArgb, kesit.GetPixel(204, 76).ToArgb})
    End Sub

    <Fact>
    Public Sub Hava_tabakasi_listedeki_direnciyle()
        ' Parent index 5 takes three layers: 12 cm of code 2.1, the air layer 9.2 at 2,5 cm and
        ' 1,25 cm of code 8.2.
        Assert.Empty(KutulariYanitla(DialogResult.OK, Sub()
                                                          frm.cmbParentEleman.SelectedIndex = 5
                                                          KatmanEkle("2.1", "12")
                                                          KatmanEkle("9.2", "2,5")
                                                          KatmanEkle("8.2", "1,25")
                                                      End Sub))
        ' The air layer in row 1 shows nothing in this column; in the sum 0,13 + 0,048 + 0,16 +
        ' 0,05 + 0,08 = 0,468 it adds its listed 0,16, and 1 / 0,468 ≈ 2,137.
        Assert.Equal("", frm.viewYapiEleman.Items(1).SubItems(4).Text)
        ' 1 / (0,13 + 0,12/2,5 + 0,16 + 0,0125/0,25 + 0,08)
        Assert.Equal("2,137", frm.tbUDegeri.Text)
    End Sub

    <Fact>
    Public Sub Kaydedilen_ayni_katmanlarla_yeniden_acilir()
        ' Every box is answered No. The only box expected comes from the first cancel, where No
        ' keeps the unsaved form open.
        Dim kutular = KutulariYanitla(DialogResult.No, Sub()
                                                           DisDuvar()
                                                           frm.tbAlan.Text = "12,5"
                                                           ' Unsaved layers: leaving asks, and No keeps the form.
                                                           frm.btnIptal.PerformClick()
                                                           Assert.True(frm.Visible)
                                                           ' OK saves the element, and it then appears as DH-1
                                                           ' in the child list.
                                                           frm.btnOK.PerformClick()
                                                           Assert.Equal("DH-1", frm.cmbChildEleman.SelectedItem)
                                                           ' Saved: leaving asks nothing.
                                                           frm.btnIptal.PerformClick()
                                                           Assert.True(frm.IsDisposed)

                                                           ' A fresh editor is assigned to frm, so the checks
                                                           ' after the block, and Dispose, work on it.
                                                           frm = FormAc()
                                                           frm.cmbParentEleman.SelectedIndex = 1
                                                           ' Selecting DH-1 under parent 1 loads the stored
                                                           ' layers, area and U value checked below.
                                                           frm.cmbChildEleman.SelectedItem = "DH-1"
                                                       End Sub)
        Assert.Equal(New String() {"Yapı elemanında kaydedilmemiş değişiklikler var. Kaydetmeden çıkmak istiyor musunuz?"}, kutular.ToArray)
        Assert.Equal(DUVAR, Katmanlar(frm))
        Assert.Equal("12,5", frm.tbAlan.Text)
        Assert.Equal("0,531", frm.tbUDegeri.Text)
    End Sub

    <Fact>
    Public Sub Listeden_duzenleme_editor_kapaliyken_ve_acikken()
        Assert.Empty(KutulariYanitla(DialogResult.OK, Sub()
                                                          DisDuvar()
                                                          frm.tbAlan.Text = "10"
                                                          frm.btnOK.PerformClick()
                                                          ' Parent index 6 gets a second element, saved as
                                                          ' CA-1 with area 20: plaster 2, EPS 8, plaster 1.
                                                          frm.cmbParentEleman.SelectedIndex = 6
                                                          KatmanEkle("1.1", "2")
                                                          KatmanEkle("4.1", "8")
                                                          KatmanEkle("1.1", "1")
                                                          frm.tbAlan.Text = "20"
                                                          frm.btnOK.PerformClick()
                                                          ' With the editor closed, the list's edit command
                                                          ' must open a new editor holding DH-1.
                                                          frm.Close()
                                                          ListedenDuzenle("DH-1")
                                                          Assert.Equal(DUVAR, Katmanlar(AppMgr.frmYapiElemanlari))
                                                          Assert.Equal("0,531", AppMgr.frmYapiElemanlari.tbUDegeri.Text)
                                                          ' This edit runs while that editor is open, and the
                                                          ' checks below expect CA-1 in it. The sum is 0,13 +
                                                          ' 0,02 + 2 + 0,01 + 0,04 = 2,2, and 1 / 2,2 ≈ 0,455.
                                                          ListedenDuzenle("CA-1")
                                                      End Sub))
        Assert.Equal("Kireç-çimento harcı 2 | Ekspande polistiren (EPS) levha 8 | Kireç-çimento harcı 1", Katmanlar(AppMgr.frmYapiElemanlari))
        ' 1 / (0,13 + 0,02 + 0,08/0,04 + 0,01 + 0,04)
        Assert.Equal("0,455", AppMgr.frmYapiElemanlari.tbUDegeri.Text)
    End Sub

    <Fact>
    Public Sub Yukari_asagi_ve_sil()
        Assert.Empty(KutulariYanitla(DialogResult.OK, Sub()
                                                          DisDuvar()
                                                          ' The third layer, EPS, is selected and moved up one
                                                          ' place, swapping with the brick.
                                                          frm.viewYapiEleman.Items(2).Selected = True
                                                          frm.btnUp.PerformClick()
                                                          Assert.Equal("Kireç-çimento harcı 2 | Ekspande polistiren (EPS) levha 5 | Düşey delikli tuğla 19 | Kireç-çimento harcı 2", Katmanlar(frm))
                                                          ' The U value stays 0,531 because it comes from a
                                                          ' sum of resistances, which layer order does not
                                                          ' change.
                                                          Assert.Equal("0,531", frm.tbUDegeri.Text)
                                                          ' Three moves down take EPS from index 1 to 2 and
                                                          ' then 3; the third move finds it already last and
                                                          ' leaves the order unchanged.
                                                          frm.btnDown.PerformClick()
                                                          frm.btnDown.PerformClick()
                                                          frm.btnDown.PerformClick()
                                                          Assert.Equal("Kireç-çimento harcı 2 | Düşey delikli tuğla 19 | Kireç-çimento harcı 2 | Ekspande polistiren (EPS) levha 5", Katmanlar(frm))
                                                          ' Delete removes the EPS layer, still selected. The
                                                          ' sum becomes 0,13 + 0,02 + 0,422 + 0,02 + 0,04 =
                                                          ' 0,632, and 1 / 0,632 ≈ 1,582.
                                                          frm.btnDelete.PerformClick()
                                                      End Sub))
        Assert.Equal("Kireç-çimento harcı 2 | Düşey delikli tuğla 19 | Kireç-çimento harcı 2", Katmanlar(frm))
        ' 1 / (0,13 + 0,02 + 0,19/0,45 + 0,02 + 0,04)
        Assert.Equal("1,582", frm.tbUDegeri.Text)
    End Sub

    <Fact>
    Public Sub Arsive_ve_arsivden()
        Dim kutular = KutulariYanitla(DialogResult.OK, Sub()
                                                           DisDuvar()
                                                           frm.tbAlan.Text = "10"
                                                           frm.btnOK.PerformClick()
                                                           ' FormaYanit performs the click passed last and
                                                           ' fills in the frmArsivAd dialog with the archive
                                                           ' name, then presses OK.
                                                           FormaYanit(Of frmArsivAd)(Sub(a)
                                                                                         a.tbArsivAdi.Text = "Yalıtımlı tuğla duvar"
                                                                                         a.btnOK.PerformClick()
                                                                                     End Sub, AddressOf frm.btnArsiveEkle.PerformClick)

                                                           ' The element edited keeps its own id when saved after archiving.
                                                           frm.viewYapiEleman.Items(3).Selected = True
                                                           ' Removing the last plaster layer and saving again
                                                           ' changes DH-1 after it was archived.
                                                           frm.btnDelete.PerformClick()
                                                           frm.btnOK.PerformClick()
                                                           ' Choosing index 0 and then DH-1 reloads the
                                                           ' element; three layers show the second save updated
                                                           ' DH-1 instead of adding a new element.
                                                           frm.cmbChildEleman.SelectedIndex = 0
                                                           frm.cmbChildEleman.SelectedItem = "DH-1"
                                                           Assert.Equal(3, frm.viewYapiEleman.Items.Count)

                                                           ' From index 0, the first archive entry is chosen.
                                                           ' The checks after the block expect the four-layer
                                                           ' wall as archived, not the three-layer one now
                                                           ' saved.
                                                           frm.cmbChildEleman.SelectedIndex = 0
                                                           FormaYanit(Of frmYapiArsivi)(Sub(a)
                                                                                            a.viewArsivEleman.Items(0).Selected = True
                                                                                            a.btnSelect.PerformClick()
                                                                                        End Sub, AddressOf frm.btnArsivdenSec.PerformClick)
                                                       End Sub)
        Assert.Equal(New String() {"Yapı elemanı arşive eklendi."}, kutular.ToArray)
        Assert.Equal(DUVAR, Katmanlar(frm))
        Assert.Equal("0,531", frm.tbUDegeri.Text)
    End Sub

    <Fact>
    Public Sub Kullanici_tanimli_katman()
        Dim kutular = KutulariYanitla(DialogResult.OK, Sub()
                                                           frm.cmbParentEleman.SelectedIndex = 1
                                                           frm.Button1.PerformClick()
                                                           ' Button1 opens the user-defined layer dialog as a
                                                           ' form owned by the editor, taken here from
                                                           ' OwnedForms(0).
                                                           Dim k As frmKullaniciYapiBileseni = DirectCast(frm.OwnedForms(0), frmKullaniciYapiBileseni)
                                                           k.tbAdi.Text = "Kerpiç"
                                                           k.tbKalinlik.Text = "10"
                                                           k.tbYogunluk.Text = "1500"
                                                           k.tbLambda.Text = "0,5"
                                                           k.tbMu.Text = "10"
                                                           k.cmbYogusma.SelectedIndex = 1
                                                           ' The 10 cm layer with lambda 0,5 adds 0,2; with the
                                                           ' surface terms the total is 0,37, and 1 / 0,37 ≈
                                                           ' 2,703.
                                                           k.btnOK.PerformClick()
                                                           ' 1 / (0,13 + 0,10/0,5 + 0,04)
                                                           Assert.Equal("2,703", frm.tbUDegeri.Text)
                                                           frm.tbAlan.Text = "3"
                                                           frm.btnOK.PerformClick()
                                                       End Sub)
        Assert.Equal(New String() {"Kullanıcı tanımlı yapı bileşeni eklendi."}, kutular.ToArray)
        ' Read back from the database: a layer of no list entry.
        Assert.Equal("KTB", frm.viewYapiEleman.Items(0).Text)
        ' The name and thickness read back are the ones typed into the dialog.
        Assert.Equal("Kerpiç 10", Katmanlar(frm))
        Assert.Equal("2,703", frm.tbUDegeri.Text)
    End Sub

    <Fact>
    Public Sub Durum_bayraklari_kayitta_ve_acilista_kendi_kolonunda()
        ProjeTests.ProjeGir()
        Assert.Empty(KutulariYanitla(DialogResult.OK, Sub()
                                                          DisDuvar()
                                                          frm.tbAlan.Text = "10"
                                                          frm.btnOK.PerformClick()
                                                      End Sub))
        ' The id of the element just saved is taken from the first row of the working table.
        Dim id As String = TALNORIXUtils.TabloGetirInt("TMP_YAPI_ELEMANLARI", "", "", "").Rows(0)("YAPI_ELEMANI_ID").ToString
        ' Only F is set to True while B stays False, so any swap of the two columns would show in
        ' the checks.
        TALNORIXUtils.Degistir("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", id, "LAST_UPDATE_STATU_F", "True")
        ' bayraklar reads the F and B flags of this element from the given table, in that order.
        Dim bayraklar = Function(tablo As String) New String() {TALNORIXUtils.Tekdeger(tablo, "YAPI_ELEMANI_ID", id, "LAST_UPDATE_STATU_F"), TALNORIXUtils.Tekdeger(tablo, "YAPI_ELEMANI_ID", id, "LAST_UPDATE_STATU_B")}
        Dim kaydet As New frmSaveAs
        kaydet.Show()
        ' Saving the project through frmSaveAs, with Yes answered, copies the element into
        ' YAPI_ELEMANLARI.
        KutulariYanitla(DialogResult.Yes, Sub() kaydet.btnOK.PerformClick())
        Assert.Equal({"True", "False"}, bayraklar("YAPI_ELEMANLARI"))
        ' Reopening copies the element back into the working table, where the flags must again
        ' stay in their own columns.
        Assert.Empty(KutulariYanitla(DialogResult.OK, AddressOf TALNORIXUtils.projeRealtoTemp))
        Assert.Equal({"True", "False"}, bayraklar("TMP_YAPI_ELEMANLARI"))
    End Sub

    <Fact>
    Public Sub Iki_basamakli_eleman_no()
        For Each no As String In New String() {"2", "12"}
            ' Two DH elements get ELEMAN_NO 2 and 12 and ids 502 and 5012, each with an area equal
            ' to its number; text values are quoted SQL literals.
            TALNORIXUtils.Kaydet("TMP_YAPI_ELEMANLARI", _
                New ArrayList(New String() {"YAPI_ELEMANI_ID", "PROJE_ID", "ELEMAN_NO", "TIPI", "ALAN", "U_DEGERI", "ALPHA_I", "ALPHA_D", "CEPHE_KAPLAMASI"}), _
                New ArrayList(New String() {"50" & no, "1", "'" & no & "'", "'DH'", "'" & no & "'", "'1'", "'0,13'", "'0,04'", "'0'"}))
        Next
        Assert.Empty(KutulariYanitla(DialogResult.OK, Sub()
                                                          frm.cmbParentEleman.SelectedIndex = 1
                                                          ' Selecting DH-12 must load area 12; an area of 2
                                                          ' would mean the row numbered 2 was read instead.
                                                          frm.cmbChildEleman.SelectedItem = "DH-12"
                                                      End Sub))
        Assert.Equal("12", frm.tbAlan.Text)
    End Sub

    <Fact>
    Public Sub Ad_degistirmede_Enter_yeni_adi_kaydeder()
        Dim kutular = KutulariYanitla(DialogResult.OK, Sub()
                                                           DisDuvar()
                                                           frm.tbAlan.Text = "10"
                                                           frm.btnOK.PerformClick()
                                                           Dim liste As New frmYapiElemanlariList
                                                           liste.Show()
                                                           liste.viewProjeYapi.Items(0).Selected = True
                                                           ' The rename dialog gets the new name followed by an
                                                           ' Enter key, with no OK click.
                                                           FormaYanit(Of frmYapiElemaniDuzelt)(Sub(d)
                                                                                                   d.tbYapiElemani.Text = "Kuzey duvarı"
                                                                                                   ' Enter in the box, as the message loop hands a key down on.
                                                                                                   Dim tus As Message = Message.Create(d.tbYapiElemani.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero)
                                                                                                   d.tbYapiElemani.PreProcessMessage(tus)
                                                                                               End Sub, AddressOf liste.btnAdDegistir.PerformClick)
                                                           liste.Close()
                                                       End Sub)
        Assert.Equal(New String() {"Yeni ad kaydedildi."}, kutular.ToArray)
        ' The new name is stored in TIPI_ADI of the element whose id AppMgr.yapielemaniId holds
        ' after these steps.
        Assert.Equal("Kuzey duvarı", TALNORIXUtils.Tekdeger("TMP_YAPI_ELEMANLARI", "YAPI_ELEMANI_ID", AppMgr.yapielemaniId, "TIPI_ADI"))
    End Sub

    <Fact>
    Public Sub Listede_adi_degisen_pencere_kendi_formunda_acilir()
        ProjeTests.ProjeGir()
        ' A project and a window element are set up through ProjeTests, and the window is the
        ' first row of the list.
        ProjeTests.PencereGir()
        Dim kutular = KutulariYanitla(DialogResult.OK, Sub()
                                                           Dim liste As New frmYapiElemanlariList
                                                           liste.Show()
                                                           liste.viewProjeYapi.Items(0).Selected = True
                                                           FormaYanit(Of frmYapiElemaniDuzelt)(Sub(d)
                                                                                                   d.tbYapiElemani.Text = "Salon penceresi"
                                                                                                   d.btnOK.PerformClick()
                                                                                               End Sub, AddressOf liste.btnAdDegistir.PerformClick)
                                                           liste.viewProjeYapi.Items(0).Selected = True
                                                           liste.btnYapiElemanlarinaGit.PerformClick()
                                                       End Sub)
        Assert.Equal(New String() {"Yeni ad kaydedildi."}, kutular.ToArray)
        ' The window of the list's id: its name in the title, its U value in the form.
        Assert.Equal("Pencere - Salon penceresi", AppMgr.frmPencere.Text)
        ' 2,4 is the window's own U value, which shows the form loaded the element of the listed
        ' id.
        Assert.Equal("2,4", AppMgr.frmPencere.tbUDegeri.Text)
    End Sub

    <Fact>
    Public Sub Listeden_silinen_eleman_secilince_editor_calismayi_surdurur()
        For Each no As String In New String() {"1", "2"}
            ' Two DH elements with ids 501 and 502, both named Duvar, give the list a second row
            ' to delete.
            TALNORIXUtils.Kaydet("TMP_YAPI_ELEMANLARI", _
                New ArrayList(New String() {"YAPI_ELEMANI_ID", "PROJE_ID", "ELEMAN_NO", "TIPI", "ALAN", "U_DEGERI", "ALPHA_I", "ALPHA_D", "CEPHE_KAPLAMASI", "TIPI_ADI"}), _
                New ArrayList(New String() {"50" & no, "1", "'" & no & "'", "'DH'", "'" & no & "'", "'1'", "'0,13'", "'0,04'", "'0'", "'Duvar'"}))
        Next
        ' Every box is answered Yes, including any the delete in the list raises.
        Dim kutular = KutulariYanitla(DialogResult.Yes, Sub()
                                                            frm.cmbParentEleman.SelectedIndex = 1
                                                            ' The element is deleted in the list while the editor still offers it.
                                                            Dim liste As New frmYapiElemanlariList
                                                            liste.Show()
                                                            liste.viewProjeYapi.Items(1).Selected = True
                                                            ' The second row is deleted while the editor's child
                                                            ' list still offers DH-2.
                                                            liste.btnDelete.PerformClick()
                                                            liste.Close()
                                                            ' Selecting the deleted DH-2 raises the third box,
                                                            ' which must start with "İşleme Devam Edilemiyor".
                                                            frm.cmbChildEleman.SelectedItem = "DH-2"
                                                            ' Switching the parent away and back rebuilds the
                                                            ' child list, which the checks below expect to hold
                                                            ' only "Yeni" and DH-1.
                                                            frm.cmbParentEleman.SelectedIndex = 2
                                                            frm.cmbParentEleman.SelectedIndex = 1
                                                            frm.cmbChildEleman.SelectedItem = "DH-1"
                                                        End Sub)
        Assert.Equal(3, kutular.Count)
        Assert.StartsWith("İşleme Devam Edilemiyor", kutular(2))
        Assert.Equal(New Object() {"Yeni", "DH-1"}, frm.cmbChildEleman.Items.Cast(Of Object).ToArray)
        ' DH-1 still loads after the failure, with its area of 1.
        Assert.Equal("1", frm.tbAlan.Text)
    End Sub

    <Fact>
    Public Sub Arsivden_silerken_veritabani_yoksa_liste_bosalir()
        ' The user database path is kept so the file can be moved away and then put back.
        Dim veri As String = AppMgr.userDB
        Dim kutular As List(Of String)
        ' -1 means the archive list was never counted, so the expected 0 has to come from inside
        ' the dialog.
        Dim satir As Integer = -1
        Try
            kutular = KutulariYanitla(DialogResult.OK, Sub()
                                                           DisDuvar()
                                                           FormaYanit(Of frmArsivAd)(Sub(a)
                                                                                         a.tbArsivAdi.Text = "Yalıtımlı tuğla duvar"
                                                                                         a.btnOK.PerformClick()
                                                                                     End Sub, AddressOf frm.btnArsiveEkle.PerformClick)
                                                           FormaYanit(Of frmYapiArsivi)(Sub(a)
                                                                                            a.viewArsivEleman.Items(0).Selected = True
                                                                                            ' The database file is renamed while the archive
                                                                                            ' dialog is open, so the delete cannot reach it.
                                                                                            File.Move(veri, veri & ".yok")
                                                                                            a.btnDelete.PerformClick()
                                                                                            ' After the failed delete, the archive list must be
                                                                                            ' empty.
                                                                                            satir = a.viewArsivEleman.Items.Count
                                                                                            a.btnCancel.PerformClick()
                                                                                        End Sub, AddressOf frm.btnArsivdenSec.PerformClick)
                                                       End Sub)
        Finally
            ' The file is put back even when a step inside fails, and before any check runs, so
            ' later tests find the database in place.
            File.Move(veri & ".yok", veri)
        End Try
        ' Four boxes appear in all; the last is the failure message from the delete.
        Assert.Equal(4, kutular.Count)
        Assert.StartsWith("İşleme Devam Edilemiyor", kutular(3))
        Assert.Equal(0, satir)
    End Sub

End Class
