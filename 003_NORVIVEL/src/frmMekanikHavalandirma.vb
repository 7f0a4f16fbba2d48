Public Class frmMekanikHavalandirma
    Inherits System.Windows.Forms.Form

End Class
