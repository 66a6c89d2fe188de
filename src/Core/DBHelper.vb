Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>Opens the connection named CASDB in web.config and fills a DataTable.</summary>
    Friend Class DBHelper

        Public Shared Function FillTable(ByVal sSql As String, ByVal ParamArray oParams() As NpgsqlParameter) As DataTable
            Dim dtResult As New DataTable
            ' Fill opens the closed connection and closes it again, so no Open is needed; the
            ' Using blocks dispose everything even when the query throws.
            Using oConn As New NpgsqlConnection(System.Configuration.ConfigurationManager.ConnectionStrings("CASDB").ConnectionString)
                Using oCmd As New NpgsqlCommand(sSql, oConn)
                    ' Parameters bind by name to the @ markers in sSql; a call with none adds
                    ' nothing.
                    oCmd.Parameters.AddRange(oParams)
                    Using oAdapter As New NpgsqlDataAdapter(oCmd)
                        oAdapter.Fill(dtResult)
                    End Using
                End Using
            End Using
            Return dtResult
        End Function

    End Class

End Namespace
