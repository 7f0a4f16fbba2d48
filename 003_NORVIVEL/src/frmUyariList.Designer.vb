<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUyariList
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
    Friend WithEvents chklistUyari As System.Windows.Forms.CheckedListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnKyt As System.Windows.Forms.Button
    Friend WithEvents btnVazgec As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUyariList))
        Me.chklistUyari = New System.Windows.Forms.CheckedListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnVazgec = New System.Windows.Forms.Button()
        Me.btnKyt = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chklistUyari
        '
        Me.chklistUyari.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chklistUyari.Location = New System.Drawing.Point(0, 0)
        Me.chklistUyari.Name = "chklistUyari"
        Me.chklistUyari.Size = New System.Drawing.Size(292, 226)
        Me.chklistUyari.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.btnVazgec)
        Me.Panel1.Controls.Add(Me.btnKyt)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 226)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(292, 40)
        Me.Panel1.TabIndex = 1
        '
        'btnVazgec
        '
        Me.btnVazgec.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.btnVazgec.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.btnVazgec.ForeColor = System.Drawing.Color.White
        Me.btnVazgec.Location = New System.Drawing.Point(80, 8)
        Me.btnVazgec.Name = "btnVazgec"
        Me.btnVazgec.Size = New System.Drawing.Size(96, 23)
        Me.btnVazgec.TabIndex = 1
        Me.btnVazgec.Text = "Çıkış"
        Me.btnVazgec.UseVisualStyleBackColor = False
        '
        'btnKyt
        '
        Me.btnKyt.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.btnKyt.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.btnKyt.ForeColor = System.Drawing.Color.White
        Me.btnKyt.Location = New System.Drawing.Point(184, 8)
        Me.btnKyt.Name = "btnKyt"
        Me.btnKyt.Size = New System.Drawing.Size(96, 23)
        Me.btnKyt.TabIndex = 0
        Me.btnKyt.Text = "Kaydet"
        Me.btnKyt.UseVisualStyleBackColor = False
        '
        'frmUyariList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.chklistUyari)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUyariList"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Uyarı Listesi"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
