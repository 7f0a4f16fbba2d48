<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKullaniciYapiBileseni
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbMu As System.Windows.Forms.TextBox
    Friend WithEvents tbLambda As System.Windows.Forms.TextBox
    Friend WithEvents tbKalinlik As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rtbMuDegeri As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbkgm3 As System.Windows.Forms.RichTextBox
    Friend WithEvents tbYogunluk As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbAdi As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents cmbYogusma As System.Windows.Forms.ComboBox
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmKullaniciYapiBileseni))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmbYogusma = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbAdi = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.rtbkgm3 = New System.Windows.Forms.RichTextBox
        Me.tbYogunluk = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.tbMu = New System.Windows.Forms.TextBox
        Me.tbLambda = New System.Windows.Forms.TextBox
        Me.tbKalinlik = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.rtbMuDegeri = New System.Windows.Forms.RichTextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.Panel2.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cmbYogusma)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.tbAdi)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.rtbkgm3)
        Me.Panel2.Controls.Add(Me.tbYogunluk)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.tbMu)
        Me.Panel2.Controls.Add(Me.tbLambda)
        Me.Panel2.Controls.Add(Me.tbKalinlik)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.rtbMuDegeri)
        Me.Panel2.Location = New System.Drawing.Point(0, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(912, 112)
        Me.Panel2.TabIndex = 24
        '
        'cmbYogusma
        '
        Me.cmbYogusma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYogusma.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbYogusma.Items.AddRange(New Object() {"Seçiniz", "1) Normal yapı bileşenleri - yoğuşma suyu kütlesinin  1,0 kg/m2'yi aşmasına izin verilmez. ", "2) Suyu absorbe edemeyen tabaka - yoğuşma suyu kütlesinin  0,5 kg/m2'yi aşmasına izin verilmez. ", "3) Ahşap Malzeme - yoğuşma suyu kütlesinin  % 5 ten fazla artmasına izin verilmez. ", "4) İşlenmiş Ahşap Ürünü - yoğuşma suyu kütlesinin % 3 ten fazla artmasına izin verilmez. "})
        Me.cmbYogusma.Location = New System.Drawing.Point(192, 72)
        Me.cmbYogusma.Name = "cmbYogusma"
        Me.cmbYogusma.Size = New System.Drawing.Size(696, 24)
        Me.cmbYogusma.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 23)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Yoğuşma Özelliği"
        '
        'tbAdi
        '
        Me.tbAdi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tbAdi.Location = New System.Drawing.Point(72, 8)
        Me.tbAdi.Name = "tbAdi"
        Me.tbAdi.Size = New System.Drawing.Size(744, 22)
        Me.tbAdi.TabIndex = 1
        Me.tbAdi.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 23)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Adı"
        '
        'rtbkgm3
        '
        Me.rtbkgm3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rtbkgm3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbkgm3.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbkgm3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rtbkgm3.Location = New System.Drawing.Point(752, 32)
        Me.rtbkgm3.Multiline = False
        Me.rtbkgm3.Name = "rtbkgm3"
        Me.rtbkgm3.ReadOnly = True
        Me.rtbkgm3.Size = New System.Drawing.Size(56, 32)
        Me.rtbkgm3.TabIndex = 31
        Me.rtbkgm3.TabStop = False
        Me.rtbkgm3.Text = "kgm3"
        '
        'tbYogunluk
        '
        Me.tbYogunluk.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tbYogunluk.Location = New System.Drawing.Point(664, 40)
        Me.tbYogunluk.Name = "tbYogunluk"
        Me.tbYogunluk.Size = New System.Drawing.Size(80, 22)
        Me.tbYogunluk.TabIndex = 5
        Me.tbYogunluk.Text = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(568, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 23)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Yoğunluk"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.Location = New System.Drawing.Point(328, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 23)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "W/mk"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(176, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 24)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "cm"
        '
        'tbMu
        '
        Me.tbMu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tbMu.Location = New System.Drawing.Point(472, 40)
        Me.tbMu.Name = "tbMu"
        Me.tbMu.Size = New System.Drawing.Size(72, 22)
        Me.tbMu.TabIndex = 4
        Me.tbMu.Text = ""
        '
        'tbLambda
        '
        Me.tbLambda.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tbLambda.Location = New System.Drawing.Point(256, 40)
        Me.tbLambda.Name = "tbLambda"
        Me.tbLambda.Size = New System.Drawing.Size(64, 22)
        Me.tbLambda.TabIndex = 3
        Me.tbLambda.Text = ""
        '
        'tbKalinlik
        '
        Me.tbKalinlik.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tbKalinlik.Location = New System.Drawing.Point(96, 40)
        Me.tbKalinlik.Name = "tbKalinlik"
        Me.tbKalinlik.Size = New System.Drawing.Size(72, 22)
        Me.tbKalinlik.TabIndex = 2
        Me.tbKalinlik.Text = ""
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Symbol", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label7.Location = New System.Drawing.Point(232, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 23)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "l"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 23)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Kalınlık"
        '
        'rtbMuDegeri
        '
        Me.rtbMuDegeri.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rtbMuDegeri.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbMuDegeri.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbMuDegeri.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rtbMuDegeri.Location = New System.Drawing.Point(392, 40)
        Me.rtbMuDegeri.Multiline = False
        Me.rtbMuDegeri.Name = "rtbMuDegeri"
        Me.rtbMuDegeri.ReadOnly = True
        Me.rtbMuDegeri.Size = New System.Drawing.Size(72, 32)
        Me.rtbMuDegeri.TabIndex = 23
        Me.rtbMuDegeri.TabStop = False
        Me.rtbMuDegeri.Text = "rtbMu"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(912, 48)
        Me.Panel1.TabIndex = 23
        '
        'pnlFooter
        '
        Me.pnlFooter.Controls.Add(Me.btnCancel)
        Me.pnlFooter.Controls.Add(Me.btnOK)
        Me.pnlFooter.Location = New System.Drawing.Point(0, 152)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(912, 100)
        Me.pnlFooter.TabIndex = 25
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(792, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(96, 32)
        Me.btnCancel.TabIndex = 25
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Çıkış"
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(656, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(112, 32)
        Me.btnOK.TabIndex = 24
        Me.btnOK.TabStop = False
        Me.btnOK.Text = "Kaydet"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'frmKullaniciYapiBileseni
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(912, 198)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKullaniciYapiBileseni"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmKullaniciYapiBileseni"
        Me.Panel2.ResumeLayout(False)
        Me.pnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
