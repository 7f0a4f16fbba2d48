''' <summary>
''' A Windows Forms form type whose body here declares no members.
''' </summary>
Public Class frmImport
    Inherits System.Windows.Forms.Form

End Class
