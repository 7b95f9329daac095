Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' Runs a query on the database named by the CAS connection string in web.config. The values
    ''' are passed as the parameters @p0, @p1, ... in the order given.
    ''' </summary>
    Friend Module DataAccess
        Friend Function GetDataTable(ByVal sSql As String, ByVal ParamArray values() As Object) As DataTable
            Dim dt As New DataTable
            Using con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
                Using cmd As New NpgsqlCommand(sSql, con)
                    For i As Integer = 0 To values.Length - 1
                        cmd.Parameters.AddWithValue("p" & i, values(i))
                    Next
                    Using da As New NpgsqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            Return dt
        End Function
    End Module
End Namespace
