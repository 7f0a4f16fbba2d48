' Stand-in for the Jet OLE DB provider, which Mono lacks: a connection to the SQLite file named by Data Source.
Namespace Global.System.Data.OleDb

    Friend Class OleDbConnection
        Private connectionText As String = ""
        Friend Sqlite As Global.Mono.Data.Sqlite.SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            connectionText = connectionString
        End Sub

        ''' <summary>
        ''' Only Data Source is used; provider and password are ignored. Like Jet's, it cannot change while open.
        ''' </summary>
        Public Property ConnectionString As String
            Get
                Return connectionText
            End Get
            Set(ByVal value As String)
                If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is open.")
                connectionText = value
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        ''' <summary>
        ''' Opens the last rooted path in Data Source, so a ConnectionPath put before an absolute path is
        ''' passed over. A missing file fails, as it does in Jet.
        ''' </summary>
        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim parts As New Common.DbConnectionStringBuilder
            parts.ConnectionString = connectionText
            Dim path As String = CStr(parts("Data Source"))
            Dim roots = Text.RegularExpressions.Regex.Matches(path, "[A-Za-z]:[\\/]|(?<![^\\/])[\\/]")
            If roots.Count > 0 Then path = path.Substring(roots(roots.Count - 1).Index)
            Dim target As New Global.Mono.Data.Sqlite.SqliteConnectionStringBuilder
            target.DataSource = path
            target.FailIfMissing = True
            Dim connection As New Global.Mono.Data.Sqlite.SqliteConnection(target.ToString())
            connection.Open()
            Sqlite = connection
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
        End Sub
    End Class

End Namespace
