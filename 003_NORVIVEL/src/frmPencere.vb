Public Class frmPencere
    Inherits System.Windows.Forms.Form

End Class
