Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>Runs the BLLs' queries on the PostgreSQL database of the connection string "CAS" in web.config.</summary>
    Friend Module DataAccess

        Friend Function FillTable(ByVal Command As NpgsqlCommand) As DataTable
            Dim Table As New DataTable()
            Using Connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
                Command.Connection = Connection
                Using Adapter As New NpgsqlDataAdapter(Command)
                    Adapter.Fill(Table)
                End Using
            End Using
            Return Table
        End Function

    End Module

End Namespace
