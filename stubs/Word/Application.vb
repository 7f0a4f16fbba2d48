' Stand-in of Word's automation Application class: plain, created by the report code and quit unused.
Namespace Global.Microsoft.Office.Interop.Word

    Public Class Application

        ''' <summary>Ends Word; the stand-in starts nothing to end.</summary>
        Public Sub Quit()
        End Sub

    End Class

End Namespace
