<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuProje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuYeniProje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProjeAc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKaydet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFarkliKaydet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProjeKapat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCikis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuYapi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuYeniYapiElemani As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuYapiElemanlariList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPencere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKapi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDogalHavalandirma As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMekanikHavalandirma As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHesap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQDegeri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRaporListesi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAyarlar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUyariList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuYardim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTavsiyeU As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTavsiyePencereU As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContact As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuProje = New System.Windows.Forms.ToolStripMenuItem("Proje")
        Me.mnuYeniProje = New System.Windows.Forms.ToolStripMenuItem("Yeni Proje...")
        Me.mnuProjeAc = New System.Windows.Forms.ToolStripMenuItem("Proje Aç...")
        Me.mnuKaydet = New System.Windows.Forms.ToolStripMenuItem("Kaydet")
        Me.mnuFarkliKaydet = New System.Windows.Forms.ToolStripMenuItem("Farklı Kaydet...")
        Me.mnuProjeKapat = New System.Windows.Forms.ToolStripMenuItem("Projeyi Kapat")
        Me.mnuCikis = New System.Windows.Forms.ToolStripMenuItem("Çıkış")
        Me.mnuYapi = New System.Windows.Forms.ToolStripMenuItem("Yapı Elemanları")
        Me.mnuYeniYapiElemani = New System.Windows.Forms.ToolStripMenuItem("Yeni Yapı Elemanı...")
        Me.mnuYapiElemanlariList = New System.Windows.Forms.ToolStripMenuItem("Yapı Elemanları Listesi...")
        Me.mnuPencere = New System.Windows.Forms.ToolStripMenuItem("Pencere...")
        Me.mnuKapi = New System.Windows.Forms.ToolStripMenuItem("Kapı...")
        Me.mnuDogalHavalandirma = New System.Windows.Forms.ToolStripMenuItem("Doğal Havalandırma...")
        Me.mnuMekanikHavalandirma = New System.Windows.Forms.ToolStripMenuItem("Mekanik Havalandırma...")
        Me.mnuHesap = New System.Windows.Forms.ToolStripMenuItem("Hesaplama")
        Me.mnuQDegeri = New System.Windows.Forms.ToolStripMenuItem("Yıllık Isıtma Enerjisi (Q)...")
        Me.mnuRaporListesi = New System.Windows.Forms.ToolStripMenuItem("Raporlar...")
        Me.mnuAyarlar = New System.Windows.Forms.ToolStripMenuItem("Ayarlar")
        Me.mnuUyariList = New System.Windows.Forms.ToolStripMenuItem("Uyarı Mesajları...")
        Me.mnuYardim = New System.Windows.Forms.ToolStripMenuItem("Yardım")
        Me.mnuTavsiyeU = New System.Windows.Forms.ToolStripMenuItem("Tavsiye Edilen U Değerleri...")
        Me.mnuTavsiyePencereU = New System.Windows.Forms.ToolStripMenuItem("Pencere U Değerleri...")
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem("Hakkında...")
        Me.mnuContact = New System.Windows.Forms.ToolStripMenuItem("İletişim...")
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProje, Me.mnuYapi, Me.mnuHesap, Me.mnuAyarlar, Me.mnuYardim})
        Me.mnuProje.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuYeniProje, Me.mnuProjeAc, Me.mnuKaydet, Me.mnuFarkliKaydet, Me.mnuProjeKapat, Me.mnuCikis})
        Me.mnuYapi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuYeniYapiElemani, Me.mnuYapiElemanlariList, Me.mnuPencere, Me.mnuKapi, Me.mnuDogalHavalandirma, Me.mnuMekanikHavalandirma})
        Me.mnuHesap.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuQDegeri, Me.mnuRaporListesi})
        Me.mnuAyarlar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUyariList})
        Me.mnuYardim.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTavsiyeU, Me.mnuTavsiyePencereU, Me.mnuAbout, Me.mnuContact})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'pnlFooter
        '
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(800, 24)
        '
        'frmMain
        '
        Me.ClientSize = New System.Drawing.Size(800, 560)
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = False
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Isı Yalıtımı Programı"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
