Partial Class GraphSheet
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'GraphSheet overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents pictureMain As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblDesc = New System.Windows.Forms.Label
        Me.pictureMain = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'lblDesc
        '
        Me.lblDesc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDesc.Location = New System.Drawing.Point(8, 104)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.TabIndex = 1
        Me.lblDesc.Visible = False
        '
        'pictureMain
        '
        Me.pictureMain.Location = New System.Drawing.Point(8, 8)
        Me.pictureMain.Name = "pictureMain"
        Me.pictureMain.TabIndex = 2
        Me.pictureMain.TabStop = False
        Me.pictureMain.Visible = False
        '
        'GraphSheet
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pictureMain, Me.lblDesc})
        Me.Name = "GraphSheet"
        Me.Size = New System.Drawing.Size(176, 144)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
