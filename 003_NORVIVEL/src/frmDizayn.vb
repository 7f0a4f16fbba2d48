''' <summary>
''' A Windows Forms form that declares no members of its own.
''' </summary>
Public Class frmDizayn
    Inherits System.Windows.Forms.Form

End Class
