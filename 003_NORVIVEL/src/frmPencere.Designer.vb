<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPencere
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbTipi As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbSiraNo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbUDegeri As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbGecirme As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbCamTipi As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbUg As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbCerceve As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbToplamAlan As System.Windows.Forms.TextBox
    Friend WithEvents btnTavsiye As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbGuneyAlan As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbGuneyGolge As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbKuzeyAlan As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbKuzeyGolge As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tbDoguAlan As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbDoguGolge As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbBatiAlan As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbBatiGolge As System.Windows.Forms.ComboBox
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbTipi = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbSiraNo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbUDegeri = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbGecirme = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbCamTipi = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbUg = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbCerceve = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbToplamAlan = New System.Windows.Forms.TextBox
        Me.btnTavsiye = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.tbGuneyAlan = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmbGuneyGolge = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.tbKuzeyAlan = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbKuzeyGolge = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.tbDoguAlan = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmbDoguGolge = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.tbBatiAlan = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmbBatiGolge = New System.Windows.Forms.ComboBox
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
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
        Me.Label1.Text = "Tipi"
        '
        'tbTipi
        '
        Me.tbTipi.Location = New System.Drawing.Point(176, 10)
        Me.tbTipi.Name = "tbTipi"
        Me.tbTipi.ReadOnly = True
        Me.tbTipi.Size = New System.Drawing.Size(200, 20)
        Me.tbTipi.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Sıra No"
        '
        'tbSiraNo
        '
        Me.tbSiraNo.Location = New System.Drawing.Point(176, 38)
        Me.tbSiraNo.Name = "tbSiraNo"
        Me.tbSiraNo.Size = New System.Drawing.Size(200, 20)
        Me.tbSiraNo.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "U Değeri (W/m²K)"
        '
        'tbUDegeri
        '
        Me.tbUDegeri.Location = New System.Drawing.Point(176, 66)
        Me.tbUDegeri.Name = "tbUDegeri"
        Me.tbUDegeri.Size = New System.Drawing.Size(168, 20)
        Me.tbUDegeri.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(12, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Geçirme Faktörü (g)"
        '
        'cmbGecirme
        '
        Me.cmbGecirme.Items.AddRange(New Object() {"Tek Katlı Cam (0,85)", "Çok Katlı Cam (0,75)", "<2W/m2K Üniteler (0,5)"})
        Me.cmbGecirme.Location = New System.Drawing.Point(176, 94)
        Me.cmbGecirme.Name = "cmbGecirme"
        Me.cmbGecirme.Size = New System.Drawing.Size(200, 21)
        Me.cmbGecirme.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(12, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Cam Tipi"
        '
        'tbCamTipi
        '
        Me.tbCamTipi.Location = New System.Drawing.Point(176, 122)
        Me.tbCamTipi.Name = "tbCamTipi"
        Me.tbCamTipi.Size = New System.Drawing.Size(200, 20)
        Me.tbCamTipi.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(12, 153)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 20)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Ug (W/m²K)"
        '
        'tbUg
        '
        Me.tbUg.Location = New System.Drawing.Point(176, 150)
        Me.tbUg.Name = "tbUg"
        Me.tbUg.Size = New System.Drawing.Size(200, 20)
        Me.tbUg.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(12, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Çerçeve"
        '
        'tbCerceve
        '
        Me.tbCerceve.Location = New System.Drawing.Point(176, 178)
        Me.tbCerceve.Name = "tbCerceve"
        Me.tbCerceve.Size = New System.Drawing.Size(200, 20)
        Me.tbCerceve.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(12, 209)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 20)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Toplam Alan (m²)"
        '
        'tbToplamAlan
        '
        Me.tbToplamAlan.Location = New System.Drawing.Point(176, 206)
        Me.tbToplamAlan.Name = "tbToplamAlan"
        Me.tbToplamAlan.ReadOnly = True
        Me.tbToplamAlan.Size = New System.Drawing.Size(200, 20)
        Me.tbToplamAlan.TabIndex = 15
        '
        'btnTavsiye
        '
        Me.btnTavsiye.Location = New System.Drawing.Point(348, 64)
        Me.btnTavsiye.Name = "btnTavsiye"
        Me.btnTavsiye.Size = New System.Drawing.Size(28, 24)
        Me.btnTavsiye.TabIndex = 16
        Me.btnTavsiye.Text = "..."
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(402, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 20)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Güney Alanı (m²)"
        '
        'tbGuneyAlan
        '
        Me.tbGuneyAlan.Location = New System.Drawing.Point(566, 10)
        Me.tbGuneyAlan.Name = "tbGuneyAlan"
        Me.tbGuneyAlan.Size = New System.Drawing.Size(200, 20)
        Me.tbGuneyAlan.TabIndex = 18
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(402, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 20)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Güney Gölgelenme"
        '
        'cmbGuneyGolge
        '
        Me.cmbGuneyGolge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGuneyGolge.Items.AddRange(New Object() {"Ayrık Binalı Bölgeler (0,8)", "Ağaç Gölgelenmesi (0,6)", "Bitişik Nizam Çok Katlı Binalar (0,5)"})
        Me.cmbGuneyGolge.Location = New System.Drawing.Point(566, 38)
        Me.cmbGuneyGolge.Name = "cmbGuneyGolge"
        Me.cmbGuneyGolge.Size = New System.Drawing.Size(200, 21)
        Me.cmbGuneyGolge.TabIndex = 20
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(402, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 20)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Kuzey Alanı (m²)"
        '
        'tbKuzeyAlan
        '
        Me.tbKuzeyAlan.Location = New System.Drawing.Point(566, 66)
        Me.tbKuzeyAlan.Name = "tbKuzeyAlan"
        Me.tbKuzeyAlan.Size = New System.Drawing.Size(200, 20)
        Me.tbKuzeyAlan.TabIndex = 22
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(402, 97)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 20)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Kuzey Gölgelenme"
        '
        'cmbKuzeyGolge
        '
        Me.cmbKuzeyGolge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKuzeyGolge.Items.AddRange(New Object() {"Ayrık Binalı Bölgeler (0,8)", "Ağaç Gölgelenmesi (0,6)", "Bitişik Nizam Çok Katlı Binalar (0,5)"})
        Me.cmbKuzeyGolge.Location = New System.Drawing.Point(566, 94)
        Me.cmbKuzeyGolge.Name = "cmbKuzeyGolge"
        Me.cmbKuzeyGolge.Size = New System.Drawing.Size(200, 21)
        Me.cmbKuzeyGolge.TabIndex = 24
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(402, 125)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 20)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Doğu Alanı (m²)"
        '
        'tbDoguAlan
        '
        Me.tbDoguAlan.Location = New System.Drawing.Point(566, 122)
        Me.tbDoguAlan.Name = "tbDoguAlan"
        Me.tbDoguAlan.Size = New System.Drawing.Size(200, 20)
        Me.tbDoguAlan.TabIndex = 26
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.Location = New System.Drawing.Point(402, 153)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(160, 20)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Doğu Gölgelenme"
        '
        'cmbDoguGolge
        '
        Me.cmbDoguGolge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDoguGolge.Items.AddRange(New Object() {"Ayrık Binalı Bölgeler (0,8)", "Ağaç Gölgelenmesi (0,6)", "Bitişik Nizam Çok Katlı Binalar (0,5)"})
        Me.cmbDoguGolge.Location = New System.Drawing.Point(566, 150)
        Me.cmbDoguGolge.Name = "cmbDoguGolge"
        Me.cmbDoguGolge.Size = New System.Drawing.Size(200, 21)
        Me.cmbDoguGolge.TabIndex = 28
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(402, 181)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(160, 20)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Batı Alanı (m²)"
        '
        'tbBatiAlan
        '
        Me.tbBatiAlan.Location = New System.Drawing.Point(566, 178)
        Me.tbBatiAlan.Name = "tbBatiAlan"
        Me.tbBatiAlan.Size = New System.Drawing.Size(200, 20)
        Me.tbBatiAlan.TabIndex = 30
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(402, 209)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(160, 20)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Batı Gölgelenme"
        '
        'cmbBatiGolge
        '
        Me.cmbBatiGolge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBatiGolge.Items.AddRange(New Object() {"Ayrık Binalı Bölgeler (0,8)", "Ağaç Gölgelenmesi (0,6)", "Bitişik Nizam Çok Katlı Binalar (0,5)"})
        Me.cmbBatiGolge.Location = New System.Drawing.Point(566, 206)
        Me.cmbBatiGolge.Name = "cmbBatiGolge"
        Me.cmbBatiGolge.Size = New System.Drawing.Size(200, 21)
        Me.cmbBatiGolge.TabIndex = 32
        '
        'pnlFooter
        '
        Me.pnlFooter.Controls.Add(Me.btnOK)
        Me.pnlFooter.Controls.Add(Me.btnCancel)
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(0, 243)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(790, 48)
        Me.pnlFooter.TabIndex = 33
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
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'frmPencere
        '
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(790, 291)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbTipi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbSiraNo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbUDegeri)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbGecirme)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbCamTipi)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tbUg)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.tbCerceve)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tbToplamAlan)
        Me.Controls.Add(Me.btnTavsiye)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.tbGuneyAlan)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cmbGuneyGolge)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.tbKuzeyAlan)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmbKuzeyGolge)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.tbDoguAlan)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cmbDoguGolge)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.tbBatiAlan)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cmbBatiGolge)
        Me.Controls.Add(Me.pnlFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmPencere"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pencere"
        Me.pnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
