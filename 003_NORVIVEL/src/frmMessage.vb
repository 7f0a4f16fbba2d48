''' <summary>
''' Derives from the Windows Forms Form class; its body here is empty.
''' </summary>
Public Class frmMessage
    Inherits System.Windows.Forms.Form

End Class
