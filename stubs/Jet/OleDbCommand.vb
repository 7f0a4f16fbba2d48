' Stand-in for the Jet OLE DB provider, which Mono lacks: commands run by SQLite, with Jet's positional ? parameters.
Namespace Global.System.Data.OleDb

    Friend Enum OleDbType
        [Integer] = 3
        [Double] = 5
    End Enum

    Friend Class OleDbParameter
        Friend Declared As OleDbType?
        Public Property Value As Object

        ''' <summary>The value to bind: converted to the declared type, DBNull for Nothing.</summary>
        Friend Function BoundValue() As Object
            If Value Is Nothing OrElse Value Is DBNull.Value Then Return DBNull.Value
            If Declared = OleDbType.Integer Then Return CInt(Value)
            If Declared = OleDbType.Double Then Return CDbl(Value)
            Return Value
        End Function
    End Class

    ''' <summary>Names are ignored: the parameters are bound to the ? marks in the order they were added.</summary>
    Friend Class OleDbParameterCollection
        Friend ReadOnly Items As New List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter
            p.Value = value
            Items.Add(p)
            Return p
        End Function

        Public Function Add(ByVal parameterName As String, ByVal dbType As OleDbType) As OleDbParameter
            Dim p As New OleDbParameter
            p.Declared = dbType
            Items.Add(p)
            Return p
        End Function
    End Class

    Friend Class OleDbCommand
        Private ReadOnly sql As String
        Friend ReadOnly Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            sql = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using command = Prepare()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>The first column of the first row: Nothing when there is no row, DBNull for NULL.</summary>
        Public Function ExecuteScalar() As Object
            Using command = Prepare(), reader = command.ExecuteReader()
                If Not reader.Read() Then Return Nothing
                Return OleDbDataAdapter.ReadValue(reader, 0)
            End Using
        End Function

        ''' <summary>
        ''' The SQLite command on the open connection: each ? outside a quoted literal becomes @pN, bound to
        ''' the Nth parameter added.
        ''' </summary>
        Friend Function Prepare() As Global.Mono.Data.Sqlite.SqliteCommand
            If Connection Is Nothing OrElse Connection.Sqlite Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Dim rewritten As New Text.StringBuilder
            Dim quote As Char = Nothing
            Dim n As Integer = 0
            For Each c As Char In sql
                If quote <> Nothing Then
                    If c = quote Then quote = Nothing
                    rewritten.Append(c)
                ElseIf c = "?"c Then
                    rewritten.Append("@p" & n)
                    n += 1
                Else
                    If c = "'"c OrElse c = """"c Then quote = c
                    rewritten.Append(c)
                End If
            Next
            Dim command As New Global.Mono.Data.Sqlite.SqliteCommand(rewritten.ToString(), Connection.Sqlite)
            For i As Integer = 0 To Parameters.Items.Count - 1
                command.Parameters.AddWithValue("@p" & i, Parameters.Items(i).BoundValue())
            Next
            Return command
        End Function
    End Class

End Namespace
