Partial Module TALNORIXUtils

    ''' <summary>
    ''' The general project data section of the full report; returns the document's path.
    ''' </summary>
    Function rptGenelBilgiler() As String
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The specific heat loss section of the full report; returns the document's path.
    ''' </summary>
    Function rptOzgulIsiKaybiHesabi() As String
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The sectional heat loss section of the full report; returns the document's path.
    ''' </summary>
    Function rptKesitliIsiKaybiHesabi() As String
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Appends the sections of srcDoc to dstDoc.
    ''' </summary>
    Sub AppendDocument(ByVal dstDoc As Aspose.Words.Document, ByVal srcDoc As Aspose.Words.Document)
        dstDoc.AppendSections(srcDoc)
    End Sub

End Module
