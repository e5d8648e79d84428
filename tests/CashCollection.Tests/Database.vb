Imports Npgsql

''' <summary>Reads and writes the site's database where a test needs rows that other modules write.</summary>
Public Module Database
    Private ReadOnly ConnectionString As String = "Host=127.0.0.1;Port=5432;Database=cashcollection;Username=cas;Password=cas"

    Public Function Scalar(sql As String, ParamArray args As Object()) As String
        Using conn As New NpgsqlConnection(ConnectionString)
            conn.Open()
            Using cmd As New NpgsqlCommand(sql, conn)
                For i = 0 To args.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, args(i))
                Next
                Return Convert.ToString(cmd.ExecuteScalar(), Globalization.CultureInfo.InvariantCulture)
            End Using
        End Using
    End Function
End Module
