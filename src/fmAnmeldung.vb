Imports System.IO.Path
Imports System.IO.File
Imports System.Data

Public Class fmAnmeldung
    ''' <summary>
    ''' Login state of the form. While it is True, the focus handler skips reloading the name list,
    ''' and it is set to True only after a successful check.
    ''' </summary>
    Public boAngemeldet As Boolean
    Dim cl_Datei As New cl_Datei
    Dim cl_Datenbank As New cl_Datenbank

    ''' <summary>
    ''' Runs on both GotFocus and Activated, so the password box is emptied every time the form
    ''' comes back. The name list is rebuilt only while nobody is logged in.
    ''' </summary>
    Private Sub fmAnmeldung_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus, MyBase.Activated
        Dim drZeile As DataRow
        Dim dsTemp As DataSet
        Dim strBenutzer As String
        txtPasswort.Text = ""
        If Not boAngemeldet Then
            cbAnmeldename.Items.Clear()
            'Anmeldenamen in Tabelle Mitarbeiter holen
            'einspeichern in Combo
            dsTemp = cl_Datenbank.HoleMitarbeiter
            For Each drZeile In dsTemp.Tables(0).Rows
                ' Column index 1 of each employee row supplies the displayed login name, so the
                ' column order returned by HoleMitarbeiter matters here.
                cbAnmeldename.Items.Add(drZeile(1).ToString)
            Next
            'Holen letzten Benutzer aus XML-Datei
            'In Anmeldename-Combo gleich setzen
            strBenutzer = cl_Datei.LeseXML("letzterBenutzer").Trim
            ' SelectedItem only takes effect if the stored name matches an entry just added, so a
            ' stale name leaves the combo unselected.
            If strBenutzer <> "" Then
                cbAnmeldename.SelectedItem = strBenutzer
                txtPasswort.Focus()
            End If
            'Anmelden enablen
            fmStart.EnableElements()
        End If
    End Sub

    Private Sub btAnmelden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAnmelden.Click
        Dim intResult As Integer
        ' All inputs are disabled during the database check so the login cannot be triggered
        ' twice. Both result branches below turn them back on.
        cbAnmeldename.Enabled = False
        txtPasswort.Enabled = False
        btnSchliessen.Enabled = False
        btAnmelden.Enabled = False
        'Abfrage Anmeldename und Passwort
        If Not boAngemeldet Then
            intResult = cl_Datenbank.HoleMitarbeiterID(Convert.ToString(cbAnmeldename.SelectedItem), txtPasswort.Text)
            ' A non-zero employee ID means name and password matched.
            If intResult <> 0 Then
                'Falls OK: Anmeldename und Passwort in xml-Datei schreiben
                'Falls OK: Anmeldestatus ändern
                'Falls OK: Kundenliste aufrufen
                boAngemeldet = True
                ' A failed write of the last user only shows a message, and the login still goes
                ' ahead.
                If Not cl_Datei.SchreibeXML("letzterBenutzer", cbAnmeldename.SelectedItem.ToString) Then
                    MessageBox.Show("Anmeldename konnte nicht gespeichert werden!", "SchreibeXML()")
                End If
                cbAnmeldename.Enabled = True
                txtPasswort.Enabled = True
                btnSchliessen.Enabled = True
                btAnmelden.Enabled = True
                fmKunden.Show()
            Else
                boAngemeldet = False
                MessageBox.Show("Falsche Eingabe!", "Anmeldung", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Warning, _
                                MessageBoxDefaultButton.Button1)
                cbAnmeldename.Enabled = True
                txtPasswort.Enabled = True
                btnSchliessen.Enabled = True
                btAnmelden.Enabled = True
            End If
        End If
    End Sub

    Private Sub txtPasswort_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPasswort.KeyPress
        Dim strBenutzer() As String

        ' Only the Enter key is handled. Input containing both "login" and "userid", compared in
        ' lower case, is treated as a scanned barcode.
        If e.KeyChar = ControlChars.Cr Then
            If InStr(txtPasswort.Text.ToLower, "login") > 0 And InStr(txtPasswort.Text.ToLower, "userid") > 0 Then
                ' Element 1 is the employee number that followed "userid".
                strBenutzer = PruefeBarcode(txtPasswort.Text.ToLower).Split(";"c)
                ' Looks up the login name for the client number stored in the XML file and the
                ' scanned employee number, limited to Art below 200. Single quotes are doubled
                ' before building the query.
                Dim dtMitarbeiter As DataTable = cl_Datenbank.GetDataSet("SELECT Anmeldename FROM Mitarbeiter WHERE Mandant = " & _
                                         cl_Datei.LeseXML("Mandant") & " AND Mitarbeiter = '" & strBenutzer(1).Replace("'", "''") & "' AND Art < 200;").Tables(0)
                If dtMitarbeiter.Rows.Count = 0 Then 'kein Mitarbeiter zu dieser Nummer
                    boAngemeldet = False
                    MessageBox.Show("Falsche Eingabe!", "Anmeldung", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
                cl_Datei.SchreibeXML("letzterBenutzer", dtMitarbeiter.Rows(0).Item(0).ToString)
                boAngemeldet = True
                fmKunden.Show()
            Else
                ' Any other Enter press in the password box resets the state to not logged in.
                boAngemeldet = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Splits at the first "userid" into at most two parts and removes every "00" from the front
    ''' part. For example, "xlogin00userid4711" gives {"xlogin00", "4711"} and returns
    ''' "xlogin;4711". The caller must ensure "userid" is present, or element 1 does not exist.
    ''' </summary>
    Private Function PruefeBarcode(ByVal strBarcode As String) As String
        Dim strDaten() As String
        Dim strLoginDaten As String
        Dim strUser As String

        'Am Kennwort "userid" trennen, damit die Mitarbeiternummer alle Ziffern behält
        strDaten = strBarcode.Split(New String() {"userid"}, 2, StringSplitOptions.None)

        'This will return LOGINDATA in 1st element
        strLoginDaten = strDaten(0).Replace("00", "")

        'This will return MITARBEITER
        strUser = strDaten(1)

        Return strLoginDaten & ";" & strUser

    End Function
    ''' <summary>
    ''' Hides the form instead of closing it, so the instance and its login state remain available.
    ''' </summary>
    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Call Hide()
    End Sub

End Class
