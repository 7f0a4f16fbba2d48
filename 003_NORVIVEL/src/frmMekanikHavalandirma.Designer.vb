<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMekanikHavalandirma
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
    Friend WithEvents tbHacim As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbGiris As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbCikis As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbN50 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbKonum As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbAcikYuzey As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkGeriKazanim As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbVerim As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkFanAralikli As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbZamanOrani As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbFansizDebi As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbIsiKaybi As System.Windows.Forms.TextBox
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
        Me.tbHacim = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbGiris = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbCikis = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbN50 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbKonum = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbAcikYuzey = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.chkGeriKazanim = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbVerim = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.chkFanAralikli = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.tbZamanOrani = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.tbFansizDebi = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.tbIsiKaybi = New System.Windows.Forms.TextBox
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
        Me.Label1.Text = "Hacim V (m³)"
        '
        'tbHacim
        '
        Me.tbHacim.Location = New System.Drawing.Point(176, 10)
        Me.tbHacim.Name = "tbHacim"
        Me.tbHacim.Size = New System.Drawing.Size(200, 20)
        Me.tbHacim.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Hava Girişi (m³/h)"
        '
        'tbGiris
        '
        Me.tbGiris.Location = New System.Drawing.Point(176, 38)
        Me.tbGiris.Name = "tbGiris"
        Me.tbGiris.Size = New System.Drawing.Size(200, 20)
        Me.tbGiris.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Hava Çıkışı (m³/h)"
        '
        'tbCikis
        '
        Me.tbCikis.Location = New System.Drawing.Point(176, 66)
        Me.tbCikis.Name = "tbCikis"
        Me.tbCikis.Size = New System.Drawing.Size(200, 20)
        Me.tbCikis.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(12, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "n50 (1/h)"
        '
        'tbN50
        '
        Me.tbN50.Location = New System.Drawing.Point(176, 94)
        Me.tbN50.Name = "tbN50"
        Me.tbN50.Size = New System.Drawing.Size(200, 20)
        Me.tbN50.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(12, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Binanın Konumu"
        '
        'cmbKonum
        '
        Me.cmbKonum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKonum.Items.AddRange(New Object() {"Korunmasız", "Orta Derecede Korunmuş", "Çok Korunmuş"})
        Me.cmbKonum.Location = New System.Drawing.Point(176, 122)
        Me.cmbKonum.Name = "cmbKonum"
        Me.cmbKonum.Size = New System.Drawing.Size(200, 21)
        Me.cmbKonum.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(12, 153)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 20)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Açık Cephe"
        '
        'cmbAcikYuzey
        '
        Me.cmbAcikYuzey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcikYuzey.Items.AddRange(New Object() {"Birden Fazla Cephe", "Tek Cephe"})
        Me.cmbAcikYuzey.Location = New System.Drawing.Point(176, 150)
        Me.cmbAcikYuzey.Name = "cmbAcikYuzey"
        Me.cmbAcikYuzey.Size = New System.Drawing.Size(200, 21)
        Me.cmbAcikYuzey.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(12, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Isı Geri Kazanımı"
        '
        'chkGeriKazanim
        '
        Me.chkGeriKazanim.Location = New System.Drawing.Point(176, 178)
        Me.chkGeriKazanim.Name = "chkGeriKazanim"
        Me.chkGeriKazanim.Size = New System.Drawing.Size(200, 24)
        Me.chkGeriKazanim.TabIndex = 13
        Me.chkGeriKazanim.Text = "Var"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(12, 209)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 20)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Geri Kazanım Verimi (%)"
        '
        'tbVerim
        '
        Me.tbVerim.Location = New System.Drawing.Point(176, 206)
        Me.tbVerim.Name = "tbVerim"
        Me.tbVerim.Size = New System.Drawing.Size(200, 20)
        Me.tbVerim.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(12, 237)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 20)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Fanlar Aralıklı"
        '
        'chkFanAralikli
        '
        Me.chkFanAralikli.Location = New System.Drawing.Point(176, 234)
        Me.chkFanAralikli.Name = "chkFanAralikli"
        Me.chkFanAralikli.Size = New System.Drawing.Size(200, 24)
        Me.chkFanAralikli.TabIndex = 17
        Me.chkFanAralikli.Text = "Evet"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(12, 265)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 20)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Fanların Çalışma Oranı"
        '
        'tbZamanOrani
        '
        Me.tbZamanOrani.Location = New System.Drawing.Point(176, 262)
        Me.tbZamanOrani.Name = "tbZamanOrani"
        Me.tbZamanOrani.Size = New System.Drawing.Size(200, 20)
        Me.tbZamanOrani.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(12, 293)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 20)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Fansız Debi (m³/h)"
        '
        'tbFansizDebi
        '
        Me.tbFansizDebi.Location = New System.Drawing.Point(176, 290)
        Me.tbFansizDebi.Name = "tbFansizDebi"
        Me.tbFansizDebi.Size = New System.Drawing.Size(200, 20)
        Me.tbFansizDebi.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(12, 321)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 20)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Isı Kaybı Hv (W/K)"
        '
        'tbIsiKaybi
        '
        Me.tbIsiKaybi.Location = New System.Drawing.Point(176, 318)
        Me.tbIsiKaybi.Name = "tbIsiKaybi"
        Me.tbIsiKaybi.ReadOnly = True
        Me.tbIsiKaybi.Size = New System.Drawing.Size(200, 20)
        Me.tbIsiKaybi.TabIndex = 23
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
        Me.pnlFooter.Location = New System.Drawing.Point(0, 355)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(400, 48)
        Me.pnlFooter.TabIndex = 24
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.Location = New System.Drawing.Point(152, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(112, 32)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "Kaydet"
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(272, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(112, 32)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Vazgeç"
        '
        'frmMekanikHavalandirma
        '
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(400, 403)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbHacim)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbGiris)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbCikis)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbN50)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbKonum)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmbAcikYuzey)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.chkGeriKazanim)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tbVerim)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.chkFanAralikli)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.tbZamanOrani)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.tbFansizDebi)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.tbIsiKaybi)
        Me.Controls.Add(Me.pnlFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMekanikHavalandirma"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mekanik Havalandırma"
        Me.pnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
