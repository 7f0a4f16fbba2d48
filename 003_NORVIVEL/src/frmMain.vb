''' <summary>
''' The program's main window: its menu opens the forms and runs the project commands.
''' </summary>
Public Class frmMain

    Private Shared mesajlar As DataTable

    ''' <summary>
    ''' Runs inside AppMgr's type initializer (AppMgr.frmMain), so it touches neither AppMgr nor a database.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal arg() As String)
        InitializeComponent()
        ' The UI thread stores and reads numbers in the same culture as the report threads.
        Threading.Thread.CurrentThread.CurrentCulture = AppMgr.ci
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.pnlFooter.BackColor = AppMgr.colorFooter
        ' The TMP tables hold the open project; at the start none is open.
        TALNORIXUtils.deleteTemp()
    End Sub

    ''' <summary>
    ''' The commands that work on the open project are enabled only while one is open (TMP_PROJE holds it).
    ''' </summary>
    Private Sub menu_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuProje.DropDownOpening, mnuYapi.DropDownOpening, mnuHesap.DropDownOpening
        Dim acik As Boolean = TALNORIXUtils.Tekdeger("TMP_PROJE", "PROJE_ID", "1", "PROJE_ID") <> "-1"
        For Each m As ToolStripMenuItem In New ToolStripMenuItem() {mnuKaydet, mnuFarkliKaydet, mnuProjeKapat, mnuYeniYapiElemani, mnuYapiElemanlariList, mnuPencere, mnuKapi, mnuDogalHavalandirma, mnuMekanikHavalandirma, mnuQDegeri, mnuRaporListesi}
            m.Enabled = acik
        Next
    End Sub

    ''' <summary>
    ''' Shows message no of the MESAJ table, with ek in place of {0}. A question returns 1 for Yes; a
    ''' message the user muted (and that is not mandatory) is not shown and returns 1.
    ''' </summary>
    Public Shared Function mesajVer(ByVal no As String, ByVal soru As Boolean, ByVal p3 As Boolean, ByVal ek As String) As Integer
        If mesajlar Is Nothing OrElse AppMgr.mesajlarYenilendimi Then
            mesajlar = TALNORIXUtils.selectMesaj()
            AppMgr.mesajlarYenilendimi = False
        End If
        Dim satir() As DataRow = mesajlar.Select("MESAJ_NO = " & CInt(no))
        If satir.Length = 0 Then Return 1
        If Not CBool(satir(0)("MESAJ_STATU")) AndAlso Not CBool(satir(0)("MESAJ_GERCEK_STATU")) Then Return 1
        Dim metin As String = String.Format(satir(0)("MESAJ_METNI").ToString, ek)
        If soru Then
            If MessageBox.Show(metin, "Isı Yalıtımı Programı", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then Return 1
            Return 0
        End If
        MessageBox.Show(metin, "Isı Yalıtımı Programı", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return 1
    End Function

    ''' <summary>
    ''' Refreshes the main window after the project was stored under another id or name.
    ''' </summary>
    Public Shared Sub olayitetikle(ByVal s As String)
        If Not TALNORIXUtils.kayitHatasi Then TALNORIXUtils.KayitDegisti_reset()
        AppMgr.frmMain.Text = "Isı Yalıtımı Programı - " & AppMgr.projeAdi
    End Sub

    ''' <summary>
    ''' Shows frm owned by the main window, or brings it forward when it is shown already.
    ''' </summary>
    Private Sub formGoster(ByVal frm As Form)
        If frm.Visible Then
            frm.Activate()
        Else
            AppMgr.frmMain.AddOwnedForm(frm)
            frm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Save As is a dialog of the open project: no other command runs while it is open.
    ''' </summary>
    Private Sub farkliKaydet()
        AppMgr.frmSaveAs = New frmSaveAs
        AppMgr.frmSaveAs.ShowDialog(Me)
        AppMgr.frmSaveAs.Dispose()
    End Sub

    ''' <summary>
    ''' Before the open project is left: asks whether to save its unsaved changes; Yes saves it as Kaydet does.
    ''' False when the project is still unsaved after a Yes (Save As cancelled): then the command stops.
    ''' </summary>
    Private Function degisiklikleriSor() As Boolean
        If TALNORIXUtils.KayitDegistimi() AndAlso mesajVer("28", True, False, AppMgr.projeAdi) = 1 Then
            mnuKaydet_Click(mnuKaydet, EventArgs.Empty)
            Return Not TALNORIXUtils.KayitDegistimi()
        End If
        Return True
    End Function

    ''' <summary>
    ''' Runs a project command on a worker thread while progresbar shows its progress.
    ''' </summary>
    Private Sub ilerleyerekCalistir(ByVal yazi As String, ByVal islem As Threading.ThreadStart)
        Dim pb As New progresbar
        pb.ValueUst_yazi = yazi
        pb.ValueAlt_yazi = AppMgr.projeAdi
        pb.ValueUst = 100
        pb.Show(Me)
        Dim t As New Threading.Thread(islem)
        t.CurrentCulture = AppMgr.ci
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        Do While t.IsAlive
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        pb.Close()
    End Sub

    ''' <summary>
    ''' Opens the saved project id: its rows are copied into the TMP tables.
    ''' </summary>
    Public Sub projeAc(ByVal id As String)
        If Not degisiklikleriSor() Then Exit Sub
        TALNORIXUtils.closeAllForms()
        AppMgr.projectId = id
        AppMgr.projeAdi = TALNORIXUtils.Tekdeger("PROJE", "PROJE_ID", id, "PROJE_ADI")
        ilerleyerekCalistir("Proje açılıyor", AddressOf TALNORIXUtils.projeRealtoTemp)
        TALNORIXUtils.KayitDegisti_reset()
    End Sub

    Private Sub mnuYeniProje_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuYeniProje.Click
        If Not degisiklikleriSor() Then Exit Sub
        If AppMgr.frmProje Is Nothing OrElse AppMgr.frmProje.IsDisposed Then AppMgr.frmProje = New frmProje
        formGoster(AppMgr.frmProje)
    End Sub

    Private Sub mnuProjeAc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuProjeAc.Click
        If AppMgr.frmProjeList Is Nothing OrElse AppMgr.frmProjeList.IsDisposed Then AppMgr.frmProjeList = New frmProjeList
        formGoster(AppMgr.frmProjeList)
    End Sub

    Private Sub mnuKaydet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuKaydet.Click
        ' A project that was never saved has no id of its own yet: it gets one through Save As.
        If AppMgr.projectId = "0" Then
            farkliKaydet()
        Else
            ilerleyerekCalistir("Proje kaydediliyor", AddressOf TALNORIXUtils.saveProje)
            If Not TALNORIXUtils.kayitHatasi Then TALNORIXUtils.KayitDegisti_reset()
        End If
    End Sub

    Private Sub mnuFarkliKaydet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFarkliKaydet.Click
        farkliKaydet()
    End Sub

    Private Sub mnuProjeKapat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuProjeKapat.Click
        If Not degisiklikleriSor() Then Exit Sub
        TALNORIXUtils.closeAllForms()
        TALNORIXUtils.deleteTemp()
        AppMgr.projectId = "0"
        AppMgr.projeAdi = ""
        Me.Text = "Isı Yalıtımı Programı"
    End Sub

    Private Sub mnuCikis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCikis.Click
        Me.Close()
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = Not degisiklikleriSor()
    End Sub

    Private Sub mnuYeniYapiElemani_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuYeniYapiElemani.Click
        AppMgr.blnYapiListesindenSec = False
        If AppMgr.frmYapiElemanlari Is Nothing OrElse AppMgr.frmYapiElemanlari.IsDisposed Then AppMgr.frmYapiElemanlari = New frmYapiElemanlari
        formGoster(AppMgr.frmYapiElemanlari)
    End Sub

    Private Sub mnuYapiElemanlariList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuYapiElemanlariList.Click
        If AppMgr.frmYapiElemanlariList Is Nothing OrElse AppMgr.frmYapiElemanlariList.IsDisposed Then AppMgr.frmYapiElemanlariList = New frmYapiElemanlariList
        formGoster(AppMgr.frmYapiElemanlariList)
    End Sub

    Private Sub mnuPencere_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPencere.Click
        AppMgr.blnPencereListesindenSec = False
        If AppMgr.frmPencere Is Nothing OrElse AppMgr.frmPencere.IsDisposed Then AppMgr.frmPencere = New frmPencere
        formGoster(AppMgr.frmPencere)
    End Sub

    Private Sub mnuKapi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuKapi.Click
        AppMgr.blnKapiListesindenSec = False
        If AppMgr.frmKapi Is Nothing OrElse AppMgr.frmKapi.IsDisposed Then AppMgr.frmKapi = New frmKapi
        formGoster(AppMgr.frmKapi)
    End Sub

    Private Sub mnuDogalHavalandirma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDogalHavalandirma.Click
        If AppMgr.frmDogalHavalandirma Is Nothing OrElse AppMgr.frmDogalHavalandirma.IsDisposed Then AppMgr.frmDogalHavalandirma = New frmDogalHavalandirma
        formGoster(AppMgr.frmDogalHavalandirma)
    End Sub

    Private Sub mnuMekanikHavalandirma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMekanikHavalandirma.Click
        If AppMgr.frmMekanikHavalandirma Is Nothing OrElse AppMgr.frmMekanikHavalandirma.IsDisposed Then AppMgr.frmMekanikHavalandirma = New frmMekanikHavalandirma
        formGoster(AppMgr.frmMekanikHavalandirma)
    End Sub

    Private Sub mnuQDegeri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuQDegeri.Click
        ' The window computes in its Load: a new one shows the project as it is now.
        If AppMgr.frmQDegeri IsNot Nothing Then AppMgr.frmQDegeri.Close()
        AppMgr.frmQDegeri = New frmQDegeri
        formGoster(AppMgr.frmQDegeri)
    End Sub

    Private Sub mnuRaporListesi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRaporListesi.Click
        If AppMgr.frmRaporListesi Is Nothing OrElse AppMgr.frmRaporListesi.IsDisposed Then AppMgr.frmRaporListesi = New frmRaporListesi
        formGoster(AppMgr.frmRaporListesi)
    End Sub

    Private Sub mnuUyariList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuUyariList.Click
        If AppMgr.frmUyariList Is Nothing OrElse AppMgr.frmUyariList.IsDisposed Then AppMgr.frmUyariList = New frmUyariList
        formGoster(AppMgr.frmUyariList)
    End Sub

    Private Sub mnuTavsiyeU_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTavsiyeU.Click
        If AppMgr.frmTavsiyeU Is Nothing OrElse AppMgr.frmTavsiyeU.IsDisposed Then AppMgr.frmTavsiyeU = New frmTavsiyeU
        formGoster(AppMgr.frmTavsiyeU)
    End Sub

    Private Sub mnuTavsiyePencereU_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTavsiyePencereU.Click
        If AppMgr.frmTavsiyePencereU Is Nothing OrElse AppMgr.frmTavsiyePencereU.IsDisposed Then AppMgr.frmTavsiyePencereU = New frmTavsiyePencereU
        formGoster(AppMgr.frmTavsiyePencereU)
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        If AppMgr.frmAbout Is Nothing OrElse AppMgr.frmAbout.IsDisposed Then AppMgr.frmAbout = New frmAbout
        formGoster(AppMgr.frmAbout)
    End Sub

    Private Sub mnuContact_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuContact.Click
        If AppMgr.frmContact Is Nothing OrElse AppMgr.frmContact.IsDisposed Then AppMgr.frmContact = New frmContact
        formGoster(AppMgr.frmContact)
    End Sub

End Class
