''' <summary>
''' Inherits Form and declares nothing further in this class body.
''' </summary>
Public Class frmKullanici
    Inherits System.Windows.Forms.Form

End Class
