''' <summary>
''' The main window's project commands: Save As, the question before unsaved changes are left, the Q window.
''' </summary>
Public Class AnaPencereTests
    Implements IDisposable

    ''' <summary>
    ''' Holds the main window AppMgr pointed to before this test, so Dispose can put it back for the
    ''' tests that follow.
    ''' </summary>
    Private onceki As frmMain = AppMgr.frmMain
    Private ana As New frmMain(New String() {})

    Public Sub New()
        ' Rebuilds both databases before the window is shown and becomes the main window that the
        ' menu commands reach.
        VeritabaniYenile()
        ' The commands and their dialogs reach the main window through AppMgr.frmMain, so it must
        ' point at ana before any click.
        AppMgr.frmMain = ana
        ana.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clears the unsaved-changes flag first, because closing the main window with unsaved
        ' changes shows the save question, as the Yeni_proje test shows.
        TALNORIXUtils.KayitDegisti_reset()
        ana.Close()
        AppMgr.frmMain = onceki
    End Sub

    <Fact>
    Public Sub Farkli_kaydet_acikken_baska_komut_calismaz()
        ProjeTests.ProjeGir()
        Dim modal As Boolean = False
        ' Save As blocks the click until it closes, so its modal state is read inside the timer's
        ' answer, before Vazgeç closes it.
        FormaYanit(Of frmSaveAs)(Sub(s)
                                     modal = s.Modal
                                     s.btnCancel.PerformClick()
                                 End Sub, AddressOf ana.mnuFarkliKaydet.PerformClick)
        Assert.True(modal)
        ' Once Save As is cancelled, AppMgr no longer holds it.
        Assert.Null(AppMgr.frmSaveAs)
    End Sub

    <Fact>
    Public Sub Kaydedilmemis_degisiklikte_sorar_evet_kaydeder()
        ProjeTests.ProjeGir()
        ' Answering No closes the project unsaved: TMP_PROJE returns to "-1" and PROJE stays
        ' empty.
        Dim kutular = KutulariYanitla(DialogResult.No, AddressOf ana.mnuProjeKapat.PerformClick)
        Assert.Equal(New String() {"""Konut A"" projesinde kaydedilmemiş değişiklikler var. Önce kaydetmek istiyor musunuz?"}, kutular.ToArray)
        Assert.Equal("-1", TALNORIXUtils.Tekdeger("TMP_PROJE", "PROJE_ID", "1", "PROJE_ADI"))
        Assert.Equal(0, TALNORIXUtils.TabloGetirInt("PROJE", "", "", "").Rows.Count)

        ProjeTests.ProjeGir()
        ' With the flag cleared, the same command closes the project without asking.
        TALNORIXUtils.KayitDegisti_reset()
        Assert.Empty(KutulariYanitla(DialogResult.No, AddressOf ana.mnuProjeKapat.PerformClick))

        ' Yes: a project never saved goes through Save As, as Kaydet does.
        ProjeTests.ProjeGir()
        ' The outer timer answers the question with Yes; the inner one waits for the Save As
        ' window that the answer opens.
        KutulariYanitla(DialogResult.Yes, Sub() FormaYanit(Of frmSaveAs)(Sub(s)
                                                                              s.tbProjeAdi.Text = "Konut B"
                                                                              s.btnOK.PerformClick()
                                                                          End Sub, AddressOf ana.mnuProjeKapat.PerformClick))
        Assert.Equal("Konut B", TALNORIXUtils.TabloGetirInt("PROJE", "", "", "").Rows(0)("PROJE_ADI"))
        Assert.Equal("-1", TALNORIXUtils.Tekdeger("TMP_PROJE", "PROJE_ID", "1", "PROJE_ADI"))
    End Sub

    <Fact>
    Public Sub Yeni_proje_sorar_evetten_sonra_vazgecilen_kayit_projeyi_acik_tutar()
        ProjeTests.ProjeGir()
        Assert.Single(KutulariYanitla(DialogResult.No, AddressOf ana.mnuYeniProje.PerformClick))
        Assert.True(AppMgr.frmProje.Visible)
        AppMgr.frmProje.Close()

        ' Yes, then Vazgeç in Save As: neither Projeyi Kapat nor closing the main window leaves the project.
        For Each komut As Action In New Action() {AddressOf ana.mnuProjeKapat.PerformClick, AddressOf ana.Close}
            KutulariYanitla(DialogResult.Yes, Sub() FormaYanit(Of frmSaveAs)(Sub(s) s.btnCancel.PerformClick(), komut))
            Assert.Equal("Konut A", TALNORIXUtils.Tekdeger("TMP_PROJE", "PROJE_ID", "1", "PROJE_ADI"))
            Assert.True(ana.Visible)
        Next
        Assert.Equal(0, TALNORIXUtils.TabloGetirInt("PROJE", "", "", "").Rows.Count)
    End Sub

    <Fact>
    Public Sub Kaydet_basarisizsa_degisiklik_kaydedilmemis_kalir()
        ProjeTests.ProjeGir()
        ' A first Save As under the entered name saves the project and clears the flag.
        KutulariYanitla(DialogResult.Yes, Sub() FormaYanit(Of frmSaveAs)(Sub(s) s.btnOK.PerformClick(), AddressOf ana.mnuFarkliKaydet.PerformClick))
        Assert.False(TALNORIXUtils.KayitDegistimi())
        ' A door the save cannot read: Kaydet shows the error and the project stays unsaved.
        ProjeTests.KapiGir()
        ' A NULL door type makes the door row unreadable for the save.
        TALNORIXUtils.Degistir("TMP_KAPI", "PROJE_ID", "1", "KAPI_TIPI", "NULL")
        ' OK dismisses the error box that Kaydet shows.
        KutulariYanitla(DialogResult.OK, AddressOf ana.mnuKaydet.PerformClick)
        Assert.True(TALNORIXUtils.KayitDegistimi())
    End Sub

    <Fact>
    Public Sub Q_degeri_yeniden_secilince_projeyi_yeniden_hesaplar()
        ProjeTests.ProjeGir()
        ' Opened before any door, the Q window gives a value to compare against.
        ana.mnuQDegeri.PerformClick()
        Dim once As String = AppMgr.frmQDegeri.lblQDegeri.Text
        ProjeTests.KapiGir()
        ana.mnuQDegeri.PerformClick()
        Assert.NotEqual(once, AppMgr.frmQDegeri.lblQDegeri.Text)
        ' The label shows calcQDegeri's first element with a comma as the decimal separator.
        Assert.Equal(TALNORIXUtils.noktaToVirgul(TALNORIXUtils.calcQDegeri("0")(0)), AppMgr.frmQDegeri.lblQDegeri.Text)
    End Sub

End Class
