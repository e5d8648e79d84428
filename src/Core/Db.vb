Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>Runs parameterised SQL against the database named "CAS" in web.config.</summary>
    Friend Module Db

        ''' <summary>
        ''' Opens a new connection on every call from the "CAS" connection string; each caller
        ''' disposes it with Using, which hands it back to Npgsql's pool.
        ''' </summary>
        Private Function Open() As NpgsqlConnection
            Dim conn As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
            conn.Open()
            Return conn
        End Function

        Private Function Command(conn As NpgsqlConnection, sql As String, args As Object()) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(sql, conn)
            For i As Integer = 0 To args.Length - 1
                ' Argument i is bound as @pi, so the first value is @p0. Nothing is sent as
                ' DBNull, so the SQL sees NULL; a NULL parameter carries no type, which is why the
                ' queries cast date parameters with ::date.
                cmd.Parameters.AddWithValue("p" & i, If(args(i), DBNull.Value))
            Next
            Return cmd
        End Function

        ''' <summary>Fills a table; the values stand for @p0, @p1, ... in the SQL.</summary>
        Public Function Table(sql As String, ParamArray args As Object()) As DataTable
            Dim dt As New DataTable
            ' The adapter and the connection are disposed once Fill has copied the rows into the
            ' table.
            Using conn = Open(), adapter As New NpgsqlDataAdapter(Command(conn, sql, args))
                adapter.Fill(dt)
            End Using
            Return dt
        End Function

        Public Function Scalar(sql As String, ParamArray args As Object()) As Object
            ' ExecuteScalar returns the first column of the first row. It gives Nothing when no
            ' row comes back and DBNull when that value is NULL.
            Using conn = Open(), cmd = Command(conn, sql, args)
                Return cmd.ExecuteScalar()
            End Using
        End Function

    End Module

End Namespace
