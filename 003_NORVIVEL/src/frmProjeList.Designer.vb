<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProjeList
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
    Friend WithEvents viewProje As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents btnAc As System.Windows.Forms.Button
    Friend WithEvents btnSil As System.Windows.Forms.Button
    Friend WithEvents btnVazgec As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.viewProje = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.btnAc = New System.Windows.Forms.Button
        Me.btnSil = New System.Windows.Forms.Button
        Me.btnVazgec = New System.Windows.Forms.Button
        Me.pnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'viewProje
        '
        Me.viewProje.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.viewProje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.viewProje.FullRowSelect = True
        Me.viewProje.Location = New System.Drawing.Point(0, 0)
        Me.viewProje.MultiSelect = False
        Me.viewProje.Name = "viewProje"
        Me.viewProje.Size = New System.Drawing.Size(530, 276)
        Me.viewProje.TabIndex = 0
        Me.viewProje.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "No"
        Me.ColumnHeader1.Width = 60
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Proje Adı"
        Me.ColumnHeader2.Width = 260
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Bina Adı"
        Me.ColumnHeader3.Width = 200
        '
        'pnlFooter
        '
        Me.pnlFooter.Controls.Add(Me.btnAc)
        Me.pnlFooter.Controls.Add(Me.btnSil)
        Me.pnlFooter.Controls.Add(Me.btnVazgec)
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(0, 276)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(530, 44)
        Me.pnlFooter.TabIndex = 1
        '
        'btnAc
        '
        Me.btnAc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnAc.ForeColor = System.Drawing.Color.White
        Me.btnAc.Location = New System.Drawing.Point(160, 6)
        Me.btnAc.Name = "btnAc"
        Me.btnAc.Size = New System.Drawing.Size(112, 32)
        Me.btnAc.TabIndex = 0
        Me.btnAc.Text = "Aç"
        '
        'btnSil
        '
        Me.btnSil.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnSil.ForeColor = System.Drawing.Color.White
        Me.btnSil.Location = New System.Drawing.Point(280, 6)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.Size = New System.Drawing.Size(112, 32)
        Me.btnSil.TabIndex = 1
        Me.btnSil.Text = "Sil"
        '
        'btnVazgec
        '
        Me.btnVazgec.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnVazgec.ForeColor = System.Drawing.Color.White
        Me.btnVazgec.Location = New System.Drawing.Point(400, 6)
        Me.btnVazgec.Name = "btnVazgec"
        Me.btnVazgec.Size = New System.Drawing.Size(112, 32)
        Me.btnVazgec.TabIndex = 2
        Me.btnVazgec.Text = "Vazgeç"
        '
        'frmProjeList
        '
        Me.CancelButton = Me.btnVazgec
        Me.ClientSize = New System.Drawing.Size(530, 320)
        Me.Controls.Add(Me.viewProje)
        Me.Controls.Add(Me.pnlFooter)
        Me.Name = "frmProjeList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Proje Aç"
        Me.pnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
