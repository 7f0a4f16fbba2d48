''' <summary>
''' Writes the ventilation and condensation tables as documents under temp\ and returns their paths.
''' </summary>
Public Class WordBasimi

    Public Function HavalandirmaCizelgeWord() As String
        Throw New NotImplementedException()
    End Function

    Public Function fizikselCizelgeWord(ByVal yapiElemaniId As String) As String
        Throw New NotImplementedException()
    End Function

    Public Function BasincCizelgeWord(ByVal yapiElemaniId As String) As String
        Throw New NotImplementedException()
    End Function

    Public Function YogusmaMiktariCizelgeWord(ByVal yapiElemaniId As String) As String
        Throw New NotImplementedException()
    End Function

End Class
