<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmYogusmaOzellikleri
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
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnlDizayn As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents btnTamam As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ChckOcak As System.Windows.Forms.CheckBox
    Friend WithEvents ChckEylul As System.Windows.Forms.CheckBox
    Friend WithEvents ChckYogusma As System.Windows.Forms.CheckBox
    Friend WithEvents ChckBasinc As System.Windows.Forms.CheckBox
    Friend WithEvents Chkfiziksel As System.Windows.Forms.CheckBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblrapor As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmYogusmaOzellikleri))
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblrapor = New System.Windows.Forms.Label
        Me.ChckOcak = New System.Windows.Forms.CheckBox
        Me.ChckEylul = New System.Windows.Forms.CheckBox
        Me.ChckYogusma = New System.Windows.Forms.CheckBox
        Me.ChckBasinc = New System.Windows.Forms.CheckBox
        Me.Chkfiziksel = New System.Windows.Forms.CheckBox
        Me.pnlDizayn = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.btnTamam = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel3.SuspendLayout()
        Me.pnlDizayn.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblrapor)
        Me.Panel3.Controls.Add(Me.ChckOcak)
        Me.Panel3.Controls.Add(Me.ChckEylul)
        Me.Panel3.Controls.Add(Me.ChckYogusma)
        Me.Panel3.Controls.Add(Me.ChckBasinc)
        Me.Panel3.Controls.Add(Me.Chkfiziksel)
        Me.Panel3.Location = New System.Drawing.Point(0, 40)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(744, 264)
        Me.Panel3.TabIndex = 36
        '
        'lblrapor
        '
        Me.lblrapor.Location = New System.Drawing.Point(16, 232)
        Me.lblrapor.Name = "lblrapor"
        Me.lblrapor.Size = New System.Drawing.Size(168, 23)
        Me.lblrapor.TabIndex = 29
        '
        'ChckOcak
        '
        Me.ChckOcak.Location = New System.Drawing.Point(48, 200)
        Me.ChckOcak.Name = "ChckOcak"
        Me.ChckOcak.Size = New System.Drawing.Size(416, 24)
        Me.ChckOcak.TabIndex = 4
        Me.ChckOcak.Text = "Mart - Nisan - Mayıs - Haziran - Temmuz - Ağustos   Ayları Yoğuşma Grafikleri"
        '
        'ChckEylul
        '
        Me.ChckEylul.Location = New System.Drawing.Point(48, 160)
        Me.ChckEylul.Name = "ChckEylul"
        Me.ChckEylul.Size = New System.Drawing.Size(392, 24)
        Me.ChckEylul.TabIndex = 3
        Me.ChckEylul.Text = "Eylül - Ekim - Kasım - Aralık - Ocak - Şubat Ayları Yoğuşma Grafikleri"
        '
        'ChckYogusma
        '
        Me.ChckYogusma.Location = New System.Drawing.Point(48, 120)
        Me.ChckYogusma.Name = "ChckYogusma"
        Me.ChckYogusma.Size = New System.Drawing.Size(360, 24)
        Me.ChckYogusma.TabIndex = 2
        Me.ChckYogusma.Text = "Yapı Elemanının Yoğuşma ve  Buharlaşma Miktarı Çizelgesi"
        '
        'ChckBasinc
        '
        Me.ChckBasinc.Location = New System.Drawing.Point(48, 80)
        Me.ChckBasinc.Name = "ChckBasinc"
        Me.ChckBasinc.Size = New System.Drawing.Size(360, 24)
        Me.ChckBasinc.TabIndex = 1
        Me.ChckBasinc.Text = "Yapı Elemanının Basınç ve Sıcaklık Dağılım Çizelgesi"
        '
        'Chkfiziksel
        '
        Me.Chkfiziksel.Location = New System.Drawing.Point(48, 40)
        Me.Chkfiziksel.Name = "Chkfiziksel"
        Me.Chkfiziksel.Size = New System.Drawing.Size(360, 24)
        Me.Chkfiziksel.TabIndex = 0
        Me.Chkfiziksel.Text = "Yapı Elemanının Termo Fiziksel Özellikleri Çizelgesi"
        '
        'pnlDizayn
        '
        Me.pnlDizayn.BackColor = System.Drawing.Color.Lavender
        Me.pnlDizayn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDizayn.Controls.Add(Me.Label1)
        Me.pnlDizayn.Location = New System.Drawing.Point(0, 0)
        Me.pnlDizayn.Name = "pnlDizayn"
        Me.pnlDizayn.Size = New System.Drawing.Size(744, 40)
        Me.pnlDizayn.TabIndex = 34
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Yoğuşma Özellikleri"
        '
        'pnlFooter
        '
        Me.pnlFooter.Controls.Add(Me.btnTamam)
        Me.pnlFooter.Controls.Add(Me.btnCancel)
        Me.pnlFooter.Controls.Add(Me.ProgressBar1)
        Me.pnlFooter.Location = New System.Drawing.Point(0, 304)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(744, 48)
        Me.pnlFooter.TabIndex = 46
        '
        'btnTamam
        '
        Me.btnTamam.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnTamam.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnTamam.ForeColor = System.Drawing.Color.White
        Me.btnTamam.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTamam.Location = New System.Drawing.Point(296, 8)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.Size = New System.Drawing.Size(120, 32)
        Me.btnTamam.TabIndex = 27
        Me.btnTamam.Text = "Rapor Göster"
        Me.btnTamam.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(424, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 32)
        Me.btnCancel.TabIndex = 25
        Me.btnCancel.Text = "Çıkış"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(15, 14)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(264, 23)
        Me.ProgressBar1.TabIndex = 28
        Me.ProgressBar1.Visible = False
        '
        'frmYogusmaOzellikleri
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(504, 350)
        Me.Controls.Add(Me.pnlDizayn)
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.Panel3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmYogusmaOzellikleri"
        Me.ShowInTaskbar = False
        Me.Text = "Yoğuşma Özellikleri"
        Me.Panel3.ResumeLayout(False)
        Me.pnlDizayn.ResumeLayout(False)
        Me.pnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
