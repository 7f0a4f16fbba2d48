<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProje
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbProjeAdi As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbBinaAdi As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbSahibi As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbAdaParsel As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbSokakNo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbSemt As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbIlce As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbIl As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbBrutHacim As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbIcSicaklik As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbTavan As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbBinaTipi As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbYakit As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbHavalandirma As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents dtpTarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbAdiSoyadi As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tbMeslegi As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tbSicilNo As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents tbKurulusu As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tbAdres1 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tbAdres2 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents tbTelefon As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents tbFaks As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents tbEPosta As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents tbWebAdresi As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents tbKatAdedi As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbProjeAdi = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbBinaAdi = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbSahibi = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbAdaParsel = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbSokakNo = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbSemt = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbIlce = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmbIl = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.tbBrutHacim = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.tbIcSicaklik = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbTavan = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbBinaTipi = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbYakit = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmbHavalandirma = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.dtpTarih = New System.Windows.Forms.DateTimePicker
        Me.Label16 = New System.Windows.Forms.Label
        Me.tbAdiSoyadi = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.tbMeslegi = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.tbSicilNo = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.tbKurulusu = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.tbAdres1 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.tbAdres2 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.tbTelefon = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.tbFaks = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.tbEPosta = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.tbWebAdresi = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.tbKatAdedi = New System.Windows.Forms.TextBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.pnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Proje Adı"
        '
        'tbProjeAdi
        '
        Me.tbProjeAdi.Location = New System.Drawing.Point(176, 10)
        Me.tbProjeAdi.Name = "tbProjeAdi"
        Me.tbProjeAdi.Size = New System.Drawing.Size(200, 20)
        Me.tbProjeAdi.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Bina Adı"
        '
        'tbBinaAdi
        '
        Me.tbBinaAdi.Location = New System.Drawing.Point(176, 38)
        Me.tbBinaAdi.Name = "tbBinaAdi"
        Me.tbBinaAdi.Size = New System.Drawing.Size(200, 20)
        Me.tbBinaAdi.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Bina Sahibi"
        '
        'tbSahibi
        '
        Me.tbSahibi.Location = New System.Drawing.Point(176, 66)
        Me.tbSahibi.Name = "tbSahibi"
        Me.tbSahibi.Size = New System.Drawing.Size(200, 20)
        Me.tbSahibi.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(12, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Ada / Parsel"
        '
        'tbAdaParsel
        '
        Me.tbAdaParsel.Location = New System.Drawing.Point(176, 94)
        Me.tbAdaParsel.Name = "tbAdaParsel"
        Me.tbAdaParsel.Size = New System.Drawing.Size(200, 20)
        Me.tbAdaParsel.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(12, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Sokak / No"
        '
        'tbSokakNo
        '
        Me.tbSokakNo.Location = New System.Drawing.Point(176, 122)
        Me.tbSokakNo.Name = "tbSokakNo"
        Me.tbSokakNo.Size = New System.Drawing.Size(200, 20)
        Me.tbSokakNo.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(12, 153)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 20)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Semt"
        '
        'tbSemt
        '
        Me.tbSemt.Location = New System.Drawing.Point(176, 150)
        Me.tbSemt.Name = "tbSemt"
        Me.tbSemt.Size = New System.Drawing.Size(200, 20)
        Me.tbSemt.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(12, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "İlçe"
        '
        'tbIlce
        '
        Me.tbIlce.Location = New System.Drawing.Point(176, 178)
        Me.tbIlce.Name = "tbIlce"
        Me.tbIlce.Size = New System.Drawing.Size(200, 20)
        Me.tbIlce.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(12, 209)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 20)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "İl"
        '
        'cmbIl
        '
        Me.cmbIl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIl.Location = New System.Drawing.Point(176, 206)
        Me.cmbIl.Name = "cmbIl"
        Me.cmbIl.Size = New System.Drawing.Size(200, 21)
        Me.cmbIl.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(12, 237)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 20)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Brüt Hacim (m³)"
        '
        'tbBrutHacim
        '
        Me.tbBrutHacim.Location = New System.Drawing.Point(176, 234)
        Me.tbBrutHacim.Name = "tbBrutHacim"
        Me.tbBrutHacim.Size = New System.Drawing.Size(200, 20)
        Me.tbBrutHacim.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(12, 265)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 20)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "İç Sıcaklık (°C)"
        '
        'tbIcSicaklik
        '
        Me.tbIcSicaklik.Location = New System.Drawing.Point(176, 262)
        Me.tbIcSicaklik.Name = "tbIcSicaklik"
        Me.tbIcSicaklik.Size = New System.Drawing.Size(200, 20)
        Me.tbIcSicaklik.TabIndex = 19
        Me.tbIcSicaklik.Text = "19"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(12, 293)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 20)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Tavan Yüksekliği"
        '
        'cmbTavan
        '
        Me.cmbTavan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTavan.Items.AddRange(New Object() {"< 2,6 m", "> 2,6 m"})
        Me.cmbTavan.Location = New System.Drawing.Point(176, 290)
        Me.cmbTavan.Name = "cmbTavan"
        Me.cmbTavan.Size = New System.Drawing.Size(200, 21)
        Me.cmbTavan.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(12, 321)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 20)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Bina Tipi"
        '
        'cmbBinaTipi
        '
        Me.cmbBinaTipi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBinaTipi.Location = New System.Drawing.Point(176, 318)
        Me.cmbBinaTipi.Name = "cmbBinaTipi"
        Me.cmbBinaTipi.Size = New System.Drawing.Size(200, 21)
        Me.cmbBinaTipi.TabIndex = 23
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(12, 349)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 20)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Yakıt"
        '
        'cmbYakit
        '
        Me.cmbYakit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYakit.Items.AddRange(New Object() {"Doğalgaz", "Kömür", "Fuel Oil"})
        Me.cmbYakit.Location = New System.Drawing.Point(176, 346)
        Me.cmbYakit.Name = "cmbYakit"
        Me.cmbYakit.Size = New System.Drawing.Size(200, 21)
        Me.cmbYakit.TabIndex = 25
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.Location = New System.Drawing.Point(12, 377)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(160, 20)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Havalandırma"
        '
        'cmbHavalandirma
        '
        Me.cmbHavalandirma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHavalandirma.Items.AddRange(New Object() {"Doğal", "Mekanik"})
        Me.cmbHavalandirma.Location = New System.Drawing.Point(176, 374)
        Me.cmbHavalandirma.Name = "cmbHavalandirma"
        Me.cmbHavalandirma.Size = New System.Drawing.Size(200, 21)
        Me.cmbHavalandirma.TabIndex = 27
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(12, 405)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(160, 20)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Proje Tarihi"
        '
        'dtpTarih
        '
        Me.dtpTarih.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpTarih.Location = New System.Drawing.Point(176, 402)
        Me.dtpTarih.Name = "dtpTarih"
        Me.dtpTarih.Size = New System.Drawing.Size(200, 20)
        Me.dtpTarih.TabIndex = 29
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(402, 13)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(160, 20)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "Hazırlayan"
        '
        'tbAdiSoyadi
        '
        Me.tbAdiSoyadi.Location = New System.Drawing.Point(566, 10)
        Me.tbAdiSoyadi.Name = "tbAdiSoyadi"
        Me.tbAdiSoyadi.Size = New System.Drawing.Size(200, 20)
        Me.tbAdiSoyadi.TabIndex = 31
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.Location = New System.Drawing.Point(402, 41)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(160, 20)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "Mesleği"
        '
        'tbMeslegi
        '
        Me.tbMeslegi.Location = New System.Drawing.Point(566, 38)
        Me.tbMeslegi.Name = "tbMeslegi"
        Me.tbMeslegi.Size = New System.Drawing.Size(200, 20)
        Me.tbMeslegi.TabIndex = 33
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(402, 69)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(160, 20)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "Sicil No"
        '
        'tbSicilNo
        '
        Me.tbSicilNo.Location = New System.Drawing.Point(566, 66)
        Me.tbSicilNo.Name = "tbSicilNo"
        Me.tbSicilNo.Size = New System.Drawing.Size(200, 20)
        Me.tbSicilNo.TabIndex = 35
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.Location = New System.Drawing.Point(402, 97)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(160, 20)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Kuruluşu"
        '
        'tbKurulusu
        '
        Me.tbKurulusu.Location = New System.Drawing.Point(566, 94)
        Me.tbKurulusu.Name = "tbKurulusu"
        Me.tbKurulusu.Size = New System.Drawing.Size(200, 20)
        Me.tbKurulusu.TabIndex = 37
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.Location = New System.Drawing.Point(402, 125)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(160, 20)
        Me.Label20.TabIndex = 38
        Me.Label20.Text = "Adres"
        '
        'tbAdres1
        '
        Me.tbAdres1.Location = New System.Drawing.Point(566, 122)
        Me.tbAdres1.Name = "tbAdres1"
        Me.tbAdres1.Size = New System.Drawing.Size(200, 20)
        Me.tbAdres1.TabIndex = 39
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.Location = New System.Drawing.Point(402, 153)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(160, 20)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = ""
        '
        'tbAdres2
        '
        Me.tbAdres2.Location = New System.Drawing.Point(566, 150)
        Me.tbAdres2.Name = "tbAdres2"
        Me.tbAdres2.Size = New System.Drawing.Size(200, 20)
        Me.tbAdres2.TabIndex = 41
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label22.Location = New System.Drawing.Point(402, 181)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(160, 20)
        Me.Label22.TabIndex = 42
        Me.Label22.Text = "Telefon"
        '
        'tbTelefon
        '
        Me.tbTelefon.Location = New System.Drawing.Point(566, 178)
        Me.tbTelefon.Name = "tbTelefon"
        Me.tbTelefon.Size = New System.Drawing.Size(200, 20)
        Me.tbTelefon.TabIndex = 43
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label23.Location = New System.Drawing.Point(402, 209)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(160, 20)
        Me.Label23.TabIndex = 44
        Me.Label23.Text = "Faks"
        '
        'tbFaks
        '
        Me.tbFaks.Location = New System.Drawing.Point(566, 206)
        Me.tbFaks.Name = "tbFaks"
        Me.tbFaks.Size = New System.Drawing.Size(200, 20)
        Me.tbFaks.TabIndex = 45
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label24.Location = New System.Drawing.Point(402, 237)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(160, 20)
        Me.Label24.TabIndex = 46
        Me.Label24.Text = "E-Posta"
        '
        'tbEPosta
        '
        Me.tbEPosta.Location = New System.Drawing.Point(566, 234)
        Me.tbEPosta.Name = "tbEPosta"
        Me.tbEPosta.Size = New System.Drawing.Size(200, 20)
        Me.tbEPosta.TabIndex = 47
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label25.Location = New System.Drawing.Point(402, 265)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(160, 20)
        Me.Label25.TabIndex = 48
        Me.Label25.Text = "Web Adresi"
        '
        'tbWebAdresi
        '
        Me.tbWebAdresi.Location = New System.Drawing.Point(566, 262)
        Me.tbWebAdresi.Name = "tbWebAdresi"
        Me.tbWebAdresi.Size = New System.Drawing.Size(200, 20)
        Me.tbWebAdresi.TabIndex = 49
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label26.Location = New System.Drawing.Point(402, 293)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(160, 20)
        Me.Label26.TabIndex = 50
        Me.Label26.Text = "Kat Adedi"
        '
        'tbKatAdedi
        '
        Me.tbKatAdedi.Location = New System.Drawing.Point(566, 290)
        Me.tbKatAdedi.Name = "tbKatAdedi"
        Me.tbKatAdedi.Size = New System.Drawing.Size(200, 20)
        Me.tbKatAdedi.TabIndex = 51
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'pnlFooter
        '
        Me.pnlFooter.Controls.Add(Me.btnOK)
        Me.pnlFooter.Controls.Add(Me.btnCancel)
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(0, 439)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(790, 48)
        Me.pnlFooter.TabIndex = 52
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.Location = New System.Drawing.Point(542, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(112, 32)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "Kaydet"
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(662, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(112, 32)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Vazgeç"
        '
        'frmProje
        '
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(790, 487)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbProjeAdi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbBinaAdi)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbSahibi)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbAdaParsel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbSokakNo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tbSemt)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.tbIlce)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbIl)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.tbBrutHacim)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.tbIcSicaklik)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmbTavan)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmbBinaTipi)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cmbYakit)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cmbHavalandirma)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.dtpTarih)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.tbAdiSoyadi)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.tbMeslegi)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.tbSicilNo)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.tbKurulusu)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.tbAdres1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.tbAdres2)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.tbTelefon)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.tbFaks)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.tbEPosta)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.tbWebAdresi)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.tbKatAdedi)
        Me.Controls.Add(Me.pnlFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmProje"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yeni Proje"
        Me.pnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
