<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class progresbar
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
    Friend WithEvents Button1 As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(progresbar))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SmoothProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.SmoothProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.progdeger = New System.Windows.Forms.ProgressBar
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.lblIlerleme = New System.Windows.Forms.Label
        Me.Progtoplam = New System.Windows.Forms.ProgressBar
        Me.lblSuan = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'SmoothProgressBar1
        '
        Me.SmoothProgressBar1.Location = New System.Drawing.Point(34, 40)
        Me.SmoothProgressBar1.Name = "SmoothProgressBar1"
        Me.SmoothProgressBar1.Size = New System.Drawing.Size(100, 23)
        Me.SmoothProgressBar1.TabIndex = 0
        '
        'SmoothProgressBar2
        '
        Me.SmoothProgressBar2.Location = New System.Drawing.Point(64, 70)
        Me.SmoothProgressBar2.Name = "SmoothProgressBar2"
        Me.SmoothProgressBar2.Size = New System.Drawing.Size(100, 23)
        Me.SmoothProgressBar2.TabIndex = 0
        '
        'progdeger
        '
        Me.progdeger.Location = New System.Drawing.Point(16, 56)
        Me.progdeger.Name = "progdeger"
        Me.progdeger.Size = New System.Drawing.Size(616, 23)
        Me.progdeger.TabIndex = 1
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(0, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 166)
        Me.Splitter1.TabIndex = 2
        Me.Splitter1.TabStop = False
        '
        'lblIlerleme
        '
        Me.lblIlerleme.Location = New System.Drawing.Point(16, 88)
        Me.lblIlerleme.Name = "lblIlerleme"
        Me.lblIlerleme.Size = New System.Drawing.Size(616, 23)
        Me.lblIlerleme.TabIndex = 3
        '
        'Progtoplam
        '
        Me.Progtoplam.Location = New System.Drawing.Point(16, 128)
        Me.Progtoplam.Name = "Progtoplam"
        Me.Progtoplam.Size = New System.Drawing.Size(616, 23)
        Me.Progtoplam.TabIndex = 4
        '
        'lblSuan
        '
        Me.lblSuan.Location = New System.Drawing.Point(16, 16)
        Me.lblSuan.Name = "lblSuan"
        Me.lblSuan.Size = New System.Drawing.Size(616, 23)
        Me.lblSuan.TabIndex = 5
        '
        'progresbar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(640, 166)
        Me.Controls.Add(Me.lblSuan)
        Me.Controls.Add(Me.Progtoplam)
        Me.Controls.Add(Me.lblIlerleme)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.progdeger)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "progresbar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lütfen Bekleyiniz"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SmoothProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents SmoothProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents progdeger As System.Windows.Forms.ProgressBar
    Friend WithEvents lblIlerleme As System.Windows.Forms.Label
    Friend WithEvents Progtoplam As System.Windows.Forms.ProgressBar
    Friend WithEvents lblSuan As System.Windows.Forms.Label
End Class
