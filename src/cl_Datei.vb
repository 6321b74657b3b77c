Imports System.IO.Path
Imports System.IO.File
Imports System.Xml

'Einstellungen des Programms in der XML-Datei neben dem Programm (ein Element je Schlüssel)
Public Class cl_Datei
    Private ReadOnly strDatei As String = Combine(AppDomain.CurrentDomain.BaseDirectory, "Einstellungen.xml")

    Public Function LeseXML(ByVal strSchluessel As String) As String
        Dim xmlDokument As New XmlDocument
        xmlDokument.Load(strDatei)
        Dim xmlKnoten As XmlNode = xmlDokument.DocumentElement.SelectSingleNode(strSchluessel)
        If xmlKnoten Is Nothing Then
            Return ""
        End If
        Return xmlKnoten.InnerText
    End Function

    Public Function SchreibeXML(ByVal strSchluessel As String, ByVal strWert As String) As Boolean
        Try
            Dim xmlDokument As New XmlDocument
            xmlDokument.PreserveWhitespace = True 'sonst schreibt Save Zeilenumbrüche in leere Elemente
            xmlDokument.Load(strDatei)
            Dim xmlKnoten As XmlNode = xmlDokument.DocumentElement.SelectSingleNode(strSchluessel)
            If xmlKnoten Is Nothing Then
                xmlKnoten = xmlDokument.DocumentElement.AppendChild(xmlDokument.CreateElement(strSchluessel))
            End If
            xmlKnoten.InnerText = strWert
            xmlDokument.Save(strDatei)
            Return True
        Catch ex As Exception
            'Fehlerprotokoll neben der Einstellungsdatei
            AppendAllText(Combine(GetDirectoryName(strDatei), "Fehlerprotokoll.txt"), DateTime.Now.ToString & " SchreibeXML(" & strSchluessel & "): " & ex.Message & vbCrLf)
            Return False
        End Try
    End Function
End Class
