<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmYapiElemanlariList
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
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents viewProjeYapi As System.Windows.Forms.ListView
    Friend WithEvents elemanID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Sira As System.Windows.Forms.ColumnHeader
    Friend WithEvents Sembol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tanim As System.Windows.Forms.ColumnHeader
    Friend WithEvents Alan As System.Windows.Forms.ColumnHeader
    Friend WithEvents UDegeri As System.Windows.Forms.ColumnHeader
    Friend WithEvents IsıKaybi As System.Windows.Forms.ColumnHeader
    Friend WithEvents tip As System.Windows.Forms.ColumnHeader
    Friend WithEvents nereden As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnYapiElemanlarinaGit As System.Windows.Forms.Button
    Friend WithEvents btnAdDegistir As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmYapiElemanlariList))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.viewProjeYapi = New System.Windows.Forms.ListView()
        Me.elemanID = New System.Windows.Forms.ColumnHeader()
        Me.Sira = New System.Windows.Forms.ColumnHeader()
        Me.Sembol = New System.Windows.Forms.ColumnHeader()
        Me.Tanim = New System.Windows.Forms.ColumnHeader()
        Me.Alan = New System.Windows.Forms.ColumnHeader()
        Me.UDegeri = New System.Windows.Forms.ColumnHeader()
        Me.IsıKaybi = New System.Windows.Forms.ColumnHeader()
        Me.tip = New System.Windows.Forms.ColumnHeader()
        Me.nereden = New System.Windows.Forms.ColumnHeader()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.btnYapiElemanlarinaGit = New System.Windows.Forms.Button()
        Me.btnAdDegistir = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.viewProjeYapi)
        Me.Panel2.Location = New System.Drawing.Point(0, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 424)
        Me.Panel2.TabIndex = 24
        '
        'viewProjeYapi
        '
        Me.viewProjeYapi.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.elemanID, Me.Sira, Me.Sembol, Me.Tanim, Me.Alan, Me.UDegeri, Me.IsıKaybi, Me.tip, Me.nereden})
        Me.viewProjeYapi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.viewProjeYapi.FullRowSelect = True
        Me.viewProjeYapi.GridLines = True
        Me.viewProjeYapi.Location = New System.Drawing.Point(100, 23)
        Me.viewProjeYapi.Name = "viewProjeYapi"
        Me.viewProjeYapi.Size = New System.Drawing.Size(771, 185)
        Me.viewProjeYapi.TabIndex = 1
        Me.viewProjeYapi.UseCompatibleStateImageBehavior = False
        Me.viewProjeYapi.View = System.Windows.Forms.View.Details
        '
        'elemanID
        '
        Me.elemanID.Text = "ID"
        Me.elemanID.Width = 0
        '
        'Sira
        '
        Me.Sira.Text = "No"
        Me.Sira.Width = 40
        '
        'Sembol
        '
        Me.Sembol.Text = "Sembol"
        Me.Sembol.Width = 100
        '
        'Tanim
        '
        Me.Tanim.Text = "Tanım"
        Me.Tanim.Width = 260
        '
        'Alan
        '
        Me.Alan.Text = "Alan (m2)"
        Me.Alan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Alan.Width = 100
        '
        'UDegeri
        '
        Me.UDegeri.Text = "U-Değeri (W/m2K)"
        Me.UDegeri.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UDegeri.Width = 130
        '
        'IsıKaybi
        '
        Me.IsıKaybi.Text = "Isı kaybı (W/K)"
        Me.IsıKaybi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IsıKaybi.Width = 120
        '
        'tip
        '
        Me.tip.Width = 0
        '
        'nereden
        '
        Me.nereden.Width = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 48)
        Me.Panel1.TabIndex = 23
        '
        'pnlFooter
        '
        Me.pnlFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlFooter.Controls.Add(Me.btnAdDegistir)
        Me.pnlFooter.Controls.Add(Me.btnYapiElemanlarinaGit)
        Me.pnlFooter.Controls.Add(Me.btnDelete)
        Me.pnlFooter.Controls.Add(Me.btnOK)
        Me.pnlFooter.Location = New System.Drawing.Point(0, 432)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(992, 64)
        Me.pnlFooter.TabIndex = 25
        '
        'btnYapiElemanlarinaGit
        '
        Me.btnYapiElemanlarinaGit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnYapiElemanlarinaGit.ForeColor = System.Drawing.Color.White
        Me.btnYapiElemanlarinaGit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnYapiElemanlarinaGit.Location = New System.Drawing.Point(232, 16)
        Me.btnYapiElemanlarinaGit.Name = "btnYapiElemanlarinaGit"
        Me.btnYapiElemanlarinaGit.Size = New System.Drawing.Size(240, 32)
        Me.btnYapiElemanlarinaGit.TabIndex = 26
        Me.btnYapiElemanlarinaGit.Text = "Yapı Elemanlarına Git"
        '
        'btnAdDegistir
        '
        Me.btnAdDegistir.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnAdDegistir.ForeColor = System.Drawing.Color.White
        Me.btnAdDegistir.Location = New System.Drawing.Point(40, 16)
        Me.btnAdDegistir.Name = "btnAdDegistir"
        Me.btnAdDegistir.Size = New System.Drawing.Size(176, 32)
        Me.btnAdDegistir.TabIndex = 27
        Me.btnAdDegistir.Text = "Adını Değiştir"
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.White
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(488, 16)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(184, 32)
        Me.btnDelete.TabIndex = 25
        Me.btnDelete.Text = "Seçili Olanı Sil"
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(688, 16)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(184, 32)
        Me.btnOK.TabIndex = 24
        Me.btnOK.Text = "Çıkış"
        '
        'frmYapiElemanlariList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(986, 486)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmYapiElemanlariList"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yapı Elemanları Listesi"
        Me.Panel2.ResumeLayout(False)
        Me.pnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
