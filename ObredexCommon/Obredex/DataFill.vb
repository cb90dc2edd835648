Namespace Obredex.Data
    Public Class DataFill
        ''' <summary>
        ''' The command's rows; the adapter opens a closed connection and closes it again.
        ''' </summary>
        Public Shared Function Datatable(command As SqlClient.SqlCommand) As DataTable
            Dim tablo As New DataTable
            Using adaptor As New SqlClient.SqlDataAdapter(command)
                adaptor.Fill(tablo)
            End Using
            Return tablo
        End Function
    End Class
End Namespace
