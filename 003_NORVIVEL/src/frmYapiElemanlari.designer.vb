Partial Class frmYapiElemanlari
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

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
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
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents SıraNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Aciklama As System.Windows.Forms.ColumnHeader
    Friend WithEvents Yogunluk As System.Windows.Forms.ColumnHeader
    Friend WithEvents Iletkenlik As System.Windows.Forms.ColumnHeader
    Friend WithEvents Difuzyon As System.Windows.Forms.ColumnHeader
    Friend WithEvents Resim As System.Windows.Forms.ColumnHeader
    Friend WithEvents Yogusma1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Aciklama_original As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents rtbkgm3 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rtbMuDegeri As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbm2KW2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbm2KW1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbWm2k As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbm2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbAlphaD As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbAlphaI As System.Windows.Forms.RichTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnArsivdenSec As System.Windows.Forms.Button
    Friend WithEvents btnArsiveEkle As System.Windows.Forms.Button
    Friend WithEvents btnYogusma As System.Windows.Forms.Button
    Friend WithEvents btnIptal As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmYapiElemanlari))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.viewYapiEleman = New System.Windows.Forms.ListView()
        Me.SiraNo1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Malzeme1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Kalinlik1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Yogunluk1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lambda = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Mu = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ID1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Resim1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Yogusma = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.pnlMavi = New System.Windows.Forms.Panel()
        Me.viewYapiBilesenleri = New System.Windows.Forms.ListView()
        Me.SıraNo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Aciklama = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Yogunluk = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Iletkenlik = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Difuzyon = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Resim = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Yogusma1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Aciklama_original = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.rtbkgm3 = New System.Windows.Forms.RichTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbYogunluk = New System.Windows.Forms.TextBox()
        Me.tbMu = New System.Windows.Forms.TextBox()
        Me.tbLambda = New System.Windows.Forms.TextBox()
        Me.tbKalinlik = New System.Windows.Forms.TextBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rtbMuDegeri = New System.Windows.Forms.RichTextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rtbm2KW2 = New System.Windows.Forms.RichTextBox()
        Me.rtbm2KW1 = New System.Windows.Forms.RichTextBox()
        Me.rtbWm2k = New System.Windows.Forms.RichTextBox()
        Me.rtbm2 = New System.Windows.Forms.RichTextBox()
        Me.rtbAlphaD = New System.Windows.Forms.RichTextBox()
        Me.rtbAlphaI = New System.Windows.Forms.RichTextBox()
        Me.tbAlphad = New System.Windows.Forms.TextBox()
        Me.tbAlphai = New System.Windows.Forms.TextBox()
        Me.tbAlan = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ckbGiydirme = New System.Windows.Forms.CheckBox()
        Me.tbUDegeri = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ctxBilesen = New System.Windows.Forms.ContextMenu()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnArsivdenSec = New System.Windows.Forms.Button()
        Me.btnArsiveEkle = New System.Windows.Forms.Button()
        Me.btnYogusma = New System.Windows.Forms.Button()
        Me.btnIptal = New System.Windows.Forms.Button()
        Me.cmbChildEleman = New System.Windows.Forms.ComboBox()
        Me.cmbParentEleman = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ErrorProvider2 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.btnYogusmaOz = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2.SuspendLayout()
        Me.pnlMavi.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.viewYapiEleman)
        Me.Panel2.Controls.Add(Me.lbl3)
        Me.Panel2.Controls.Add(Me.lbl2)
        Me.Panel2.Controls.Add(Me.lbl1)
        Me.Panel2.Controls.Add(Me.btnDown)
        Me.Panel2.Controls.Add(Me.btnUp)
        Me.Panel2.Controls.Add(Me.pnlMavi)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Location = New System.Drawing.Point(0, 80)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1016, 576)
        Me.Panel2.TabIndex = 32
        '
        'viewYapiEleman
        '
        Me.viewYapiEleman.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SiraNo1, Me.Malzeme1, Me.Kalinlik1, Me.Yogunluk1, Me.Lambda, Me.Mu, Me.ListID, Me.ID1, Me.Resim1, Me.Yogusma})
        Me.viewYapiEleman.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.viewYapiEleman.FullRowSelect = True
        Me.viewYapiEleman.GridLines = True
        Me.viewYapiEleman.Location = New System.Drawing.Point(290, 394)
        Me.viewYapiEleman.Name = "viewYapiEleman"
        Me.viewYapiEleman.Size = New System.Drawing.Size(664, 176)
        Me.viewYapiEleman.TabIndex = 10
        Me.viewYapiEleman.UseCompatibleStateImageBehavior = False
        Me.viewYapiEleman.View = System.Windows.Forms.View.Details
        '
        'SiraNo1
        '
        Me.SiraNo1.Text = "Sıra No"
        '
        'Malzeme1
        '
        Me.Malzeme1.Text = "Malzeme"
        Me.Malzeme1.Width = 365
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
        Me.Lambda.Width = 57
        '
        'Mu
        '
        Me.Mu.Text = "Dif. Direnci"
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
        'lbl3
        '
        Me.lbl3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbl3.Location = New System.Drawing.Point(8, 552)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(104, 23)
        Me.lbl3.TabIndex = 9
        Me.lbl3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl2
        '
        Me.lbl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbl2.Location = New System.Drawing.Point(176, 368)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(104, 23)
        Me.lbl2.TabIndex = 8
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbl1.Location = New System.Drawing.Point(8, 368)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(100, 23)
        Me.lbl1.TabIndex = 7
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDown
        '
        Me.btnDown.BackColor = System.Drawing.Color.White
        Me.btnDown.ForeColor = System.Drawing.Color.White
        Me.btnDown.Image = CType(resources.GetObject("btnDown.Image"), System.Drawing.Image)
        Me.btnDown.Location = New System.Drawing.Point(960, 488)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(48, 23)
        Me.btnDown.TabIndex = 4
        Me.btnDown.UseVisualStyleBackColor = False
        '
        'btnUp
        '
        Me.btnUp.BackColor = System.Drawing.Color.White
        Me.btnUp.ForeColor = System.Drawing.Color.White
        Me.btnUp.Image = CType(resources.GetObject("btnUp.Image"), System.Drawing.Image)
        Me.btnUp.Location = New System.Drawing.Point(960, 432)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(48, 24)
        Me.btnUp.TabIndex = 3
        Me.btnUp.UseVisualStyleBackColor = False
        '
        'pnlMavi
        '
        Me.pnlMavi.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlMavi.Controls.Add(Me.viewYapiBilesenleri)
        Me.pnlMavi.Controls.Add(Me.Button1)
        Me.pnlMavi.Controls.Add(Me.rtbkgm3)
        Me.pnlMavi.Controls.Add(Me.Label12)
        Me.pnlMavi.Controls.Add(Me.Label11)
        Me.pnlMavi.Controls.Add(Me.tbYogunluk)
        Me.pnlMavi.Controls.Add(Me.tbMu)
        Me.pnlMavi.Controls.Add(Me.tbLambda)
        Me.pnlMavi.Controls.Add(Me.tbKalinlik)
        Me.pnlMavi.Controls.Add(Me.btnDelete)
        Me.pnlMavi.Controls.Add(Me.btnAdd)
        Me.pnlMavi.Controls.Add(Me.Label10)
        Me.pnlMavi.Controls.Add(Me.Label7)
        Me.pnlMavi.Controls.Add(Me.Label6)
        Me.pnlMavi.Controls.Add(Me.Label4)
        Me.pnlMavi.Controls.Add(Me.rtbMuDegeri)
        Me.pnlMavi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.pnlMavi.Location = New System.Drawing.Point(0, 48)
        Me.pnlMavi.Name = "pnlMavi"
        Me.pnlMavi.Size = New System.Drawing.Size(1016, 344)
        Me.pnlMavi.TabIndex = 1
        '
        'viewYapiBilesenleri
        '
        Me.viewYapiBilesenleri.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SıraNo, Me.ID, Me.Aciklama, Me.Yogunluk, Me.Iletkenlik, Me.Difuzyon, Me.Resim, Me.Yogusma1, Me.Aciklama_original})
        Me.viewYapiBilesenleri.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.viewYapiBilesenleri.FullRowSelect = True
        Me.viewYapiBilesenleri.ContextMenu = Me.ctxBilesen
        Me.viewYapiBilesenleri.GridLines = True
        Me.viewYapiBilesenleri.Location = New System.Drawing.Point(12, 26)
        Me.viewYapiBilesenleri.Name = "viewYapiBilesenleri"
        Me.viewYapiBilesenleri.Size = New System.Drawing.Size(968, 248)
        Me.viewYapiBilesenleri.TabIndex = 23
        Me.viewYapiBilesenleri.UseCompatibleStateImageBehavior = False
        Me.viewYapiBilesenleri.View = System.Windows.Forms.View.Details
        '
        'SıraNo
        '
        Me.SıraNo.Text = "Sıra No"
        Me.SıraNo.Width = 70
        '
        'ID
        '
        Me.ID.Text = "ID"
        Me.ID.Width = 0
        '
        'Aciklama
        '
        Me.Aciklama.Text = "Açıklama"
        Me.Aciklama.Width = 600
        '
        'Yogunluk
        '
        Me.Yogunluk.Text = "Yoğunluk"
        Me.Yogunluk.Width = 90
        '
        'Iletkenlik
        '
        Me.Iletkenlik.Text = "İletkenlik"
        Me.Iletkenlik.Width = 90
        '
        'Difuzyon
        '
        Me.Difuzyon.Text = "Difüzyon Direnci"
        Me.Difuzyon.Width = 112
        '
        'Resim
        '
        Me.Resim.Text = "Resim"
        Me.Resim.Width = 0
        '
        'Yogusma1
        '
        Me.Yogusma1.Text = "Yogusma"
        Me.Yogusma1.Width = 0
        '
        'Aciklama_original
        '
        Me.Aciklama_original.Text = "Aciklama_original"
        Me.Aciklama_original.Width = 0
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(488, 312)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(200, 23)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "Kullanıcı Tanımlı Yapı Bileşeni"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'rtbkgm3
        '
        Me.rtbkgm3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rtbkgm3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbkgm3.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbkgm3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rtbkgm3.Location = New System.Drawing.Point(912, 280)
        Me.rtbkgm3.Multiline = False
        Me.rtbkgm3.Name = "rtbkgm3"
        Me.rtbkgm3.ReadOnly = True
        Me.rtbkgm3.Size = New System.Drawing.Size(56, 24)
        Me.rtbkgm3.TabIndex = 21
        Me.rtbkgm3.Text = "kgm3"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.Location = New System.Drawing.Point(368, 288)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 16)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "W/mk"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(152, 288)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 16)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "cm"
        '
        'tbYogunluk
        '
        Me.tbYogunluk.Location = New System.Drawing.Point(848, 280)
        Me.tbYogunluk.Name = "tbYogunluk"
        Me.tbYogunluk.Size = New System.Drawing.Size(56, 22)
        Me.tbYogunluk.TabIndex = 18
        Me.tbYogunluk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbMu
        '
        Me.tbMu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tbMu.Location = New System.Drawing.Point(608, 280)
        Me.tbMu.Name = "tbMu"
        Me.tbMu.Size = New System.Drawing.Size(56, 22)
        Me.tbMu.TabIndex = 17
        Me.tbMu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbLambda
        '
        Me.tbLambda.Location = New System.Drawing.Point(298, 280)
        Me.tbLambda.Name = "tbLambda"
        Me.tbLambda.Size = New System.Drawing.Size(64, 22)
        Me.tbLambda.TabIndex = 16
        Me.tbLambda.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbKalinlik
        '
        Me.tbKalinlik.Location = New System.Drawing.Point(96, 280)
        Me.tbKalinlik.Name = "tbKalinlik"
        Me.tbKalinlik.Size = New System.Drawing.Size(48, 22)
        Me.tbKalinlik.TabIndex = 15
        Me.tbKalinlik.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.btnDelete.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.White
        Me.btnDelete.Location = New System.Drawing.Point(384, 312)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 13
        Me.btnDelete.Text = "Sil"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.btnAdd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.White
        Me.btnAdd.Location = New System.Drawing.Point(288, 312)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 11
        Me.btnAdd.Text = "Ekle"
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(776, 288)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 23)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Yoğunluk"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label7.Location = New System.Drawing.Point(280, 280)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 23)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "l"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(32, 288)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Kalınlık"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 24)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = " Yapı Bileşenleri"
        '
        'rtbMuDegeri
        '
        Me.rtbMuDegeri.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rtbMuDegeri.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbMuDegeri.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbMuDegeri.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rtbMuDegeri.Location = New System.Drawing.Point(584, 285)
        Me.rtbMuDegeri.Multiline = False
        Me.rtbMuDegeri.Name = "rtbMuDegeri"
        Me.rtbMuDegeri.ReadOnly = True
        Me.rtbMuDegeri.Size = New System.Drawing.Size(64, 16)
        Me.rtbMuDegeri.TabIndex = 14
        Me.rtbMuDegeri.Text = "rtbMu"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel4.Controls.Add(Me.rtbm2KW2)
        Me.Panel4.Controls.Add(Me.rtbm2KW1)
        Me.Panel4.Controls.Add(Me.rtbWm2k)
        Me.Panel4.Controls.Add(Me.rtbm2)
        Me.Panel4.Controls.Add(Me.rtbAlphaD)
        Me.Panel4.Controls.Add(Me.rtbAlphaI)
        Me.Panel4.Controls.Add(Me.tbAlphad)
        Me.Panel4.Controls.Add(Me.tbAlphai)
        Me.Panel4.Controls.Add(Me.tbAlan)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.ckbGiydirme)
        Me.Panel4.Controls.Add(Me.tbUDegeri)
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1016, 48)
        Me.Panel4.TabIndex = 0
        '
        'rtbm2KW2
        '
        Me.rtbm2KW2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rtbm2KW2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbm2KW2.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbm2KW2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rtbm2KW2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.rtbm2KW2.Location = New System.Drawing.Point(720, 16)
        Me.rtbm2KW2.Multiline = False
        Me.rtbm2KW2.Name = "rtbm2KW2"
        Me.rtbm2KW2.ReadOnly = True
        Me.rtbm2KW2.Size = New System.Drawing.Size(56, 24)
        Me.rtbm2KW2.TabIndex = 14
        Me.rtbm2KW2.TabStop = False
        Me.rtbm2KW2.Text = "m2K/W"
        '
        'rtbm2KW1
        '
        Me.rtbm2KW1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rtbm2KW1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbm2KW1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbm2KW1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rtbm2KW1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.rtbm2KW1.Location = New System.Drawing.Point(536, 16)
        Me.rtbm2KW1.Multiline = False
        Me.rtbm2KW1.Name = "rtbm2KW1"
        Me.rtbm2KW1.ReadOnly = True
        Me.rtbm2KW1.Size = New System.Drawing.Size(56, 24)
        Me.rtbm2KW1.TabIndex = 13
        Me.rtbm2KW1.TabStop = False
        Me.rtbm2KW1.Text = "m2K/W"
        '
        'rtbWm2k
        '
        Me.rtbWm2k.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rtbWm2k.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbWm2k.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbWm2k.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rtbWm2k.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.rtbWm2k.Location = New System.Drawing.Point(344, 16)
        Me.rtbWm2k.Multiline = False
        Me.rtbWm2k.Name = "rtbWm2k"
        Me.rtbWm2k.ReadOnly = True
        Me.rtbWm2k.Size = New System.Drawing.Size(72, 24)
        Me.rtbWm2k.TabIndex = 12
        Me.rtbWm2k.TabStop = False
        Me.rtbWm2k.Text = "W/m2K"
        '
        'rtbm2
        '
        Me.rtbm2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rtbm2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbm2.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbm2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rtbm2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.rtbm2.Location = New System.Drawing.Point(112, 16)
        Me.rtbm2.Multiline = False
        Me.rtbm2.Name = "rtbm2"
        Me.rtbm2.ReadOnly = True
        Me.rtbm2.Size = New System.Drawing.Size(32, 24)
        Me.rtbm2.TabIndex = 11
        Me.rtbm2.TabStop = False
        Me.rtbm2.Text = "m2"
        '
        'rtbAlphaD
        '
        Me.rtbAlphaD.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rtbAlphaD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbAlphaD.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbAlphaD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rtbAlphaD.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.rtbAlphaD.Location = New System.Drawing.Point(616, 16)
        Me.rtbAlphaD.Multiline = False
        Me.rtbAlphaD.Name = "rtbAlphaD"
        Me.rtbAlphaD.ReadOnly = True
        Me.rtbAlphaD.Size = New System.Drawing.Size(40, 24)
        Me.rtbAlphaD.TabIndex = 10
        Me.rtbAlphaD.Text = "Alphad"
        '
        'rtbAlphaI
        '
        Me.rtbAlphaI.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rtbAlphaI.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbAlphaI.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbAlphaI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rtbAlphaI.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.rtbAlphaI.Location = New System.Drawing.Point(432, 16)
        Me.rtbAlphaI.Multiline = False
        Me.rtbAlphaI.Name = "rtbAlphaI"
        Me.rtbAlphaI.ReadOnly = True
        Me.rtbAlphaI.Size = New System.Drawing.Size(40, 32)
        Me.rtbAlphaI.TabIndex = 9
        Me.rtbAlphaI.Text = "Alphai"
        '
        'tbAlphad
        '
        Me.tbAlphad.BackColor = System.Drawing.Color.White
        Me.tbAlphad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAlphad.Enabled = False
        Me.tbAlphad.Location = New System.Drawing.Point(664, 16)
        Me.tbAlphad.Name = "tbAlphad"
        Me.tbAlphad.ReadOnly = True
        Me.tbAlphad.Size = New System.Drawing.Size(48, 20)
        Me.tbAlphad.TabIndex = 7
        Me.tbAlphad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbAlphai
        '
        Me.tbAlphai.BackColor = System.Drawing.Color.White
        Me.tbAlphai.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAlphai.Enabled = False
        Me.tbAlphai.Location = New System.Drawing.Point(480, 16)
        Me.tbAlphai.Name = "tbAlphai"
        Me.tbAlphai.ReadOnly = True
        Me.tbAlphai.Size = New System.Drawing.Size(48, 20)
        Me.tbAlphai.TabIndex = 6
        Me.tbAlphai.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbAlan
        '
        Me.tbAlan.Location = New System.Drawing.Point(56, 16)
        Me.tbAlan.Name = "tbAlan"
        Me.tbAlan.Size = New System.Drawing.Size(48, 20)
        Me.tbAlan.TabIndex = 4
        Me.tbAlan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(200, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = " U Değeri"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Alan"
        '
        'ckbGiydirme
        '
        Me.ckbGiydirme.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ckbGiydirme.ForeColor = System.Drawing.Color.Black
        Me.ckbGiydirme.Location = New System.Drawing.Point(824, 16)
        Me.ckbGiydirme.Name = "ckbGiydirme"
        Me.ckbGiydirme.Size = New System.Drawing.Size(192, 24)
        Me.ckbGiydirme.TabIndex = 9
        Me.ckbGiydirme.Text = "Giydirme  Cephe Var"
        '
        'tbUDegeri
        '
        Me.tbUDegeri.BackColor = System.Drawing.Color.White
        Me.tbUDegeri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbUDegeri.Enabled = False
        Me.tbUDegeri.Location = New System.Drawing.Point(272, 16)
        Me.tbUDegeri.Name = "tbUDegeri"
        Me.tbUDegeri.Size = New System.Drawing.Size(64, 20)
        Me.tbUDegeri.TabIndex = 5
        Me.tbUDegeri.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(8, 400)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(272, 152)
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(80, 672)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(112, 32)
        Me.btnOK.TabIndex = 34
        Me.btnOK.Text = "Kaydet"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnArsivdenSec
        '
        Me.btnArsivdenSec.BackColor = System.Drawing.Color.Transparent
        Me.btnArsivdenSec.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnArsivdenSec.ForeColor = System.Drawing.Color.White
        Me.btnArsivdenSec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnArsivdenSec.Location = New System.Drawing.Point(344, 672)
        Me.btnArsivdenSec.Name = "btnArsivdenSec"
        Me.btnArsivdenSec.Size = New System.Drawing.Size(144, 32)
        Me.btnArsivdenSec.TabIndex = 35
        Me.btnArsivdenSec.Text = "Arşivden Seç"
        Me.btnArsivdenSec.UseVisualStyleBackColor = False
        '
        'btnArsiveEkle
        '
        Me.btnArsiveEkle.BackColor = System.Drawing.Color.Transparent
        Me.btnArsiveEkle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnArsiveEkle.ForeColor = System.Drawing.Color.White
        Me.btnArsiveEkle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnArsiveEkle.Location = New System.Drawing.Point(520, 672)
        Me.btnArsiveEkle.Name = "btnArsiveEkle"
        Me.btnArsiveEkle.Size = New System.Drawing.Size(128, 32)
        Me.btnArsiveEkle.TabIndex = 36
        Me.btnArsiveEkle.Text = "Arşive Ekle "
        Me.btnArsiveEkle.UseVisualStyleBackColor = False
        '
        'btnYogusma
        '
        Me.btnYogusma.BackColor = System.Drawing.Color.Transparent
        Me.btnYogusma.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnYogusma.ForeColor = System.Drawing.Color.White
        Me.btnYogusma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnYogusma.Location = New System.Drawing.Point(968, 16)
        Me.btnYogusma.Name = "btnYogusma"
        Me.btnYogusma.Size = New System.Drawing.Size(16, 32)
        Me.btnYogusma.TabIndex = 37
        Me.btnYogusma.Text = "Yoğuşma Özellikleri"
        Me.btnYogusma.UseVisualStyleBackColor = False
        Me.btnYogusma.Visible = False
        '
        'btnIptal
        '
        Me.btnIptal.BackColor = System.Drawing.Color.Transparent
        Me.btnIptal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnIptal.ForeColor = System.Drawing.Color.White
        Me.btnIptal.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIptal.Location = New System.Drawing.Point(224, 672)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(96, 32)
        Me.btnIptal.TabIndex = 38
        Me.btnIptal.Text = "Çıkış"
        Me.btnIptal.UseVisualStyleBackColor = False
        '
        'cmbChildEleman
        '
        Me.cmbChildEleman.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChildEleman.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbChildEleman.ItemHeight = 16
        Me.cmbChildEleman.Location = New System.Drawing.Point(392, 48)
        Me.cmbChildEleman.Name = "cmbChildEleman"
        Me.cmbChildEleman.Size = New System.Drawing.Size(121, 24)
        Me.cmbChildEleman.TabIndex = 8
        '
        'cmbParentEleman
        '
        Me.cmbParentEleman.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParentEleman.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbParentEleman.ItemHeight = 16
        Me.cmbParentEleman.Location = New System.Drawing.Point(0, 48)
        Me.cmbParentEleman.MaxDropDownItems = 10
        Me.cmbParentEleman.Name = "cmbParentEleman"
        Me.cmbParentEleman.Size = New System.Drawing.Size(336, 24)
        Me.cmbParentEleman.TabIndex = 7
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3.Location = New System.Drawing.Point(40, 136)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(160, 40)
        Me.Panel3.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.cmbChildEleman)
        Me.Panel1.Controls.Add(Me.cmbParentEleman)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1016, 80)
        Me.Panel1.TabIndex = 31
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1016, 48)
        Me.Panel5.TabIndex = 9
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'ErrorProvider2
        '
        Me.ErrorProvider2.ContainerControl = Me
        '
        'pnlFooter
        '
        Me.pnlFooter.Controls.Add(Me.btnYogusmaOz)
        Me.pnlFooter.Controls.Add(Me.btnYogusma)
        Me.pnlFooter.Location = New System.Drawing.Point(0, 656)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(1016, 72)
        Me.pnlFooter.TabIndex = 39
        '
        'btnYogusmaOz
        '
        Me.btnYogusmaOz.BackColor = System.Drawing.Color.Transparent
        Me.btnYogusmaOz.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnYogusmaOz.ForeColor = System.Drawing.Color.White
        Me.btnYogusmaOz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnYogusmaOz.Location = New System.Drawing.Point(688, 16)
        Me.btnYogusmaOz.Name = "btnYogusmaOz"
        Me.btnYogusmaOz.Size = New System.Drawing.Size(200, 32)
        Me.btnYogusmaOz.TabIndex = 39
        Me.btnYogusmaOz.Text = "Yoğuşma Özellikleri"
        Me.btnYogusmaOz.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        '
        'frmYapiElemanlari
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 721)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.btnArsiveEkle)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnArsivdenSec)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmYapiElemanlari"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yapı Elemanları"
        Me.Panel2.ResumeLayout(False)
        Me.pnlMavi.ResumeLayout(False)
        Me.pnlMavi.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
