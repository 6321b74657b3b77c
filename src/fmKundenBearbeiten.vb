Public Class fmKundenBearbeiten
    Dim cl_Datei As New cl_Datei
    Dim cl_Datenbank As New cl_Datenbank

    'Die Felder in der Reihenfolge der Spalten in den SQL-Befehlen
    Private Function Felder() As TextBox()
        Return New TextBox() {txtFirma1, txtVorname, txtName, txtStrasse, txtPlz, txtOrt, txtTelefon, txtTelefax, txtEMail, txtInternet}
    End Function

    Private Sub fmKundenBearbeiten_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim drKunde As DataRow = cl_Datenbank.GetDataSet("SELECT firma1, vorname, name, strasse, plz, ort, telefon, telefax, [e-mail], internet FROM Adressen WHERE Mandant = @p0 AND Nummer = @p1;", _
                                                         cl_Datei.LeseXML("Mandant"), lblKundennummer.Text).Tables(0).Rows(0)
        Dim txtFelder() As TextBox = Felder()
        For intFeld As Integer = 0 To txtFelder.Length - 1
            txtFelder(intFeld).Text = drKunde(intFeld).ToString
        Next
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        Dim objWerte As New List(Of Object)
        For Each txtFeld As TextBox In Felder()
            objWerte.Add(txtFeld.Text)
        Next
        objWerte.Add(cl_Datei.LeseXML("Mandant"))
        objWerte.Add(lblKundennummer.Text)
        If cl_Datenbank.SQLCommando("UPDATE Adressen SET firma1 = @p0, vorname = @p1, name = @p2, strasse = @p3, plz = @p4, ort = @p5, telefon = @p6, telefax = @p7, [e-mail] = @p8, internet = @p9 " & _
                                    "WHERE Mandant = @p10 AND Nummer = @p11;", objWerte.ToArray) Then
            MessageBox.Show("Kundendaten gespeichert.", "Kundendaten", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Else
            MessageBox.Show("Speichern fehlgeschlagen!", "Kundendaten", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close() 'der nächste Kunde lädt in ein neues Formular
    End Sub

End Class
