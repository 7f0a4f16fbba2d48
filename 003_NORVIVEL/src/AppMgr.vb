''' <summary>
''' Holds the program's shared state as Shared fields: form references, record IDs kept as strings,
''' database file paths, calculation inputs and results, tables, and Boolean flags that any form can
''' read or change. Main starts the Windows Forms message loop on the frmMain instance, and only
''' returns once that form closes. AktiveSirasinaKoy keeps an ordered list of forms in which the
''' most recently passed form is always last. Nothing here synchronizes access, so every reader and
''' writer shares the same values.
''' </summary>
Public Class AppMgr

    ''' <summary>
    ''' This instance is created when the class is first touched. Main(arg) puts the running main
    ''' window in its place.
    ''' </summary>
    Public Shared frmMain As New frmMain
    ''' <summary>
    ''' These fields are declared without New, so they stay Nothing until some code assigns them;
    ''' only frmMain gets an instance at class initialization.
    ''' </summary>
    Public Shared frmContact As frmContact
    Public Shared frmArsivAd As frmArsivAd
    Public Shared frmDizayn As frmDizayn
    Public Shared frmDogalHavalandirma As frmDogalHavalandirma
    Public Shared frmExport As frmExport
    Public Shared frmMessage As frmMessage
    Public Shared frmImport As frmImport
    Public Shared frmKapi As frmKapi
    Public Shared frmKullanici As frmKullanici
    Public Shared frmKullaniciYapiBileseni As frmKullaniciYapiBileseni
    Public Shared frmMekanikHavalandirma As frmMekanikHavalandirma
    Public Shared frmPencere As frmPencere
    Public Shared frmProje As frmProje
    Public Shared frmYogusmaOzellikleri As frmYogusmaOzellikleri
    Public Shared frmProjeList As frmProjeList
    Public Shared frmQDegeri As frmQDegeri
    Public Shared frmRaporListesi As frmRaporListesi
    Public Shared frmYapiArsivi As frmYapiArsivi
    Public Shared frmYapiElemanlari As frmYapiElemanlari
    Public Shared frmYapiElemanlariList As frmYapiElemanlariList
    Public Shared frmSaveAs As frmSaveAs
    Public Shared frmLibrary As frmLibrary
    Public Shared frmAbout As frmAbout
    Public Shared frmUyariList As frmUyariList
    Public Shared frmTavsiyePencereU As frmTavsiyePencereU
    Public Shared frmTavsiyeU As frmTavsiyeU
    Public Shared frmYogusmaGrafikYeni As frmYogusmaGrafikYeni
    Public Shared deneme As String = ""
    ''' <summary>
    ''' A bound of 12 gives 13 elements, indices 0 through 12; KullaniciBilesen(9) likewise has 10.
    ''' </summary>
    Public Shared YogusmaMesaj(12) As String
    ''' <summary>
    ''' The integer 0 is converted implicitly, so this holds the string "0".
    ''' </summary>
    Private Shared mesaj As String = 0
    Public Shared anaMesaj As String = ""

    ''' <summary>
    ''' projectId starts at "0", while the two related IDs start at "1".
    ''' </summary>
    Public Shared projectId As String = "0"
    Public Shared projectId_gecici As String = "1"
    Public Shared projectId_gercek As String = "1"

    Public Shared yapielemaniId_gecici As String = "1"
    Public Shared yapielemaniId As String = "1"

    Public Shared pencereId_gecici As String = "1"
    ''' <summary>
    ''' BaseDirectory normally ends with a path separator, so plain concatenation puts both database
    ''' files in the application folder.
    ''' </summary>
    Public Shared mainDB As String = System.AppDomain.CurrentDomain.BaseDirectory & "NORVIVELMain.mdb"
    Public Shared userDB As String = System.AppDomain.CurrentDomain.BaseDirectory & "NORVIVELData.mdb"
    Public Shared brutHacim As String = ""
    Public Shared defaultpix As String = "/pix/KTB.jpg"
    ''' <summary>
    ''' With no As clause this field is typed Object; projectTemp and blnYogusmaTabloLoad are the
    ''' same.
    ''' </summary>
    Public Shared arsivAdi = ""
    Public Shared tarih As String = ""
    Public Shared havalandirma As String = ""
    ''' <summary>
    ''' Like mesaj, these two hold "0" through implicit conversion, while the two fields below store
    ''' their values as decimal strings with a period.
    ''' </summary>
    Public Shared alphai As String = 0
    Public Shared alphad As String = 0
    Public Shared alphai_yogusma As String = "0.25"
    Public Shared alphad_yogusma As String = "0.04"
    Public Shared binaAdi As String = ""
    Public Shared il As String = ""
    Public Shared tavan As String = ""
    Public Shared kurulusAd As String = ""
    Public Shared kurulusAdres1 As String = ""
    Public Shared kurulusAdres2 As String = ""
    Public Shared kurulusTel As String = ""
    Public Shared kurulusFaks As String = ""
    Public Shared kurulusEPosta As String = ""
    Public Shared projeAdi As String = ""
    Public Shared yapiElemaniAdi As String = ""
    Public Shared yapiElemaniListSecili As String = "0"
    Public Shared KullaniciBilesen(9) As String
    Public Shared ValueAlt_yazi As String = "0"
    Public Shared pencereAdi As String = "0"
    Public Shared KapiAdi As String = "0"
    Public Shared TDisDizi As New ArrayList
    Public Shared yDisBagilNemDizi As New ArrayList
    Public Shared AktifForm As New ArrayList
    Public Shared uDegeriTersiRT As New ArrayList
    Public Shared dtYapiEleman As New DataTable
    Public Shared dtYogusmaCizelge As New DataTable
    Public Shared dtYogusma As New DataTable
    Public Shared dtBuharlasma As New DataTable
    Public Shared tabloYapiElemanlari As New DataTable
    Public Shared dtTopluHesap As New DataTable
    Public Shared dsYogusmaCizelge As New DataSet
    Public Shared dsYogusmaBasincSicaklik As New DataSet
    Public Shared Ti As Integer = 19
    Public Shared selectedArsivId As Integer = 0
    Public Shared bolge As Integer = 0
    ''' <summary>
    ''' Passing False for useUserOverride makes this culture ignore the user's regional settings, so
    ''' its decimal separator stays a period.
    ''' </summary>
    Public Shared ci As New Globalization.CultureInfo("en-US", False)
    ''' <summary>
    ''' A NumberFormatInfo made with New is culture-independent and writable, not tied to the
    ''' current thread's culture.
    ''' </summary>
    Public Shared nfi As New Globalization.NumberFormatInfo
    ''' <summary>
    ''' Alpha 255 makes the color fully opaque.
    ''' </summary>
    Public Shared colorFooter As Color = Color.FromArgb(255, 12, 67, 158)

    Public Shared netAlan As Double = 0
    Public Shared uDegeriGecici As Double = 0
    Public Shared uDegeri As Double = 0
    Public Shared yBagilIc As Double = 0
    Public Shared yBagilDis As Double = 0
    Public Shared bBagilIc As Double = 0
    Public Shared bBagilDis As Double = 0
    Public Shared yDoymusBasincIc As Double = 0
    Public Shared yDoymusBasincDis As Double = 0
    Public Shared PencereUdegeri As Double = 0
    Public Shared ozgulIsiKaybi As Double = 0

    Public Shared fiIc As Double = 0
    Public Shared ValueAlt As Integer = 0
    Public Shared yogusmaSure As Double = 0
    Public Shared buharlasmaSure As Double = 0
    Public Shared qDegeri As Double = 0
    Public Shared dizaynKyt As Boolean = True
    Public Shared toolbar As Boolean = True
    Public Shared export As Boolean = True
    Public Shared import As Boolean = True
    Public Shared yogusma1 As Boolean = True
    Public Shared camalama_kucukmu As Boolean = True
    Public Shared newProject As Boolean = True
    Public Shared projectTemp = False
    Public Shared mesajlarYenilendimi As Boolean = False
    Public Shared blnProje As Boolean = True
    Public Shared blnKullaniciBilesen As Boolean = False
    Public Shared blnArsivAdEkle As Boolean = False
    Public Shared blnArsivdenSec As Boolean = False
    Public Shared blnYapiListesindenSec As Boolean = False
    Public Shared blnPencereListesindenSec As Boolean = False
    Public Shared blnKapiListesindenSec As Boolean = False
    Public Shared blnYogusmaTabloLoad = True
    Public Shared projeGiris As Boolean = False
    Public Shared dizaynGiris As Boolean = False
    Public Shared ilkGiris As Boolean = False
    Public Shared dogal_mekanik As Boolean = False
    Public Shared yogusmaKolon1 As Boolean = True
    Public Shared yogusmaKolon2 As Boolean = True
    Public Shared ekran As Boolean = True
    Public Shared uc_derece As Boolean = True
    Public Shared DizaynZorla As Boolean = False
    ''' <summary>
    ''' mesaj_getir matches this signature, so AddressOf mesaj_getir can be passed as a temcilci.
    ''' </summary>
    Public Delegate Function temcilci(ByVal deger As String) As String
    ''' <summary>
    ''' Instance method: passes the shared mesaj ("0" unless changed) to the delegate and discards
    ''' the result.
    ''' </summary>
    Private Sub Metod1(ByVal t As temcilci)
        t.Invoke(AppMgr.mesaj)
    End Sub

    ''' <summary>
    ''' Replaces the frmMain made at field initialization with one built from the arguments.
    ''' Application.Run blocks until that form closes.
    ''' </summary>
    Public Shared Sub Main(ByVal arg() As String)
        AppMgr.frmMain = New frmMain(arg)
        AppMgr.frmMain.Show()
        System.Windows.Forms.Application.Run(AppMgr.frmMain)
    End Sub

    ''' <summary>
    ''' Unlike the other overload, this reuses the frmMain made at field initialization and never
    ''' reads s.
    ''' </summary>
    Public Shared Sub Main(ByVal parametre() As String, ByVal s As Short)
        AppMgr.deneme = "parametre"
        AppMgr.frmMain.Show()

        System.Windows.Forms.Application.Run(AppMgr.frmMain)
    End Sub

    ''' <summary>
    ''' Returns its argument unchanged, e.g. "0" gives "0".
    ''' </summary>
    Public Shared Function mesaj_getir(ByVal deger As String) As String
        Return deger
    End Function

    ''' <summary>
    ''' Moves the form to the end, or appends it if it is new, so each form appears at most once.
    ''' Example: [A, B, C] with A gives [B, C, A]. Contains and Remove match by Equals, which for
    ''' forms means the same instance.
    ''' </summary>
    Public Shared Sub AktiveSirasinaKoy(ByVal form As Form)
        If AktifForm.Contains(form) Then
            AktifForm.Remove(form)
        End If

        AktifForm.Add(form)
    End Sub

    ''' <summary>
    ''' Instance method, so callers need an AppMgr object; it returns the same folder that the
    ''' database paths above start with.
    ''' </summary>
    Public Function App_Path() As String
        Return System.AppDomain.CurrentDomain.BaseDirectory
    End Function

End Class
