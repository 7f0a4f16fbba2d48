<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQDegeri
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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblQDegeri As System.Windows.Forms.Label
    Friend WithEvents rtbBirim1 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblMesaj As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblQPrime As System.Windows.Forms.Label
    Friend WithEvents rtbBirim2 As System.Windows.Forms.RichTextBox
    Friend WithEvents btnRapor As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblOran As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents rtbOran As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbQYil As System.Windows.Forms.RichTextBox
    Friend WithEvents lblToplamIsiKaybi As System.Windows.Forms.Label
    Friend WithEvents lbl60uygunluk As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmQDegeri))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblQDegeri = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl60uygunluk = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rtbOran = New System.Windows.Forms.RichTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblOran = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblQPrime = New System.Windows.Forms.Label()
        Me.rtbBirim2 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rtbQYil = New System.Windows.Forms.RichTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblToplamIsiKaybi = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rtbBirim1 = New System.Windows.Forms.RichTextBox()
        Me.lblMesaj = New System.Windows.Forms.Label()
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.btnRapor = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(912, 48)
        Me.Panel1.TabIndex = 21
        '
        'lblQDegeri
        '
        Me.lblQDegeri.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblQDegeri.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblQDegeri.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.lblQDegeri.Location = New System.Drawing.Point(224, 56)
        Me.lblQDegeri.Name = "lblQDegeri"
        Me.lblQDegeri.Size = New System.Drawing.Size(104, 24)
        Me.lblQDegeri.TabIndex = 8
        Me.lblQDegeri.Text = "1"
        Me.lblQDegeri.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lbl60uygunluk)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.lblMesaj)
        Me.Panel2.Location = New System.Drawing.Point(0, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(904, 424)
        Me.Panel2.TabIndex = 22
        '
        'lbl60uygunluk
        '
        Me.lbl60uygunluk.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl60uygunluk.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbl60uygunluk.ForeColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(0, Byte), CType(0, Byte))
        Me.lbl60uygunluk.Location = New System.Drawing.Point(24, 352)
        Me.lbl60uygunluk.Name = "lbl60uygunluk"
        Me.lbl60uygunluk.Size = New System.Drawing.Size(856, 32)
        Me.lbl60uygunluk.TabIndex = 58
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rtbOran)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.lblOran)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.lblQPrime)
        Me.GroupBox2.Controls.Add(Me.rtbBirim2)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(448, 32)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(440, 224)
        Me.GroupBox2.TabIndex = 57
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sınır Değerler"
        '
        'rtbOran
        '
        Me.rtbOran.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rtbOran.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbOran.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbOran.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rtbOran.Location = New System.Drawing.Point(8, 160)
        Me.rtbOran.Multiline = False
        Me.rtbOran.Name = "rtbOran"
        Me.rtbOran.ReadOnly = True
        Me.rtbOran.Size = New System.Drawing.Size(224, 32)
        Me.rtbOran.TabIndex = 60
        Me.rtbOran.TabStop = False
        Me.rtbOran.Text = "AToplam / Vb Oranı                     ="
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(360, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 32)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "1/m"
        '
        'lblOran
        '
        Me.lblOran.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblOran.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblOran.ForeColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(0, Byte), CType(0, Byte))
        Me.lblOran.Location = New System.Drawing.Point(248, 160)
        Me.lblOran.Name = "lblOran"
        Me.lblOran.Size = New System.Drawing.Size(104, 24)
        Me.lblOran.TabIndex = 58
        Me.lblOran.Text = "4"
        Me.lblOran.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(224, 24)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "Sınırlandırılan Enerji İhtiyacı, Q' ="
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblQPrime
        '
        Me.lblQPrime.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblQPrime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblQPrime.ForeColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(0, Byte), CType(0, Byte))
        Me.lblQPrime.Location = New System.Drawing.Point(248, 56)
        Me.lblQPrime.Name = "lblQPrime"
        Me.lblQPrime.Size = New System.Drawing.Size(104, 24)
        Me.lblQPrime.TabIndex = 8
        Me.lblQPrime.Text = "3"
        Me.lblQPrime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'rtbBirim2
        '
        Me.rtbBirim2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rtbBirim2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbBirim2.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbBirim2.Location = New System.Drawing.Point(360, 48)
        Me.rtbBirim2.Multiline = False
        Me.rtbBirim2.Name = "rtbBirim2"
        Me.rtbBirim2.ReadOnly = True
        Me.rtbBirim2.Size = New System.Drawing.Size(60, 24)
        Me.rtbBirim2.TabIndex = 54
        Me.rtbBirim2.TabStop = False
        Me.rtbBirim2.Text = "r/subb"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rtbQYil)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lblToplamIsiKaybi)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblQDegeri)
        Me.GroupBox1.Controls.Add(Me.rtbBirim1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(16, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(416, 224)
        Me.GroupBox1.TabIndex = 56
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Hesaplanan Değerler"
        '
        'rtbQYil
        '
        Me.rtbQYil.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rtbQYil.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbQYil.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbQYil.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rtbQYil.Location = New System.Drawing.Point(16, 144)
        Me.rtbQYil.Multiline = False
        Me.rtbQYil.Name = "rtbQYil"
        Me.rtbQYil.ReadOnly = True
        Me.rtbQYil.Size = New System.Drawing.Size(200, 32)
        Me.rtbQYil.TabIndex = 59
        Me.rtbQYil.TabStop = False
        Me.rtbQYil.Text = "Toplam Isı Kaybı, Qyıl            ="
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(336, 148)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 24)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "KWh"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblToplamIsiKaybi
        '
        Me.lblToplamIsiKaybi.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblToplamIsiKaybi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblToplamIsiKaybi.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.lblToplamIsiKaybi.Location = New System.Drawing.Point(224, 152)
        Me.lblToplamIsiKaybi.Name = "lblToplamIsiKaybi"
        Me.lblToplamIsiKaybi.Size = New System.Drawing.Size(104, 16)
        Me.lblToplamIsiKaybi.TabIndex = 57
        Me.lblToplamIsiKaybi.Text = "2"
        Me.lblToplamIsiKaybi.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 32)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Hesaplanan Enerji İhtiyacı,  Q = "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rtbBirim1
        '
        Me.rtbBirim1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rtbBirim1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbBirim1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbBirim1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rtbBirim1.Location = New System.Drawing.Point(336, 48)
        Me.rtbBirim1.Multiline = False
        Me.rtbBirim1.Name = "rtbBirim1"
        Me.rtbBirim1.ReadOnly = True
        Me.rtbBirim1.Size = New System.Drawing.Size(64, 24)
        Me.rtbBirim1.TabIndex = 54
        Me.rtbBirim1.TabStop = False
        Me.rtbBirim1.Text = "r/subb"
        '
        'lblMesaj
        '
        Me.lblMesaj.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblMesaj.ForeColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(0, Byte), CType(0, Byte))
        Me.lblMesaj.Location = New System.Drawing.Point(24, 320)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(856, 32)
        Me.lblMesaj.TabIndex = 55
        '
        'pnlFooter
        '
        Me.pnlFooter.Controls.Add(Me.btnRapor)
        Me.pnlFooter.Controls.Add(Me.btnOK)
        Me.pnlFooter.Location = New System.Drawing.Point(0, 432)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(904, 64)
        Me.pnlFooter.TabIndex = 23
        '
        'btnRapor
        '
        Me.btnRapor.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnRapor.ForeColor = System.Drawing.Color.White
        Me.btnRapor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRapor.Location = New System.Drawing.Point(624, 8)
        Me.btnRapor.Name = "btnRapor"
        Me.btnRapor.Size = New System.Drawing.Size(112, 32)
        Me.btnRapor.TabIndex = 2
        Me.btnRapor.Text = "Rapor "
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(760, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(112, 32)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "Çıkış"
        '
        'frmQDegeri
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(906, 480)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmQDegeri"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Q Değeri"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.pnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
