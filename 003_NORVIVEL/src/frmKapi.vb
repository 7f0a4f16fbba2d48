Public Class frmKapi
    Inherits System.Windows.Forms.Form

End Class
