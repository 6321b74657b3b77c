Public Class fmKunden
    Dim cl_Datei As New cl_Datei
    Dim cl_Datenbank As New cl_Datenbank

    Private Sub fmKunden_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Kunden des Mandanten in die Liste
        lbKunden.DataSource = cl_Datenbank.GetDataSet("SELECT Nummer, suchbegriff FROM Adressen WHERE Mandant = @p0 ORDER BY suchbegriff;", cl_Datei.LeseXML("Mandant")).Tables(0)
        lbKunden.DisplayMember = "suchbegriff"
        lbKunden.ValueMember = "Nummer"
    End Sub

    Private Sub btnNeuerAuftrag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeuerAuftrag.Click
        If lbKunden.SelectedValue Is Nothing Then 'kein Kunde gewählt
            Exit Sub
        End If
        'fmPositionen gibt die Elemente wieder frei, sobald sie geladen ist
        DisableElements()
        fmPositionen.lblKundennummer.Text = lbKunden.SelectedValue.ToString
        fmPositionen.strMandant = cl_Datei.LeseXML("Mandant")
        fmPositionen.Show()
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        'Abmelden
        fmAnmeldung.boAngemeldet = False
        Me.Hide()
    End Sub

    Private Sub DisableElements()
        lbKunden.Enabled = False
        btnNeuerAuftrag.Enabled = False
        btnSchliessen.Enabled = False
    End Sub

    Public Sub EnableElements()
        lbKunden.Enabled = True
        btnNeuerAuftrag.Enabled = True
        btnSchliessen.Enabled = True
    End Sub

End Class
