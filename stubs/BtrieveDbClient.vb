' Replacement for the database client library (BTClientLib): hands the SQL to a PostgreSQL server at
' the given host, port and database through Npgsql, as the server's default role (postgres).
Imports Npgsql

Namespace BTClientLib
Public Class BtrieveDbClient

    Private ReadOnly connectionString As String

    ''' <summary>
    ''' Only keeps the address: each call opens its own connection and closes it again.
    ''' </summary>
    Public Sub New(ByVal host As String, ByVal port As Integer, ByVal dbName As String)
        Dim builder As New NpgsqlConnectionStringBuilder()
        builder.Host = host
        builder.Port = port
        builder.Database = dbName
        builder.Username = "postgres"
        connectionString = builder.ConnectionString
    End Sub

    ''' <summary>
    ''' One dictionary per row, from column name to the value as text.
    ''' </summary>
    Public Function Query(ByVal sql As String) As List(Of Dictionary(Of String, String))
        Dim rows As New List(Of Dictionary(Of String, String))
        Using connection As New NpgsqlConnection(connectionString)
            connection.Open()
            Using command As New NpgsqlCommand(sql, connection)
                Using reader As NpgsqlDataReader = command.ExecuteReader()
                    While reader.Read()
                        Dim row As New Dictionary(Of String, String)
                        For i As Integer = 0 To reader.FieldCount - 1
                            row(reader.GetName(i)) = Convert.ToString(reader.GetValue(i))
                        Next
                        rows.Add(row)
                    End While
                End Using
            End Using
        End Using
        Return rows
    End Function

    ''' <summary>
    ''' Returns the number of rows affected.
    ''' </summary>
    Public Function Execute(ByVal sql As String) As Integer
        Using connection As New NpgsqlConnection(connectionString)
            connection.Open()
            Using command As New NpgsqlCommand(sql, connection)
                Return command.ExecuteNonQuery()
            End Using
        End Using
    End Function
End Class
End Namespace
