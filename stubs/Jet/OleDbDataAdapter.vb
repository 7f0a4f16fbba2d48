' Stand-in for the Jet OLE DB provider, which Mono lacks: fills DataSets and DataTables from SQLite.
Namespace Global.System.Data.OleDb

    Friend Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return Fill(dataSet, "Table")
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            If Not dataSet.Tables.Contains(srcTable) Then dataSet.Tables.Add(srcTable)
            Return Fill(dataSet.Tables(srcTable))
        End Function

        ''' <summary>
        ''' Adds the rows (a row whose key is in the table already is overwritten) and the columns the table
        ''' lacks, converting each value to its column's type. A closed connection is opened and closed again;
        ''' an open one stays open.
        ''' </summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim connection As OleDbConnection = SelectCommand.Connection
            Dim wasClosed As Boolean = connection.State = ConnectionState.Closed
            If wasClosed Then connection.Open()
            Try
                Using command = SelectCommand.Prepare(), reader = command.ExecuteReader()
                    Dim columns(reader.FieldCount - 1) As DataColumn
                    Dim names(reader.FieldCount - 1) As String
                    For i As Integer = 0 To columns.Length - 1
                        ' A name the result repeats gets a number, as in ADO.NET.
                        names(i) = reader.GetName(i)
                        Dim k As Integer = 0
                        Do While Array.IndexOf(names, names(i), 0, i) >= 0
                            k += 1
                            names(i) = reader.GetName(i) & k
                        Loop
                        Dim columnType As Type = If(String.IsNullOrEmpty(reader.GetDataTypeName(i)), GetType(Object), reader.GetFieldType(i))
                        columns(i) = If(dataTable.Columns(names(i)), dataTable.Columns.Add(names(i), columnType))
                    Next
                    Dim count As Integer = 0
                    dataTable.BeginLoadData()
                    Do While reader.Read()
                        Dim values(dataTable.Columns.Count - 1) As Object
                        For i As Integer = 0 To columns.Length - 1
                            values(columns(i).Ordinal) = ConvertTo(ReadValue(reader, i), columns(i).DataType)
                        Next
                        dataTable.LoadDataRow(values, True)
                        count += 1
                    Loop
                    dataTable.EndLoadData()
                    Return count
                End Using
            Finally
                If wasClosed Then connection.Close()
            End Try
        End Function

        ''' <summary>
        ''' A column's value. SQLite gives Boolean for columns declared BOOLEAN, BIT or YESNO; DATETIME
        ''' columns hold the text the code wrote and are parsed here.
        ''' </summary>
        Friend Shared Function ReadValue(ByVal reader As Global.Mono.Data.Sqlite.SqliteDataReader, ByVal i As Integer) As Object
            If reader.IsDBNull(i) Then Return DBNull.Value
            If reader.GetFieldType(i) IsNot GetType(DateTime) Then Return reader.GetValue(i)
            Try
                Return ConvertTo(reader.GetString(i), GetType(DateTime))
            Catch ex As InvalidCastException
                Return reader.GetValue(i)
            End Try
        End Function

        ''' <summary>
        ''' A value for a column of the given type: numbers from text with a decimal comma or point, Booleans
        ''' from 0/1 or True/False, dates in the current culture or else the invariant one. Blank text in a
        ''' column that is not text gives DBNull.
        ''' </summary>
        Friend Shared Function ConvertTo(ByVal value As Object, ByVal target As Type) As Object
            Dim s As String = TryCast(value, String)
            If value Is Nothing OrElse value Is DBNull.Value Then Return DBNull.Value
            If target Is GetType(Object) OrElse target Is GetType(String) OrElse target Is value.GetType() Then Return value
            If s IsNot Nothing AndAlso s.Trim() = "" Then Return DBNull.Value
            If target Is GetType(DateTime) Then
                Dim d As DateTime
                If s Is Nothing Then Return Convert.ToDateTime(value)
                If DateTime.TryParse(s, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, d) Then Return d
                Return DateTime.Parse(s, Globalization.CultureInfo.InvariantCulture)
            End If
            Dim b As Boolean
            If target Is GetType(Boolean) AndAlso Boolean.TryParse(s, b) Then Return b
            If s IsNot Nothing Then value = Double.Parse(s.Trim().Replace(",", "."), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
            Return Convert.ChangeType(value, target, Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class

End Namespace
