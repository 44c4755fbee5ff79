Imports System.Data
Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>
''' An in-memory SQLite database holding the tables of 002's ImageDB.sql, for ImageDBDataContext.
''' </summary>
Public Module TestDatabase

    Public Function Open() As SqliteConnection
        Dim connection As New SqliteConnection("Data Source=:memory:")
        connection.Open()
        Execute(connection, "ATTACH DATABASE ':memory:' AS dbo")
        Dim script = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ImageDB.sql"))
        For Each statement In script.Split(";"c)
            If statement.Contains("CREATE") Then Execute(connection, statement)
        Next
        Return connection
    End Function

    ''' <summary>Runs one statement, with its values as parameters @p0, @p1, ...</summary>
    Public Sub Execute(ByVal connection As IDbConnection, ByVal sql As String, ParamArray values() As Object)
        Using command = connection.CreateCommand()
            command.CommandText = sql
            For i = 0 To values.Length - 1
                Dim parameter = command.CreateParameter()
                parameter.ParameterName = "@p" & i
                parameter.Value = If(values(i), DBNull.Value)
                command.Parameters.Add(parameter)
            Next
            command.ExecuteNonQuery()
        End Using
    End Sub

End Module
