Imports System.Data.Common
Imports System.Text.RegularExpressions

'Datenbankzugriff: "mssql" über System.Data.SqlClient, "mysql" über MySqlConnector (MariaDB)
Public Class cl_Datenbank
    Dim cl_Datei As New cl_Datei

    Private Function Fabrik(ByVal strServertyp As String) As DbProviderFactory
        If strServertyp = "mysql" Then
            Return MySqlConnector.MySqlConnectorFactory.Instance
        End If
        Return SqlClient.SqlClientFactory.Instance
    End Function

    Private Function OeffneVerbindung(ByVal strConnString As String, ByVal strServertyp As String) As DbConnection
        Dim conVerbindung As DbConnection = Fabrik(strServertyp).CreateConnection
        conVerbindung.ConnectionString = strConnString
        conVerbindung.Open()
        If strServertyp = "mysql" Then
            'MariaDB liest damit [Update] und [e-mail] wie SQL Server
            Befehl(conVerbindung, strServertyp, "SET SESSION sql_mode='MSSQL';").ExecuteNonQuery()
        End If
        Return conVerbindung
    End Function

    Private Function Befehl(ByVal conVerbindung As DbConnection, ByVal strServertyp As String, ByVal strSQL As String, ByVal ParamArray objWerte() As Object) As DbCommand
        Dim cmdBefehl As DbCommand = conVerbindung.CreateCommand
        If strServertyp = "mysql" Then
            strSQL = Regex.Replace(strSQL, "\bISNULL\s*\(", "IFNULL(", RegexOptions.IgnoreCase)
        End If
        cmdBefehl.CommandText = strSQL
        For intWert As Integer = 0 To objWerte.Length - 1
            Dim parWert As DbParameter = cmdBefehl.CreateParameter
            parWert.ParameterName = "@p" & intWert
            parWert.Value = objWerte(intWert)
            cmdBefehl.Parameters.Add(parWert)
        Next
        Return cmdBefehl
    End Function

    'Werte werden als @p0, @p1, ... übergeben
    Public Function GetDataSet(ByVal strSQL As String, ByVal ParamArray objWerte() As Object) As DataSet
        Dim strServertyp As String = cl_Datei.LeseXML("sql")
        Using conVerbindung As DbConnection = OeffneVerbindung(cl_Datei.LeseXML("connString"), strServertyp)
            Dim daAdapter As DbDataAdapter = Fabrik(strServertyp).CreateDataAdapter
            daAdapter.SelectCommand = Befehl(conVerbindung, strServertyp, strSQL, objWerte)
            Dim dsDaten As New DataSet
            daAdapter.Fill(dsDaten)
            Return dsDaten
        End Using
    End Function

    Public Function SQLCommando(ByVal strSQL As String, ByVal ParamArray objWerte() As Object) As Boolean
        Try
            Dim strServertyp As String = cl_Datei.LeseXML("sql")
            Using conVerbindung As DbConnection = OeffneVerbindung(cl_Datei.LeseXML("connString"), strServertyp)
                Befehl(conVerbindung, strServertyp, strSQL, objWerte).ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function SQLConnection(ByVal strConnString As String, ByVal strServertyp As String) As Boolean
        Try
            OeffneVerbindung(strConnString, strServertyp).Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function HoleMitarbeiter() As DataSet
        Return GetDataSet("SELECT Mitarbeiter, Anmeldename FROM Mitarbeiter WHERE Mandant = @p0 ORDER BY Anmeldename;", cl_Datei.LeseXML("Mandant"))
    End Function

    Public Function HoleMitarbeiterID(ByVal strAnmeldename As String, ByVal strPasswort As String) As Integer
        For Each drZeile As DataRow In GetDataSet("SELECT Mitarbeiter, Passwort FROM Mitarbeiter WHERE Mandant = @p0 AND Anmeldename = @p1;", cl_Datei.LeseXML("Mandant"), strAnmeldename).Tables(0).Rows
            'Vergleich in VB, damit Groß- und Kleinschreibung zählt
            If drZeile(1).ToString = strPasswort Then
                Return Convert.ToInt32(drZeile(0))
            End If
        Next
        Return 0
    End Function

    Public Function FindeArtikel(ByVal strMandant As String, ByVal strBezeichnung As String) As DataTable
        Return FindeArtikelSpalte("Bezeichnung", strMandant, strBezeichnung)
    End Function

    Public Function FindeArtikelnummer(ByVal strMandant As String, ByVal strBezeichnung As String) As DataTable
        Return FindeArtikelSpalte("Artikelnummer", strMandant, strBezeichnung)
    End Function

    'Artikel, deren Bezeichnung mit dem Text beginnt, mit der Spalte strSpalte und Artikel
    Private Function FindeArtikelSpalte(ByVal strSpalte As String, ByVal strMandant As String, ByVal strBezeichnung As String) As DataTable
        Return GetDataSet("SELECT " & strSpalte & ", Artikel FROM Artikel WHERE Mandant = @p0 AND Bezeichnung LIKE @p1 ORDER BY Bezeichnung, Artikel;", strMandant, strBezeichnung & "%").Tables(0)
    End Function
End Class
