''' <summary>
''' A Form subclass with an empty body: no fields, methods or handlers.
''' </summary>
Public Class frmLibrary
    Inherits System.Windows.Forms.Form

End Class
