Imports Mono.Data.Sqlite

Namespace Passwordstate

    ''' <summary>
    ''' Runs parameterised SQL against the site's database, named by the "Database" connection
    ''' string in web.config. Values are bound as @p0, @p1, ... in the order they are passed.
    ''' </summary>
    Public Module Database

        Function OpenConnection() As SqliteConnection
            Dim connection As New SqliteConnection(System.Configuration.ConfigurationManager.ConnectionStrings("Database").ConnectionString)
            connection.Open()
            Return connection
        End Function

        Function CreateCommand(ByVal connection As SqliteConnection, ByVal sql As String, ByVal values As Object()) As SqliteCommand
            Dim command As New SqliteCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
            Next
            Return command
        End Function

        Function Query(ByVal sql As String, ByVal ParamArray values As Object()) As DataTable
            Dim data As New DataTable
            Using connection As SqliteConnection = OpenConnection(), reader As SqliteDataReader = CreateCommand(connection, sql, values).ExecuteReader()
                For i As Integer = 0 To reader.FieldCount - 1
                    data.Columns.Add(reader.GetName(i), GetType(Object))
                Next
                While reader.Read()
                    Dim row(reader.FieldCount - 1) As Object
                    reader.GetValues(row)
                    data.Rows.Add(row)
                End While
            End Using
            Return data
        End Function

        Function Execute(ByVal sql As String, ByVal ParamArray values As Object()) As Integer
            Using connection As SqliteConnection = OpenConnection()
                Return CreateCommand(connection, sql, values).ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' Parameter names for an IN (...) list of the given length, starting at @p{first}.
        ''' </summary>
        Function ParameterList(ByVal first As Integer, ByVal count As Integer) As String
            Return String.Join(", ", Enumerable.Range(first, count).Select(Function(i) "@p" & i))
        End Function

    End Module

End Namespace
