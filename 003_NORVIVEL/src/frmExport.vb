''' <summary>
''' Derives from the Windows Forms Form class and adds no members in this body.
''' </summary>
Public Class frmExport
    Inherits System.Windows.Forms.Form

End Class
