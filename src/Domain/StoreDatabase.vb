Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' The store database named by the StoreDb connection string of the site's configuration.
    ''' </summary>
    Friend Module StoreDatabase

        Function Open() As NpgsqlConnection
            ' If the configuration has no StoreDb entry, the lookup yields Nothing and reading
            ' ConnectionString throws.
            Dim connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("StoreDb").ConnectionString)
            connection.Open()
            ' The connection comes back open and the caller owns it, so the caller must dispose
            ' it, as Fill and SavePORequestAuthorization do with Using.
            Return connection
        End Function

        Function Fill(ByVal sql As String, ByVal ParamArray parameters() As NpgsqlParameter) As DataTable
            Dim table As New DataTable
            ' Each call gets and closes its own connection.
            Using connection As NpgsqlConnection = Open(), command As New NpgsqlCommand(sql, connection)
                command.Parameters.AddRange(parameters)
                Using adapter As New NpgsqlDataAdapter(command)
                    adapter.Fill(table)
                End Using
            End Using
            Return table
        End Function

    End Module

End Namespace
