Public Class frmDogalHavalandirma
    Inherits System.Windows.Forms.Form

End Class
