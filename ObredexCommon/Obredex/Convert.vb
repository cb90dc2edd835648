Namespace Obredex
    Public Class Convert
        ''' <summary>
        ''' The date as SQL Server reads it whatever its language: yyyyMMdd.
        ''' </summary>
        Public Function DateToSting(tarih As Date) As String
            Return tarih.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class
End Namespace
