Imports System.Configuration
Imports Npgsql

Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>Runs parameterised SQL (@p0, @p1, ...) on the database that the "CAS" connection string names.</summary>
    Friend Module DataAccess
        Friend Function OpenConnection() As NpgsqlConnection
            ' Each call opens a new connection from the "CAS" connection string; the caller owns
            ' it and must dispose it, as GetTable does with Using.
            Dim connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
            connection.Open()
            Return connection
        End Function

        Friend Function CreateCommand(ByVal connection As NpgsqlConnection, ByVal sql As String, ByVal values() As Object) As NpgsqlCommand
            Dim command As New NpgsqlCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                ' Values bind by position, so values(0) becomes @p0 and values(1) becomes @p1.
                ' Nothing is sent as DBNull, so an SQL equality against it is never true.
                command.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
            Next
            Return command
        End Function

        Friend Function GetTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Dim table As New DataTable
            Using connection As NpgsqlConnection = OpenConnection(), command As NpgsqlCommand = CreateCommand(connection, sql, values)
                Using adapter As New NpgsqlDataAdapter(command)
                    ' Fill reads every row before the Using blocks close the command and the
                    ' connection, so the table stays usable after return.
                    adapter.Fill(table)
                End Using
            End Using
            Return table
        End Function
    End Module
End Namespace
