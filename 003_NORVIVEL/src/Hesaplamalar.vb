''' <summary>
''' Glaser condensation check of the project's walls, ceilings and floors (TS 825).
''' </summary>
Public Class Hesaplamalar

    ''' <summary>
    ''' Computes the elements ("" all of the project, else one id) and fills YOGUSMA_HESAP_TABLOSU.
    ''' </summary>
    Public Function TopluHesap(ByVal yapiElemaniId As String) As DataTable
        Throw New NotImplementedException()
    End Function

End Class
