Public Class frmProje
    Inherits System.Windows.Forms.Form

End Class
