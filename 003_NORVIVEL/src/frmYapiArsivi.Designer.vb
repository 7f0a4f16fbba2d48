<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmYapiArsivi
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmYapiArsivi))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.viewArsivBilesen = New System.Windows.Forms.ListView()
        Me.SiraNo1 = New System.Windows.Forms.ColumnHeader()
        Me.Malzeme1 = New System.Windows.Forms.ColumnHeader()
        Me.Kalinlik1 = New System.Windows.Forms.ColumnHeader()
        Me.Yogunluk1 = New System.Windows.Forms.ColumnHeader()
        Me.Lambda = New System.Windows.Forms.ColumnHeader()
        Me.Mu = New System.Windows.Forms.ColumnHeader()
        Me.ListID = New System.Windows.Forms.ColumnHeader()
        Me.ID1 = New System.Windows.Forms.ColumnHeader()
        Me.Resim1 = New System.Windows.Forms.ColumnHeader()
        Me.Yogusma = New System.Windows.Forms.ColumnHeader()
        Me.viewArsivEleman = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(976, 48)
        Me.Panel1.TabIndex = 24
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.viewArsivEleman)
        Me.Panel2.Controls.Add(Me.viewArsivBilesen)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnDelete)
        Me.Panel2.Controls.Add(Me.btnSelect)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Location = New System.Drawing.Point(0, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1016, 536)
        Me.Panel2.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(688, 504)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 23)
        Me.Label3.TabIndex = 44
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(848, 264)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(112, 32)
        Me.btnCancel.TabIndex = 43
        Me.btnCancel.Text = "Vazgeç"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.btnDelete.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.White
        Me.btnDelete.Location = New System.Drawing.Point(720, 264)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(112, 32)
        Me.btnDelete.TabIndex = 42
        Me.btnDelete.Text = "Sil"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'btnSelect
        '
        Me.btnSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.btnSelect.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnSelect.ForeColor = System.Drawing.Color.White
        Me.btnSelect.Location = New System.Drawing.Point(592, 264)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(112, 32)
        Me.btnSelect.TabIndex = 41
        Me.btnSelect.Text = "Seç"
        Me.btnSelect.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(848, 320)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 23)
        Me.Label2.TabIndex = 39
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(688, 320)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 23)
        Me.Label1.TabIndex = 38
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(688, 344)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(272, 152)
        Me.PictureBox2.TabIndex = 37
        Me.PictureBox2.TabStop = False
        '
        'viewArsivBilesen
        '
        Me.viewArsivBilesen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SiraNo1, Me.Malzeme1, Me.Kalinlik1, Me.Yogunluk1, Me.Lambda, Me.Mu, Me.ListID, Me.ID1, Me.Resim1, Me.Yogusma})
        Me.viewArsivBilesen.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.viewArsivBilesen.FullRowSelect = True
        Me.viewArsivBilesen.GridLines = True
        Me.viewArsivBilesen.Location = New System.Drawing.Point(11, 332)
        Me.viewArsivBilesen.Name = "viewArsivBilesen"
        Me.viewArsivBilesen.Size = New System.Drawing.Size(664, 176)
        Me.viewArsivBilesen.TabIndex = 45
        Me.viewArsivBilesen.UseCompatibleStateImageBehavior = False
        Me.viewArsivBilesen.View = System.Windows.Forms.View.Details
        '
        'SiraNo1
        '
        Me.SiraNo1.Text = "Sıra No"
        '
        'Malzeme1
        '
        Me.Malzeme1.Text = "Malzeme"
        Me.Malzeme1.Width = 350
        '
        'Kalinlik1
        '
        Me.Kalinlik1.Text = "d(cm)"
        Me.Kalinlik1.Width = 57
        '
        'Yogunluk1
        '
        Me.Yogunluk1.Text = "Yoğunluk"
        '
        'Lambda
        '
        Me.Lambda.Text = "İletkenlik"
        Me.Lambda.Width = 65
        '
        'Mu
        '
        Me.Mu.Text = "Dif. Direnci"
        Me.Mu.Width = 75
        '
        'ListID
        '
        Me.ListID.Text = "ListID"
        Me.ListID.Width = 0
        '
        'ID1
        '
        Me.ID1.Text = "ID"
        Me.ID1.Width = 0
        '
        'Resim1
        '
        Me.Resim1.Text = "Resim"
        Me.Resim1.Width = 0
        '
        'Yogusma
        '
        Me.Yogusma.Text = "Yogusma"
        Me.Yogusma.Width = 0
        '
        'viewArsivEleman
        '
        Me.viewArsivEleman.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader2, Me.ColumnHeader4})
        Me.viewArsivEleman.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.viewArsivEleman.FullRowSelect = True
        Me.viewArsivEleman.GridLines = True
        Me.viewArsivEleman.Location = New System.Drawing.Point(3, 15)
        Me.viewArsivEleman.Name = "viewArsivEleman"
        Me.viewArsivEleman.Size = New System.Drawing.Size(960, 232)
        Me.viewArsivEleman.TabIndex = 46
        Me.viewArsivEleman.UseCompatibleStateImageBehavior = False
        Me.viewArsivEleman.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.DisplayIndex = 2
        Me.ColumnHeader3.Text = "Yapı Elemanı Tipi"
        Me.ColumnHeader3.Width = 250
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.DisplayIndex = 1
        Me.ColumnHeader2.Text = "Yapı Elemanı Arşiv Adı"
        Me.ColumnHeader2.Width = 630
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "U - Değeri"
        Me.ColumnHeader4.Width = 80
        '
        'frmYapiArsivi
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(976, 582)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmYapiArsivi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yapı Arşivi"
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents viewArsivBilesen As System.Windows.Forms.ListView
    Friend WithEvents SiraNo1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Malzeme1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Kalinlik1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Yogunluk1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lambda As System.Windows.Forms.ColumnHeader
    Friend WithEvents Mu As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ID1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Resim1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Yogusma As System.Windows.Forms.ColumnHeader
    Friend WithEvents viewArsivEleman As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
