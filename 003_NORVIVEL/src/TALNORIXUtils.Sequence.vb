Partial Module TALNORIXUtils
    ''' <summary>
    ''' A new id for tablo, as text: the counter of that name in the SEQUENCE table of userDB is raised by
    ''' one and returned, so ids stay unique between runs. It uses its own connection and leaves the shared
    ''' ones as they are. An unknown name gives "".
    ''' </summary>
    Public Function getSequence(ByVal tablo As String) As String
        Dim connectPath As String = System.Configuration.ConfigurationSettings.AppSettings("ConnectionPath").ToString.Trim
        Dim cnSequence As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectPath & AppMgr.userDB & ";Jet OLEDB:Database Password=DB_PASSWORD;")
        Try
            cnSequence.Open()
            Dim cmdArtir As New OleDb.OleDbCommand("UPDATE SEQUENCE SET SON_DEGER = SON_DEGER + 1 WHERE SEQUENCE_ADI = ?", cnSequence)
            cmdArtir.Parameters.AddWithValue("?", tablo)
            cmdArtir.ExecuteNonQuery()
            Dim cmdOku As New OleDb.OleDbCommand("SELECT SON_DEGER FROM SEQUENCE WHERE SEQUENCE_ADI = ?", cnSequence)
            cmdOku.Parameters.AddWithValue("?", tablo)
            Return CStr(cmdOku.ExecuteScalar())
        Finally
            cnSequence.Close()
        End Try
    End Function
End Module
