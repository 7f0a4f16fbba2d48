' Stand-in of Word's automation Application class: plain, created by the report code and never used.
Namespace Global.Microsoft.Office.Interop.Word

    Public Class Application
    End Class

End Namespace
