<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRaporListesi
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRaporListesi))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ckbYogusma = New System.Windows.Forms.CheckBox()
        Me.ckbBasinc = New System.Windows.Forms.CheckBox()
        Me.ChkHepsi = New System.Windows.Forms.CheckBox()
        Me.CkbHavalandirma = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ckbYogGraph = New System.Windows.Forms.CheckBox()
        Me.ckbYogCizelge = New System.Windows.Forms.CheckBox()
        Me.ckbKesitli = New System.Windows.Forms.CheckBox()
        Me.ckbPencereKapi = New System.Windows.Forms.CheckBox()
        Me.ckbYillikIsıtmaIhtiyaci = New System.Windows.Forms.CheckBox()
        Me.ckbOzgulIsıKaybı = New System.Windows.Forms.CheckBox()
        Me.ckbIsıKimlikBelgesi = New System.Windows.Forms.CheckBox()
        Me.ckbGenelBilgiler = New System.Windows.Forms.CheckBox()
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.chkExcel = New System.Windows.Forms.CheckBox()
        Me.chkPdf = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.ckbYogusma)
        Me.Panel2.Controls.Add(Me.ckbBasinc)
        Me.Panel2.Controls.Add(Me.ChkHepsi)
        Me.Panel2.Controls.Add(Me.CkbHavalandirma)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.ckbYogGraph)
        Me.Panel2.Controls.Add(Me.ckbYogCizelge)
        Me.Panel2.Controls.Add(Me.ckbKesitli)
        Me.Panel2.Controls.Add(Me.ckbPencereKapi)
        Me.Panel2.Controls.Add(Me.ckbYillikIsıtmaIhtiyaci)
        Me.Panel2.Controls.Add(Me.ckbOzgulIsıKaybı)
        Me.Panel2.Controls.Add(Me.ckbIsıKimlikBelgesi)
        Me.Panel2.Controls.Add(Me.ckbGenelBilgiler)
        Me.Panel2.Location = New System.Drawing.Point(0, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 510)
        Me.Panel2.TabIndex = 25
        '
        'ckbYogusma
        '
        Me.ckbYogusma.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ckbYogusma.Location = New System.Drawing.Point(24, 277)
        Me.ckbYogusma.Name = "ckbYogusma"
        Me.ckbYogusma.Size = New System.Drawing.Size(304, 24)
        Me.ckbYogusma.TabIndex = 12
        Me.ckbYogusma.Text = "Yoğuşma ve  Buharlaşma Miktarı Çizelgesi"
        '
        'ckbBasinc
        '
        Me.ckbBasinc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ckbBasinc.Location = New System.Drawing.Point(24, 248)
        Me.ckbBasinc.Name = "ckbBasinc"
        Me.ckbBasinc.Size = New System.Drawing.Size(304, 24)
        Me.ckbBasinc.TabIndex = 11
        Me.ckbBasinc.Text = "Basınç ve Sıcaklık Dağılım Çizelgesi"
        '
        'ChkHepsi
        '
        Me.ChkHepsi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ChkHepsi.ForeColor = System.Drawing.Color.Red
        Me.ChkHepsi.Location = New System.Drawing.Point(24, 344)
        Me.ChkHepsi.Name = "ChkHepsi"
        Me.ChkHepsi.Size = New System.Drawing.Size(304, 24)
        Me.ChkHepsi.TabIndex = 10
        Me.ChkHepsi.Text = "Hepsi"
        '
        'CkbHavalandirma
        '
        Me.CkbHavalandirma.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CkbHavalandirma.Location = New System.Drawing.Point(24, 190)
        Me.CkbHavalandirma.Name = "CkbHavalandirma"
        Me.CkbHavalandirma.Size = New System.Drawing.Size(304, 24)
        Me.CkbHavalandirma.TabIndex = 9
        Me.CkbHavalandirma.Text = "Havalandırma Bilgileri"
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.Location = New System.Drawing.Point(456, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(528, 384)
        Me.Panel3.TabIndex = 8
        '
        'ckbYogGraph
        '
        Me.ckbYogGraph.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ckbYogGraph.Location = New System.Drawing.Point(24, 306)
        Me.ckbYogGraph.Name = "ckbYogGraph"
        Me.ckbYogGraph.Size = New System.Drawing.Size(304, 24)
        Me.ckbYogGraph.TabIndex = 7
        Me.ckbYogGraph.Text = "Yoğuşma Grafikleri"
        '
        'ckbYogCizelge
        '
        Me.ckbYogCizelge.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ckbYogCizelge.Location = New System.Drawing.Point(24, 219)
        Me.ckbYogCizelge.Name = "ckbYogCizelge"
        Me.ckbYogCizelge.Size = New System.Drawing.Size(304, 24)
        Me.ckbYogCizelge.TabIndex = 6
        Me.ckbYogCizelge.Text = "Termo Fiziksel Özellikleri Çizelgesi"
        '
        'ckbKesitli
        '
        Me.ckbKesitli.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ckbKesitli.Location = New System.Drawing.Point(24, 161)
        Me.ckbKesitli.Name = "ckbKesitli"
        Me.ckbKesitli.Size = New System.Drawing.Size(304, 24)
        Me.ckbKesitli.TabIndex = 5
        Me.ckbKesitli.Text = "Kesitli Yapı Elemanları Listesi"
        '
        'ckbPencereKapi
        '
        Me.ckbPencereKapi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ckbPencereKapi.Location = New System.Drawing.Point(24, 132)
        Me.ckbPencereKapi.Name = "ckbPencereKapi"
        Me.ckbPencereKapi.Size = New System.Drawing.Size(288, 24)
        Me.ckbPencereKapi.TabIndex = 4
        Me.ckbPencereKapi.Text = "Pencere ve Kapı Bilgileri "
        '
        'ckbYillikIsıtmaIhtiyaci
        '
        Me.ckbYillikIsıtmaIhtiyaci.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ckbYillikIsıtmaIhtiyaci.Location = New System.Drawing.Point(24, 74)
        Me.ckbYillikIsıtmaIhtiyaci.Name = "ckbYillikIsıtmaIhtiyaci"
        Me.ckbYillikIsıtmaIhtiyaci.Size = New System.Drawing.Size(288, 24)
        Me.ckbYillikIsıtmaIhtiyaci.TabIndex = 3
        Me.ckbYillikIsıtmaIhtiyaci.Text = "Yıllık Isıtma Enerjisi İhtiyacı"
        '
        'ckbOzgulIsıKaybı
        '
        Me.ckbOzgulIsıKaybı.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ckbOzgulIsıKaybı.Location = New System.Drawing.Point(24, 45)
        Me.ckbOzgulIsıKaybı.Name = "ckbOzgulIsıKaybı"
        Me.ckbOzgulIsıKaybı.Size = New System.Drawing.Size(288, 24)
        Me.ckbOzgulIsıKaybı.TabIndex = 2
        Me.ckbOzgulIsıKaybı.Text = "Binanın Özgül Isı Kaybı Hesabı"
        '
        'ckbIsıKimlikBelgesi
        '
        Me.ckbIsıKimlikBelgesi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ckbIsıKimlikBelgesi.Location = New System.Drawing.Point(24, 103)
        Me.ckbIsıKimlikBelgesi.Name = "ckbIsıKimlikBelgesi"
        Me.ckbIsıKimlikBelgesi.Size = New System.Drawing.Size(288, 24)
        Me.ckbIsıKimlikBelgesi.TabIndex = 1
        Me.ckbIsıKimlikBelgesi.Text = "Isı İhtiyacı Kimlik Belgesi"
        '
        'ckbGenelBilgiler
        '
        Me.ckbGenelBilgiler.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ckbGenelBilgiler.Location = New System.Drawing.Point(24, 16)
        Me.ckbGenelBilgiler.Name = "ckbGenelBilgiler"
        Me.ckbGenelBilgiler.Size = New System.Drawing.Size(288, 24)
        Me.ckbGenelBilgiler.TabIndex = 0
        Me.ckbGenelBilgiler.Text = "Bina Hakkında Genel Bilgiler"
        '
        'pnlFooter
        '
        Me.pnlFooter.Controls.Add(Me.chkExcel)
        Me.pnlFooter.Controls.Add(Me.chkPdf)
        Me.pnlFooter.Controls.Add(Me.btnCancel)
        Me.pnlFooter.Controls.Add(Me.btnOK)
        Me.pnlFooter.Controls.Add(Me.ProgressBar1)
        Me.pnlFooter.Location = New System.Drawing.Point(1, 440)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(980, 128)
        Me.pnlFooter.TabIndex = 26
        '
        'chkExcel
        '
        Me.chkExcel.AutoSize = True
        Me.chkExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chkExcel.ForeColor = System.Drawing.Color.White
        Me.chkExcel.Location = New System.Drawing.Point(418, 19)
        Me.chkExcel.Name = "chkExcel"
        Me.chkExcel.Size = New System.Drawing.Size(56, 17)
        Me.chkExcel.TabIndex = 32
        Me.chkExcel.Text = "Word"
        Me.chkExcel.UseVisualStyleBackColor = True
        '
        'chkPdf
        '
        Me.chkPdf.AutoSize = True
        Me.chkPdf.Checked = True
        Me.chkPdf.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chkPdf.ForeColor = System.Drawing.Color.White
        Me.chkPdf.Location = New System.Drawing.Point(331, 19)
        Me.chkPdf.Name = "chkPdf"
        Me.chkPdf.Size = New System.Drawing.Size(45, 17)
        Me.chkPdf.TabIndex = 31
        Me.chkPdf.Text = "Pdf"
        Me.chkPdf.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(696, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(96, 32)
        Me.btnCancel.TabIndex = 25
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Vazgeç"
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(536, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(112, 32)
        Me.btnOK.TabIndex = 24
        Me.btnOK.TabStop = False
        Me.btnOK.Text = "Tamam "
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(24, 16)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(288, 23)
        Me.ProgressBar1.TabIndex = 30
        Me.ProgressBar1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 48)
        Me.Panel1.TabIndex = 24
        '
        'frmRaporListesi
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(802, 488)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRaporListesi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rapor Listesi"
        Me.Panel2.ResumeLayout(False)
        Me.pnlFooter.ResumeLayout(False)
        Me.pnlFooter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ckbGenelBilgiler As System.Windows.Forms.CheckBox
    Friend WithEvents ckbIsıKimlikBelgesi As System.Windows.Forms.CheckBox
    Friend WithEvents ckbOzgulIsıKaybı As System.Windows.Forms.CheckBox
    Friend WithEvents ckbYillikIsıtmaIhtiyaci As System.Windows.Forms.CheckBox
    Friend WithEvents ckbPencereKapi As System.Windows.Forms.CheckBox
    Friend WithEvents ckbKesitli As System.Windows.Forms.CheckBox
    Friend WithEvents ckbYogCizelge As System.Windows.Forms.CheckBox
    Friend WithEvents ckbYogGraph As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CkbHavalandirma As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHepsi As System.Windows.Forms.CheckBox
    Friend WithEvents ckbBasinc As System.Windows.Forms.CheckBox
    Friend WithEvents ckbYogusma As System.Windows.Forms.CheckBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents chkExcel As System.Windows.Forms.CheckBox
    Friend WithEvents chkPdf As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
