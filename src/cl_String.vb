'Datum und Uhrzeit in einer Form, die SQL Server und MariaDB gleich lesen
Public Class cl_String
    Public Function MSSQL_Date(ByVal strDatum As String) As String
        Return DateTime.Parse(strDatum).ToString("yyyyMMdd")
    End Function

    Public Function MSSQL_Time(ByVal strDatum As String) As String
        Return DateTime.Parse(strDatum).ToString("HH:mm:ss")
    End Function
End Class
