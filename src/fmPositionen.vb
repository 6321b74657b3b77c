''' <summary>
''' Collects the line items of one order for the customer shown in lblKundennummer in the in-memory
''' table dtPositionen, then writes an order header and one Positionen row per item to the database.
''' On activation the form loads the customer's address key, contact details and the payment,
''' delivery and order-type lists, once per order because boDatenGeladen guards the load. The two
''' article combo boxes drive the lookups, btnBerechnen_Click fills the unit price, and
''' btnSpeichern_Click adds a row or replaces the one with the same position number. The navigation
''' buttons move intPosition over the rows and copy the chosen row back into the fields.
''' btnAuftragSpeichern_Click inserts the header first, finds its key again through the timestamp
''' written into [Update], and uses that key for every position row.
''' </summary>
Public Class fmPositionen
    Dim cl_Datei As New cl_Datei
    Dim cl_Datenbank As New cl_Datenbank
    Dim cl_String As New cl_String
    Dim boKundendetails As Boolean
    Dim boRechnungszusatzdaten As Boolean
    Dim boDatenGeladen As Boolean
    Public strMandant As String
    ''' <summary>
    ''' Reset to 1 when data is loaded or an order is stored, and set to row count + 1 after each
    ''' stored position, so with three stored rows the next new position shows 4.
    ''' </summary>
    Dim i As Integer = 1 'Zur berechnung der angezeigten Positionsnummer (zählt nur die Anzahl an Positionen, nicht den Wert der Ganz oben Zeile)
    ''' <summary>
    ''' Filled from Adressen when the form is activated; it becomes the Adresse value of every
    ''' Positionen row and the customer key in the sale-price queries. If the lookup fails it keeps
    ''' its earlier value.
    ''' </summary>
    Dim strAdresse As String 'Wenn ein Kunde getroffen wurde, wird in dieser Variable die Adressnummer gespeichert

    ''' <summary>
    ''' Its seven columns are created in fmPositionen_Load with only a name, so each holds strings;
    ''' Position() reads them by index in that creation order.
    ''' </summary>
    Public dtPositionen As New DataTable 'Datensatz zur Speicherung aller Positionen, die übergeben werden

    ''' <summary>
    ''' Zero-based row index into dtPositionen, not the Position text; btnSpeichern_Click sets it to
    ''' the row count, one past the last row.
    ''' </summary>
    Public intPosition As Integer 'Zur Navigation durch die einzelnen Positionen, gibt die gerade angezeigte Positionsnummer an

    Dim intPositionSpeichern As Integer 'Neue Position wird an Stelle der intPosition in dtPositionen gespeichert

    Dim intSelectedArtikel As Integer 'Zur Anzeige des ausgewählten Artikels in der ComboBox
    ''' <summary>
    ''' Holds "cbNummer" or "cbBezeichnung", written by the two GotFocus handlers; btnSuchen_Click
    ''' runs a search only when the text matches one of these exactly.
    ''' </summary>
    Dim strSelectedCombobox As String 'ermittelt in welcher Combobox Daten gesucht werden sollen
    Dim boPositionAbziehen As Boolean
    ''' <summary>
    ''' Set after a position is stored; the navigation buttons then ask once whether to store the
    ''' current fields and clear it again.
    ''' </summary>
    Dim boFragePositionSpeichern As Boolean
    ''' <summary>
    ''' When True, btnAuftragSpeichern_Click only shows a message and writes nothing.
    ''' </summary>
    Dim boDemo As Boolean 'Ist der Kunde der Demokunde, kann nicht abgeglichen werden
    ''' <summary>
    ''' Panel rectangles captured in fmPositionen_Load; the customer-details and extra-invoice-data
    ''' panels share one rectangle.
    ''' </summary>
    Dim dpKundendetails As Point 'Animier-Variablen
    Dim dsiKundendetails As Size
    Dim dpRechnungszusatzdaten As Point
    Dim dsiRechnungszusatzdaten As Size
    Dim dpRechnungsdaten As Point
    Dim dsiRechnungsdaten As Size



    ''' <summary>
    ''' Because i only changes when a position is stored, focusing the empty field after two stored
    ''' rows shows 3.
    ''' </summary>
    Private Sub txtPosition_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPosition.GotFocus
        'Neue Position: Text auf die nächste Positionsnummer setzen, eine geblätterte behält ihre Nummer
        If Me.txtPosition.Text.Trim = "" Then Me.txtPosition.Text = i.ToString

    End Sub

    ''' <summary>
    ''' Controls stay disabled while the lookup runs, so the combo texts cannot change mid-query. If
    ''' neither combo box has had focus yet, the click only toggles the controls.
    ''' </summary>
    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click

        DisableElements()
        If strSelectedCombobox = "cbNummer" Then
            FindeArtikelnummer()
        ElseIf strSelectedCombobox = "cbBezeichnung" Then
            FindeArtikel()
        End If
        EnableElements()
    End Sub

    Private Sub txtPorto_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPorto.KeyUp
        'Weiter zu Zuschlag mit Enter
        If e.KeyData = Keys.Enter Then
            Me.txtZuschlag.Focus()
        End If
    End Sub

    Private Sub txtZuschlag_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtZuschlag.KeyUp
        'Weiter zu Verpackung mit Enter
        If e.KeyData = Keys.Enter Then
            Me.txtVerpackung.Focus()
        End If
    End Sub

    Private Sub txtVerpackung_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVerpackung.KeyUp
        'Weiter zu Skonto mit Enter
        If e.KeyData = Keys.Enter Then
            Me.txtSkonto1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the first discount field moves on to the second one.
    ''' </summary>
    Private Sub txtSkonto1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSkonto1.KeyUp
        If e.KeyData = Keys.Enter Then
            Me.txtSkonto2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter here reloads the number list with every article whose description equals the current
    ''' description text exactly, so cbNummer follows a description picked in cbBezeichnung.
    ''' Doubling single quotes keeps a description such as O'Neil a valid SQL literal.
    ''' </summary>
    Private Sub txtAnzahl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAnzahl.KeyUp
        If e.KeyData = Keys.Enter Then
            Dim dtgetArtikel As New DataTable
            dtgetArtikel = cl_Datenbank.GetDataSet("SELECT Artikelnummer, Artikel FROM Artikel WHERE Mandant = " & strMandant & " AND Bezeichnung = '" & Replace(cbBezeichnung.Text.Trim, "'", "''") & "';").Tables(0)
            cbNummer.DataSource = dtgetArtikel
            cbNummer.DisplayMember = "Artikelnummer"
            cbNummer.ValueMember = "Artikel"
            cbNummer.Refresh()

            ' An empty quantity becomes 1 as soon as Enter is pressed, matching the LostFocus rule
            ' below.
            If txtAnzahl.Text = "" Then
                txtAnzahl.Text = "1"
            End If
        End If

    End Sub
    Private Sub txtAnzahl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnzahl.LostFocus
        'Wenn die Anzahl leer gelassen oder nicht weiter ausgefüllt wird, wird der Wert auf 1 gesetzt
        If txtAnzahl.Text = "" Then
            txtAnzahl.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' This handler runs on every GotFocus and every Activated event, so the invoice panel geometry
    ''' is restored each time. The database is read only while boDatenGeladen is False, which holds
    ''' after a successful order save or btnSchliessen_Click. All customer queries use
    ''' lblKundennummer, so it must be set before the form is activated.
    ''' </summary>
    Private Sub fmPositionen_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus, Me.Activated
        pnRechnungsdaten.Location = dpRechnungsdaten
        pnRechnungsdaten.Size = dsiRechnungsdaten
        If boDatenGeladen = False Then
            boDatenGeladen = True
            i = 1

            Try
                ' Takes the first matching row; if no customer matches, Rows(0) throws and the
                ' empty Catch leaves strAdresse as it was.
                Me.strAdresse = Me.cl_Datenbank.GetDataSet("SELECT Adresse FROM Adressen WHERE Nummer = '" & lblKundennummer.Text & "' AND Mandant = " & strMandant & ";").Tables(0).Rows(0).Item(0).ToString
            Catch ex As Exception
            End Try
            Try
                Dim dtKundendetails As New DataTable
                ' ISNULL replaces each missing column with a dash placeholder, so the labels show
                ' dashes instead of staying blank.
                dtKundendetails = Me.cl_Datenbank.GetDataSet("SELECT ISNULL(firma1, '- - - - -'), ISNULL(vorname, '- - - - -'), ISNULL(name, '- - - - -'), ISNULL(strasse, '- - - - -'), ISNULL(plz, '- - - - -'), ISNULL(ort, '- - - - -'), ISNULL(telefon, '- - - - -'), ISNULL(telefax, '- - - - -'), ISNULL([e-mail], '- - - - -'), ISNULL(internet, '- - - - -'), ISNULL(suchbegriff, '- - - - -') FROM adressen WHERE Mandant = " & strMandant & " AND nummer = '" & lblKundennummer.Text & "';").Tables(0)

                lblFirma.Text = dtKundendetails.Rows(0).Item(0).ToString
                ' Name is first name plus last name, and the location line is postal code plus
                ' town, each joined by one space.
                lblName.Text = dtKundendetails.Rows(0).Item(1).ToString + " " + dtKundendetails.Rows(0).Item(2).ToString
                lblOrt.Text = dtKundendetails.Rows(0).Item(4).ToString + " " + dtKundendetails.Rows(0).Item(5).ToString
                lblStrasse.Text = dtKundendetails.Rows(0).Item(3).ToString
                lblTelefon.Text = dtKundendetails.Rows(0).Item(6).ToString
                lblTelefax.Text = dtKundendetails.Rows(0).Item(7).ToString
                lblEMail.Text = dtKundendetails.Rows(0).Item(8).ToString
                lblInternet.Text = dtKundendetails.Rows(0).Item(9).ToString

                ' Column 10 is the suchbegriff column, shown as the customer label.
                lblKunde.Text = dtKundendetails.Rows(0).Item(10).ToString
            Catch ex As Exception
            End Try
            ' Each list loads in its own Try, so a failure in one query leaves the other lists
            ' filled.
            Try
                Dim dtzahlart As New DataTable
                dtzahlart = Me.cl_Datenbank.GetDataSet("SELECT Zahlungsart, Art FROM Zahlart ORDER BY Art ASC;").Tables(0)
                ' ValueMember supplies the key that btnAuftragSpeichern_Click reads through
                ' SelectedValue for the header insert.
                cbZahlungsart.DataSource = dtzahlart
                cbZahlungsart.DisplayMember = "Art"
                cbZahlungsart.ValueMember = "Zahlungsart"
                cbZahlungsart.Refresh()
            Catch ex As Exception
            End Try
            Try
                Dim dtLieferart As New DataTable
                dtLieferart = Me.cl_Datenbank.GetDataSet("SELECT ID, Bezeichnung FROM Lieferart ORDER BY Bezeichnung ASC;").Tables(0)
                cbLieferart.DataSource = dtLieferart
                cbLieferart.DisplayMember = "Bezeichnung"
                cbLieferart.ValueMember = "ID"
                cbLieferart.Refresh()
            Catch ex As Exception
            End Try
            Try
                Dim dtBestellart As New DataTable
                dtBestellart = Me.cl_Datenbank.GetDataSet("SELECT Bestellart, Art FROM Bestellart ORDER BY Art ASC;").Tables(0)
                cbBestellart.DataSource = dtBestellart
                cbBestellart.DisplayMember = "Art"
                cbBestellart.ValueMember = "Bestellart"
                cbBestellart.Refresh()
            Catch ex As Exception
            End Try

        End If
        ' Each activation re-enables the customer form's controls if its new-order button is still
        ' disabled.
        If fmKunden.btnNeuerAuftrag.Enabled = False Then
            fmKunden.EnableElements()
        End If
    End Sub


    ''' <summary>
    ''' Shows the details overlay in the rectangle computed at load, hides the invoice area and the
    ''' button itself, and records the state in boKundendetails. The Else branch undoes each step;
    ''' btnKundendetailsSchliessen_Click does the same from inside the panel.
    ''' </summary>
    Private Sub btnKundendetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKundendetails.Click
        If boKundendetails = False Then
            btnKundendetails.Visible = False
            pnRechnungsdaten.Visible = False 'Der Rechnungspositionenbereich sollte ausgeblendet werden
            pnKundendetails.Size = dsiKundendetails
            pnKundendetails.Location = dpKundendetails
            pnKundendetails.Visible = True
            boKundendetails = True
        Else
            btnKundendetails.Visible = True
            pnRechnungsdaten.Visible = True
            pnKundendetails.Visible = False
            boKundendetails = False
        End If
    End Sub

    ''' <summary>
    ''' Works like btnKundendetails_Click, but for the extra invoice data panel, tracked by
    ''' boRechnungszusatzdaten.
    ''' </summary>
    Private Sub btnRechnungszusatzdaten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRechnungszusatzdaten.Click
        If boRechnungszusatzdaten = False Then
            btnRechnungszusatzdaten.Visible = False
            pnRechnungsdaten.Visible = False 'Der Rechnungspositionenbereich sollte ausgeblendet werden
            pnRechnungszusatzdaten.Size = dsiRechnungszusatzdaten
            pnRechnungszusatzdaten.Location = dpRechnungszusatzdaten
            pnRechnungszusatzdaten.Visible = True
            boRechnungszusatzdaten = True
            ' Focus starts at postage so the Enter chain Porto, Zuschlag, Verpackung, Skonto1,
            ' Skonto2 runs in field order.
            Me.txtPorto.Focus()
        Else
            btnRechnungszusatzdaten.Visible = True
            pnRechnungsdaten.Visible = True
            pnRechnungszusatzdaten.Visible = False
            boRechnungszusatzdaten = False
        End If
    End Sub

    ''' <summary>
    ''' Repeats the closing branch of btnKundendetails_Click so state flag and visibility stay
    ''' consistent.
    ''' </summary>
    Private Sub btnKundendetailsSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKundendetailsSchliessen.Click
        'Kundendetails ausblenden ...
        btnKundendetails.Visible = True
        pnRechnungsdaten.Visible = True
        pnKundendetails.Visible = False
        boKundendetails = False

    End Sub

    ''' <summary>
    ''' Repeats the closing branch of btnRechnungszusatzdaten_Click.
    ''' </summary>
    Private Sub btnZusatzdatenSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZusatzdatenSchliessen.Click
        'RE-Zusatzdaten ausblenden ...
        btnRechnungszusatzdaten.Visible = True
        pnRechnungsdaten.Visible = True
        pnRechnungszusatzdaten.Visible = False
        boRechnungszusatzdaten = False
    End Sub

    ''' <summary>
    ''' Clearing boDatenGeladen makes the next activation reload customer data and lists before this
    ''' form and the login form are hidden.
    ''' </summary>
    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        boDatenGeladen = False
        fmAnmeldung.Hide()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Searches articles by number prefix, then fills the description list for the first hit. Focus
    ''' moves to the quantity when exactly one description results. An empty or blank number does
    ''' nothing.
    ''' </summary>
    Private Sub FindeArtikelnummer()
        If cbNummer.Text.Trim <> "" Then
            ' When cbBezeichnung is data-bound, Items.Clear throws, and the empty Catch absorbs
            ' it.
            Try
                cbBezeichnung.Text = ""
                cbBezeichnung.Items.Clear()
            Catch exLB As Exception
            End Try
            Dim dtBezeichnungen As New DataTable 'Datensatz für die gefundenen Artikel
            Try

                ' Prefix match on the lowercased input, ascending by number; for example "10"
                ' matches 10, 100 and 10-A. Binding selects the first row, so SelectedValue is
                ' that article's key.
                dtBezeichnungen = Me.cl_Datenbank.GetDataSet("SELECT Artikelnummer, Artikel FROM Artikel WHERE Artikelnummer LIKE '" & Replace(cbNummer.Text.ToLower, "'", "''") & "%' AND Mandant = " & strMandant & " ORDER BY Artikelnummer ASC;").Tables(0)
                Me.cbNummer.DataSource = dtBezeichnungen
                Me.cbNummer.DisplayMember = "Artikelnummer"
                Me.cbNummer.ValueMember = "Artikel"
                Me.cbNummer.Refresh()
            Catch ex As Exception
            End Try

            Try
                Dim dtgetArtikel As New DataTable
                ' If nothing matched, SelectedValue is Nothing and ToString throws; the Catch then
                ' leaves the description list and focus unchanged.
                dtgetArtikel = cl_Datenbank.GetDataSet("SELECT Bezeichnung, Artikel FROM Artikel WHERE Mandant = " & strMandant & " AND Artikel = '" & Me.cbNummer.SelectedValue.ToString & "';").Tables(0)
                cbBezeichnung.DataSource = dtgetArtikel
                cbBezeichnung.DisplayMember = "Bezeichnung"
                cbBezeichnung.ValueMember = "Artikel"
                cbBezeichnung.Refresh()

                ' A single description means the article is settled, so input continues at the
                ' quantity.
                If cbBezeichnung.Items.Count = 1 Then
                    Me.txtAnzahl.Focus()
                Else
                    Me.cbBezeichnung.Focus()
                End If

            Catch ex As Exception
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Fills both combo boxes from the description text through cl_Datenbank lookups scoped to
    ''' strMandant. Each lookup sits in its own Try, so one failing list leaves the other in place.
    ''' </summary>
    Private Sub FindeArtikel()
        If cbBezeichnung.Text.Trim <> "" Then 'Wenn die Abfrage leer ist oder nur Leerzeichen enthält, wird sie als ungültig angesehen.
            Try
                cbNummer.Text = ""
                cbNummer.Items.Clear()
            Catch exLB As Exception
            End Try
            Try
                Me.cbBezeichnung.DataSource = Me.cl_Datenbank.FindeArtikel(strMandant, cbBezeichnung.Text)
                Me.cbBezeichnung.DisplayMember = "Bezeichnung"
                Me.cbBezeichnung.ValueMember = "Artikel"
                Me.cbBezeichnung.Refresh()
            Catch ex As Exception
            End Try
            Try
                Me.cbNummer.DataSource = Me.cl_Datenbank.FindeArtikelnummer(strMandant, cbBezeichnung.Text)
                Me.cbNummer.DisplayMember = "Artikelnummer"
                Me.cbNummer.ValueMember = "Artikel"
                Me.cbNummer.Refresh()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Requires number, description, quantity and price. The price is then recalculated from the
    ''' database, and the row is either appended or replaces the existing row with the same position
    ''' text. Afterwards the fields are cleared for the next item.
    ''' </summary>
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If cbNummer.Text.Trim = "" Or cbBezeichnung.Text.Trim = "" Or txtAnzahl.Text.Trim = "" Or txtEinzelpreis.Text.Trim = "" Then
            MsgBox("Bitte füllen Sie alle relevanten Felder aus.")
        Else
            boFragePositionSpeichern = True
            ' Pointing one past the last row makes the first back step show the newest row.
            intPosition = dtPositionen.Rows.Count
            ' The recalculation overwrites any typed unit price with the database price before it
            ' is copied into the row.
            btnBerechnen_Click(Nothing, Nothing)
            Try

                Dim dtr As DataRow
                dtr = dtPositionen.NewRow

                dtr("Position") = Me.txtPosition.Text
                dtr("Nummer") = Me.cbNummer.Text
                dtr("Bezeichnung") = Me.cbBezeichnung.Text
                dtr("Anzahl") = Me.txtAnzahl.Text
                dtr("Einzelpreis") = Me.txtEinzelpreis.Text
                dtr("Rabatt") = Me.txtRabatt.Text
                dtr("Zusatzbeschreibung") = Me.txtZusatzbeschreibung.Text


                Dim dtRow As DataRow
                Dim boFound As Boolean = False
                ' An existing row with the same position text is deleted. A newly added row
                ' disappears from the table at Delete, so the loop must exit at once. With
                ' positions 1, 2 and 3, storing 2 again leaves the order 1, 3, 2.
                For Each dtRow In dtPositionen.Rows
                    If Not dtRow.Item("Position") = dtr.Item("Position") Then
                        boFound = False
                    Else
                        boFound = True
                        dtRow.Delete()
                        Exit For
                    End If
                Next
                ' New and replacing rows both go to the end of the table.
                dtPositionen.Rows.Add(dtr)

                ClearFields() 'Felder für die nächste Eingabe wieder leer machen. 
                ' Replacing a row keeps the count, so with three rows the next number shown is
                ' still 4.
                i = dtPositionen.Rows.Count + 1 'Zählvariable für die angezeigte Position hochzählen 
                boPositionAbziehen = True
                ' Focusing the now-empty position field first lets its GotFocus handler write the
                ' next number before input moves on to the article number.
                Me.txtPosition.Focus()
                Me.cbNummer.Focus()
            Catch ex As Exception
                ' Any exception while building or adding the row shows this message, and the table
                ' keeps its previous rows.
                MessageBox.Show("Falsche Eingaben", "neue Position", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Unbinding the combo boxes drops their lists. An empty unit price makes fmPositionen_Paint
    ''' treat the fields as a new position again.
    ''' </summary>
    Sub ClearFields()
        Me.cbNummer.DataSource = Nothing
        Me.cbNummer.Refresh()
        Me.cbBezeichnung.DataSource = Nothing
        Me.cbBezeichnung.Refresh()
        Me.txtPosition.Text = ""
        Me.txtAnzahl.Text = ""
        Me.txtEinzelpreis.Text = ""
        Me.txtRabatt.Text = ""
        Me.txtZusatzbeschreibung.Text = ""

    End Sub
    ''' <summary>
    ''' The column order here fixes the indices that Position() reads: 0 Position, 1 Nummer, 2
    ''' Bezeichnung, 3 Anzahl, 4 Einzelpreis, 5 Rabatt, 6 Zusatzbeschreibung.
    ''' </summary>
    Private Sub fmPositionen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dcn As New DataColumn("Position")
        Dim dcnu As New DataColumn("Nummer")
        Dim dcb As New DataColumn("Bezeichnung")
        Dim dan As New DataColumn("Anzahl")
        Dim dep As New DataColumn("Einzelpreis")
        Dim dra As New DataColumn("Rabatt")
        Dim dzb As New DataColumn("Zusatzbeschreibung")

        dtPositionen.Columns.Add(dcn)
        dtPositionen.Columns.Add(dcnu)
        dtPositionen.Columns.Add(dcb)
        dtPositionen.Columns.Add(dan)
        dtPositionen.Columns.Add(dep)
        dtPositionen.Columns.Add(dra)
        dtPositionen.Columns.Add(dzb)

        ' The designer geometry is saved so fmPositionen_GotFocus can restore the invoice panel on
        ' each activation.
        dpRechnungsdaten = pnRechnungsdaten.Location
        dsiRechnungsdaten = pnRechnungsdaten.Size
        'Kundendetails und Rechnungszusatzdaten öffnen sich unter den Schaltflächen über dem Rechnungsdatenbereich
        dpKundendetails = New Point(0, btnKundendetails.Bottom)
        ' The overlay fills the client area below the button row; with client height 500 and
        ' button bottom 60 it is placed at y 60 and is 440 high.
        dsiKundendetails = New Size(ClientSize.Width, ClientSize.Height - btnKundendetails.Bottom)
        dpRechnungszusatzdaten = dpKundendetails
        dsiRechnungszusatzdaten = dsiKundendetails

    End Sub

    ''' <summary>
    ''' Runs on every repaint. While no unit price is shown, it forces focus to the number box and
    ''' rewrites the position field with i, so a browsed row, which has a price, keeps its own
    ''' number.
    ''' </summary>
    Private Sub fmPositionen_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If txtEinzelpreis.Text.Trim = "" Then 'Neue Position
            Me.cbNummer.Focus()
            Me.txtPosition.Text = i.ToString
        End If

    End Sub

    ''' <summary>
    ''' After confirmation, the current unsaved fields can be stored first. Outside demo mode the
    ''' header goes in first, then one row per item of dtPositionen.
    ''' </summary>
    Private Sub btnAuftragSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuftragSpeichern.Click
        If MessageBox.Show("Fortfahren?", "Rechnungszusatzdaten", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            If cbBezeichnung.Text <> "" And cbNummer.Text <> "" Then
                If MessageBox.Show("Aktuelle Position speichern?", "Auftrag speichern", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    btnSpeichern_Click(Nothing, Nothing) 'Aktuelle Eingaben übernehmen
                End If
            End If
            'Bestellung Speichern und entsprechende Positionen verbuchen ...
            If Me.boDemo = False Then
                ' This one local time string becomes Bestelldatum and [Update] of the header and
                ' [Update] of each position, and it is the key used to find the new header again.
                Dim strVorgangsdatum As String = DateTime.Now.ToString
                Dim strVorgangsdatum_MSSQL As String = cl_String.MSSQL_Date(DateTime.Now.ToString)
                Dim strVorgangszeit As String = cl_String.MSSQL_Time(DateTime.Now.ToString)
                Dim dtAuftragskopfdaten As New DataTable 'Datensatz für überragende Auftragswerte

                Dim strAuftragskopfSQL As String 'SQL-Befehl für Übergabe der Kopfdaten des Auftrags

                Dim strMitarbeiter As String 'Name des aktuell angemeldeten Mitarbeiters

                Dim strMitarbeiter_SQL As String 'SQL-Befehl zum ermitteln des Mitarbeiters

                Dim strArtikel As String
                Dim strAuftragsnummer As String
                Dim strLager As String
                Dim strRabatt As String
                ' ISNULL turns a missing address key, tax, representative or currency into 0, so
                ' each header value is still a number.
                dtAuftragskopfdaten = cl_Datenbank.GetDataSet("SELECT ISNULL(Adresse,0), ISNULL(Steuer,0), ISNULL(Vertreter,0), ISNULL(Waehrung,0) FROM Adressen WHERE Mandant = " & strMandant & " AND Nummer = '" & lblKundennummer.Text & "';").Tables(0)
                ' The employee is looked up by the login name that cl_Datei.LeseXML returns for
                ' "letzterBenutzer", with quotes doubled for the SQL literal.
                strMitarbeiter_SQL = "SELECT Mitarbeiter FROM Mitarbeiter WHERE Mandant = " & strMandant & " AND Anmeldename = '" & Replace(cl_Datei.LeseXML("letzterBenutzer"), "'", "''") & "';"
                strMitarbeiter = cl_Datenbank.GetDataSet(strMitarbeiter_SQL).Tables(0).Rows(0).Item(0).ToString

                ' Blank extra fields become 0, so Zahlenwert can parse them and the INSERT
                ' receives numbers.
                If txtZuschlag.Text.Trim = "" Then txtZuschlag.Text = "0"
                If txtPorto.Text.Trim = "" Then txtPorto.Text = "0"
                If txtSkonto1.Text.Trim = "" Then txtSkonto1.Text = "0"
                If txtSkonto2.Text.Trim = "" Then txtSkonto2.Text = "0"
                If txtVerpackung.Text.Trim = "" Then txtVerpackung.Text = "0"
                If txtRechnungszusatzdatenRabatt.Text.Trim = "" Then txtRechnungszusatzdatenRabatt.Text = "0"

                Dim strZuschlag As String
                Dim strPorto As String
                Dim strSkonto1 As String
                Dim strSkonto2 As String
                Dim strVerpackung As String
                Dim strGRabatt As String
                ' All six values are converted before anything is written, so one invalid entry
                ' stops the save with a message and no header row.
                Try
                    strZuschlag = Zahlenwert(txtZuschlag.Text)
                    strPorto = Zahlenwert(txtPorto.Text)
                    strSkonto1 = Zahlenwert(txtSkonto1.Text)
                    strSkonto2 = Zahlenwert(txtSkonto2.Text)
                    strVerpackung = Zahlenwert(txtVerpackung.Text)
                    strGRabatt = Zahlenwert(txtRechnungszusatzdatenRabatt.Text)
                Catch ex As Exception
                    MessageBox.Show("Falsche Eingaben", "Auftrag speichern", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End Try

                ' Lists 32 columns and 32 values in the same order; a new column needs its value
                ' at the same place in VALUES. Lieferart is written as the displayed text, while
                ' Bestellart and Zahlungsart use the list keys.
                strAuftragskopfSQL = "INSERT INTO Auftrag(" & _
                                    "Abgeschlossen, " & _
                                    "Adresse1, " & _
                                    "Adressegebucht, " & _
                                    "Art, " & _
                                    "Bestellart, " & _
                                    "Bestelldatum, " & _
                                    "Eilzuschlag, " & _
                                    "Fibu_Forderung, " & _
                                    "Fibu_Verbindlichkeit, " & _
                                    "Fortgefuehrt, " & _
                                    "Gedruckt, " & _
                                    "GutVerrechnet, " & _
                                    "Lagergebucht, " & _
                                    "Lieferart, " & _
                                    "Mandant, " & _
                                    "Mitarbeiter, " & _
                                    "NichtMahnen, " & _
                                    "Porto, " & _
                                    "Skonto1, " & _
                                    "Skonto2, " & _
                                    "Steuer, " & _
                                    "Storniert, " & _
                                    "[Update], " & _
                                    "Verbucht, " & _
                                    "Verpackung, " & _
                                    "Vertreter, " & _
                                    "Vorgangsdatum, " & _
                                    "Vorgangszeit, " & _
                                    "Währung, Zahlungsart, ZBericht, GRabatt) " & _
                                    "VALUES(" & _
                                    "0, " & _
                                     dtAuftragskopfdaten.Rows(0).Item(0).ToString & ", " & _
                                    "0, " & _
                                     cl_Datei.LeseXML("Auftragsart") & ", " & _
                                     Me.cbBestellart.SelectedValue.ToString & ", " & _
                                    "'" & strVorgangsdatum & "', " & _
                                    strZuschlag & ", " & _
                                    "0, " & _
                                    "0, " & _
                                    "0, " & _
                                    "0, " & _
                                    "0, " & _
                                    "0, " & _
                                    "'" & Replace(cbLieferart.Text, "'", "''") & "', " & _
                                    strMandant & ", " & _
                                    strMitarbeiter & ", " & _
                                    "0, " & _
                                    strPorto & ", " & _
                                    strSkonto1 & ", " & _
                                    strSkonto2 & ", " & _
                                    dtAuftragskopfdaten.Rows(0).Item(1).ToString & ", " & _
                                    "0, " & _
                                    "'" & strVorgangsdatum & "', " & _
                                    "0, " & _
                                    strVerpackung & ", " & _
                                    dtAuftragskopfdaten.Rows(0).Item(2).ToString & ", " & _
                                    "'" & strVorgangsdatum_MSSQL & "', " & _
                                    "'" & strVorgangsdatum & "', " & _
                                    dtAuftragskopfdaten.Rows(0).Item(3).ToString & ", " & _
                                    Me.cbZahlungsart.SelectedValue.ToString & ", " & _
                                    "0, " & strGRabatt & ");"

                ' Position rows are written only if the header insert reports success; otherwise
                ' the method ends without a message.
                If cl_Datenbank.SQLCommando(strAuftragskopfSQL) Then 'Wenn der Auftragskopf erstellt wurde, dann weiter mit den überragenden Positionsdaten
                    Dim boUebertragerfolgreich As Boolean = False

                    ' Each row looks up the article key by number, then the price unit, the new
                    ' order key and the storage location.
                    For Each dtrow As DataRow In dtPositionen.Rows 'Für jede Zeile in dtPositionen wird eine neuer Datensatz für die DB geschrieben
                        strArtikel = Me.cl_Datenbank.GetDataSet("SELECT Artikel FROM Artikel WHERE Artikelnummer = '" & Replace(dtrow.Item("Nummer").ToString, "'", "''") & "' AND Mandant = " & strMandant & ";").Tables(0).Rows(0).Item(0).ToString
                        Dim intAbrechnungseinheit As Integer = Convert.ToInt32(cl_Datenbank.GetDataSet("SELECT ISNULL(Preiseinheit,0) FROM Artikel WHERE Mandant = " & strMandant & " AND Artikel = " & strArtikel & ";").Tables(0).Rows(0).Item(0))
                        ' A missing or zero price unit is stored as 1.
                        If intAbrechnungseinheit = 0 Then
                            intAbrechnungseinheit = 1
                        End If
                        ' The header is found again by matching [Update] exactly to the string
                        ' written above; this query runs once per row.
                        strAuftragsnummer = cl_Datenbank.GetDataSet("SELECT Auftrag FROM Auftrag WHERE Mandant = " & strMandant & " AND [Update] = '" & strVorgangsdatum & "';").Tables(0).Rows(0).Item(0).ToString
                        strLager = Me.cl_Datenbank.GetDataSet("SELECT ISNULL(Lagerort1,0) FROM Artikel WHERE Mandant = " & strMandant & " AND Artikel = " & strArtikel & ";").Tables(0).Rows(0).Item(0).ToString

                        strRabatt = dtrow.Item("Rabatt").ToString

                        ' An empty discount becomes 0 before conversion.
                        If strRabatt = "" Or strRabatt = Nothing Then strRabatt = "0"

                        Dim strAnzahl As String
                        Dim strPreis As String
                        Dim strPos As String
                        ' A value that fails to convert ends the loop with the failure flag. Rows
                        ' written before it stay in the database.
                        Try
                            strAnzahl = Zahlenwert(dtrow.Item("Anzahl").ToString)
                            strPreis = Zahlenwert(dtrow.Item("Einzelpreis").ToString)
                            strPos = Zahlenwert(dtrow.Item("Position").ToString)
                            strRabatt = Zahlenwert(strRabatt)
                        Catch ex As Exception
                            boUebertragerfolgreich = False
                            Exit For
                        End Try

                        Dim strPositionenSQL As String = "INSERT INTO Positionen(Adresse, Anzahl, Art, Artikel, Auftrag, Gedruck, Lager, Preis, Preiseinheit, Pos, [Update], Zusatztext1, Rabatt) " & _
                            "VALUES(" & strAdresse & ", " & strAnzahl & ", " & _
                            "0, " & _
                             strArtikel & ", " & _
                             strAuftragsnummer & ", " & _
                            "0, " & _
                            strLager & ", " & _
                            strPreis & ", " & _
                             intAbrechnungseinheit & ", " & _
                             strPos & ", " & _
                             "'" & strVorgangsdatum & "', " & _
                             "'" & Replace(dtrow.Item("Zusatzbeschreibung").ToString, "'", "''") & "', " & _
                             strRabatt & ");"

                        ' The flag reflects only the last insert; any failure ends the loop with
                        ' False. With no rows the loop never runs, so the flag stays False and the
                        ' warning appears even though the header was written.
                        If cl_Datenbank.SQLCommando(strPositionenSQL) Then 'Wenn Position erfolgreich gespeichert wurde, nehmen wir die nächste in Angriff
                            boUebertragerfolgreich = True
                        Else
                            boUebertragerfolgreich = False
                            Exit For
                        End If
                    Next
                    ' On success the item table and extra fields are reset, i returns to 1, and
                    ' boDatenGeladen forces a reload before the customer list returns.
                    If boUebertragerfolgreich = True Then 'Wenn alle Positionen verbucht wurden, erfolgt die Mitteilung und die Formularfelder wieder auf Null.
                        MessageBox.Show("Abgleich erfolgreich!", "Datenbankabgleich", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        dtPositionen.Rows.Clear()
                        dtAuftragskopfdaten.Rows.Clear()
                        txtPorto.Text = ""
                        txtZuschlag.Text = ""
                        txtSkonto1.Text = ""
                        txtSkonto2.Text = ""
                        txtVerpackung.Text = ""
                        boDatenGeladen = False
                        i = 1
                        fmKunden.Show() 'Zurück zur Kundenübersicht
                        Me.Close() 'Der nächste Auftrag beginnt mit einem neuen Formular
                    Else
                        ' Positions written before the failure remain stored.
                        MessageBox.Show("Es wurden nicht alle Positionen abgeglichen!", "Datenbankabgleich", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    End If

                End If
            Else
                MessageBox.Show("Demoversion. Daten werden nicht abgeglichen!", "Demoversion", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Warns about a discount, normalizes the quantity, refreshes the article lists and then picks
    ''' the unit price. Purchase price applies when the configured order type is an order or goods
    ''' receipt, or one of the listed type codes. Otherwise the customer's sale-price column or a
    ''' lower special price applies.
    ''' </summary>
    Private Sub btnBerechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBerechnen.Click
        If txtRabatt.Text.Trim <> "" And txtRabatt.Text.Trim <> "0" Then
            MessageBox.Show("Rabatt wird erst in Warenwirtschaft berücksichtigt!", "Rabatt", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End If
        Try
            'Hier wird nun der Einzelpreis auf Grundlage der hinterlegten Daten ermittelt ...
            DisableElements()
            Try
                ' Convert.ToInt32 throws on an empty or comma text before the empty check is
                ' reached, and the Catch sets 1; a typed 0 also becomes 1.
                If Convert.ToInt32(txtAnzahl.Text) <= 0 Or txtAnzahl.Text = "" Then 'Wenn kein wert eingegeben, eine einzelne artikeleinheit annehmen ...
                    txtAnzahl.Text = "1"
                End If
            Catch ex As Exception
                txtAnzahl.Text = "1" 'Wert auf Mindestwert 1 setzen.
            End Try

            ' Rebinding the lists makes cbNummer.SelectedValue the article key of the first match
            ' for the price queries below.
            FindeArtikel() 'Ermittelt welcher Artikel und in welcher Preiseinheit gerechnet wird

            Dim dbEinzelpreis As Double = 0.0
            Dim strMandantenAuftragsart As String = cl_Datei.LeseXML("Auftragsart")
            Dim boEinkauf As Boolean = False 'd.h. Es sollen die EK-Preise verwendet werden.

            Dim dtLFrechnen As DataTable = Me.cl_Datenbank.GetDataSet("SELECT L_Bestellung, L_Wareneingang FROM Auftrag_Art WHERE Art = " & strMandantenAuftragsart & ";").Tables(0) '->Bestellung oder Wareneingang

            ' Each flag is accepted as the text "True" or "1", so both boolean and numeric columns
            ' count.
            If dtLFrechnen.Rows(0).Item(0).ToString = "True" Or dtLFrechnen.Rows(0).Item(0).ToString = "1" Or dtLFrechnen.Rows(0).Item(1).ToString = "True" Or dtLFrechnen.Rows(0).Item(1).ToString = "1" Then
                boEinkauf = True
                'Nur Bestellung oder WE. Dann EK-Preise verfahren, ansonsten VK.
            Else
                boEinkauf = False
            End If

            If boEinkauf = True Then
                ' A failing query here reaches the outer Catch and leaves the previous price in
                ' the field.
                dbEinzelpreis = Convert.ToDouble(cl_Datenbank.GetDataSet("SELECT EK FROM Artikel WHERE Artikel = '" & cbNummer.SelectedValue.ToString & "';").Tables(0).Rows(0).Item(0))
            Else
                Select Case strMandantenAuftragsart
                    'Alle nachfolgenden Auftragsarten Lagerbereich mit einzelnen EK´s
                    Case "8", "9", "15", "16", "18", "19", "20"
                        Try
                            dbEinzelpreis = Convert.ToDouble(cl_Datenbank.GetDataSet("SELECT EK FROM Artikel WHERE Artikel = '" & cbNummer.SelectedValue.ToString & "';").Tables(0).Rows(0).Item(0))
                        Catch ex As Exception
                            dbEinzelpreis = 0.0
                        End Try
                    Case Else 'Hier werden nun die zahlreichen Arten abgefangen, die keinen EK bereich besitzen.

                        'HIER STEHEN DIE VK PREISE
                        Dim dbvk As Double = Convert.ToDouble(cl_Datenbank.GetDataSet("SELECT VK" & Me.cl_Datenbank.GetDataSet("SELECT VK FROM Adressen WHERE Adresse = " & strAdresse & ";").Tables(0).Rows(0).Item(0).ToString & " FROM Artikel WHERE Artikel = '" & cbNummer.SelectedValue.ToString & "';").Tables(0).Rows(0).Item(0))

                        'HIER STEHEN SONDERVK
                        Dim dbSonderpreis As Double = Convert.ToDouble(cl_Datenbank.GetDataSet("SELECT ISNULL(Min(Preis),0) AS Sonderpreis, ISNULL(Max(Rabatt),0) AS Sonderrabatt FROM Rabatt WHERE (Artikel = " & cbNummer.SelectedValue.ToString & " AND (Menge = 0 OR Menge >= " & txtAnzahl.Text & ") AND (Adresse = " & strAdresse & " OR (Art IN (SELECT Art FROM AdrArtVer WHERE Adresse = " & strAdresse & "))));").Tables(0).Rows(0).Item(0))

                        ' With sale price 12.50, a special price of 10.00 wins; a special price of
                        ' 0 or 15.00 leaves 12.50.
                        If dbvk >= dbSonderpreis And dbSonderpreis > 0.0 Then 'Wenn der Verkaufspreis grösser als der Sonderrabatt, wird dieser als Preis angesehen. Da es Kundenspezifische VK gibt, die entweder grösser oder kleiner als der Sonderpreis sein können, wird hier auch mit der Größe geprüft.
                            dbEinzelpreis = dbSonderpreis
                        Else 'Wenn irgendeine Limitierung in der Datenbank erfolgt ist, wird diese aufgrund der Prüfung auf Null hier nicht berücksichtigt und der Preis angewendet
                            dbEinzelpreis = dbvk
                        End If

                End Select
            End If

            ' Double.ToString uses the current culture, so the field may show a comma decimal,
            ' which Zahlenwert accepts later.
            txtEinzelpreis.Text = dbEinzelpreis.ToString
        Catch ex As Exception

        Finally
            ' Runs even after an exception, so the controls are re-enabled whichever price path
            ' failed.
            EnableElements()
        End Try
    End Sub

    ''' <summary>
    ''' "12,5" becomes "12.5". An empty text or one with both separators, such as "1.234,5", throws,
    ''' so callers set blanks to "0" or catch the error. The result uses invariant formatting for
    ''' SQL.
    ''' </summary>
    Private Function Zahlenwert(ByVal strWert As String) As String
        'Wandelt eine Eingabe (Komma oder Punkt als Dezimaltrenner) in eine SQL-Zahl um
        Dim dbWert As Double = Double.Parse(strWert.Trim.Replace(",", "."), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture)
        Return dbWert.ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Locks the article, quantity and navigation controls while database work runs; EnableElements
    ''' restores the same set.
    ''' </summary>
    Private Sub DisableElements()
        'Elemente zum Datenabgleich Sperren
        btnKundendetails.Enabled = False
        btnRechnungszusatzdaten.Enabled = False
        btnAuftragSpeichern.Enabled = False
        btnBerechnen.Enabled = False
        btnSuchen.Enabled = False
        btnSpeichern.Enabled = False
        txtPosition.Enabled = False
        txtAnzahl.Enabled = False
        txtRabatt.Enabled = False
        cbNummer.Enabled = False
        cbBezeichnung.Enabled = False
        txtZusatzbeschreibung.Enabled = False
        txtAnzahl.Enabled = False
        txtPosition.Enabled = False
    End Sub

    ''' <summary>
    ''' Every caller in this form pairs it with DisableElements, and btnBerechnen_Click calls it in
    ''' Finally.
    ''' </summary>
    Private Sub EnableElements()
        btnKundendetails.Enabled = True
        btnRechnungszusatzdaten.Enabled = True
        btnAuftragSpeichern.Enabled = True
        btnBerechnen.Enabled = True
        btnSuchen.Enabled = True
        btnSpeichern.Enabled = True
        txtPosition.Enabled = True
        txtAnzahl.Enabled = True
        txtRabatt.Enabled = True
        cbNummer.Enabled = True
        cbBezeichnung.Enabled = True
        txtZusatzbeschreibung.Enabled = True
        txtAnzahl.Enabled = True
        txtPosition.Enabled = True
    End Sub
    Private Sub cbNummer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbNummer.GotFocus
        If strSelectedCombobox = "cbnummer" Then
            Try
                cbBezeichnung.Text = ""
                cbBezeichnung.Items.Clear()
            Catch exLB As Exception
            End Try
        End If
        ' Records the last focused combo box for btnSuchen_Click.
        Me.strSelectedCombobox = "cbNummer"
    End Sub
    ''' <summary>
    ''' Focusing the description box again after it was already the active one clears the number
    ''' text. Items.Clear throws on a bound list, and the Catch absorbs it.
    ''' </summary>
    Private Sub cbBezeichnung_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBezeichnung.GotFocus
        If strSelectedCombobox = "cbBezeichnung" Then
            Try
                cbNummer.Text = ""
                cbNummer.Items.Clear()
            Catch exLB As Exception
            End Try
        End If
        Me.strSelectedCombobox = "cbBezeichnung"
    End Sub

    ''' <summary>
    ''' The customer number goes to the edit form before the details overlay closes, so the edit
    ''' form opens on the same customer.
    ''' </summary>
    Private Sub btnKundeBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKundeBearbeiten.Click
        fmKundenBearbeiten.lblKundennummer.Text = Me.lblKundennummer.Text
        btnKundendetailsSchliessen_Click(Nothing, Nothing)
        fmKundenBearbeiten.Show()

    End Sub

    ''' <summary>
    ''' Shows the currently displayed delivery type text.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MsgBox(Me.cbLieferart.Text)
    End Sub

    ''' <summary>
    ''' Codes 48 to 57 are the digits; 8 (backspace), 44 (comma) and 46 (period) also pass, and any
    ''' other key is swallowed. A text such as "1,2,3" can still be typed, and Zahlenwert rejects
    ''' it.
    ''' </summary>
    Private Sub txtPorto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPorto.KeyPress
        Dim intKey As Integer = Asc(e.KeyChar)
        If intKey < 48 OrElse intKey > 57 Then
            Select Case intKey
                Case 8, 44, 46
                Case Else
                    e.Handled = True
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Same key filter for the surcharge field.
    ''' </summary>
    Private Sub txtZuschlag_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtZuschlag.KeyPress
        Dim intKey As Integer = Asc(e.KeyChar)
        If intKey < 48 OrElse intKey > 57 Then
            Select Case intKey
                Case 8, 44, 46
                Case Else
                    e.Handled = True
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Same key filter for the packaging field.
    ''' </summary>
    Private Sub txtVerpackung_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVerpackung.KeyPress
        Dim intKey As Integer = Asc(e.KeyChar)
        If intKey < 48 OrElse intKey > 57 Then
            Select Case intKey
                Case 8, 44, 46
                Case Else
                    e.Handled = True
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Same key filter for the first discount period.
    ''' </summary>
    Private Sub txtSkonto1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSkonto1.KeyPress
        Dim intKey As Integer = Asc(e.KeyChar)
        If intKey < 48 OrElse intKey > 57 Then
            Select Case intKey
                Case 8, 44, 46
                Case Else
                    e.Handled = True
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Same key filter for the second discount period.
    ''' </summary>
    Private Sub txtSkonto2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSkonto2.KeyPress
        Dim intKey As Integer = Asc(e.KeyChar)
        If intKey < 48 OrElse intKey > 57 Then
            Select Case intKey
                Case 8, 44, 46
                Case Else
                    e.Handled = True
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Same key filter for the quantity field.
    ''' </summary>
    Private Sub txtAnzahl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAnzahl.KeyPress
        Dim intKey As Integer = Asc(e.KeyChar)
        If intKey < 48 OrElse intKey > 57 Then
            Select Case intKey
                Case 8, 44, 46
                Case Else
                    e.Handled = True
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Same key filter for the position discount.
    ''' </summary>
    Private Sub txtRabatt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRabatt.KeyPress
        Dim intKey As Integer = Asc(e.KeyChar)
        If intKey < 48 OrElse intKey > 57 Then
            Select Case intKey
                Case 8, 44, 46
                Case Else
                    e.Handled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same key filter for the overall discount that becomes GRabatt.
    ''' </summary>
    Private Sub txtRechnungszusatzdatenRabatt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRechnungszusatzdatenRabatt.KeyPress
        Dim intKey As Integer = Asc(e.KeyChar)
        If intKey < 48 OrElse intKey > 57 Then
            Select Case intKey
                Case 8, 44, 46
                Case Else
                    e.Handled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Jumps to the first row; with an empty table Position() shows the index error as a message.
    ''' </summary>
    Private Sub btnPosE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPosE.Click
        intPosition = 0
        Position(intPosition)


    End Sub
    ''' <summary>
    ''' Copies one row into the fields by column index. A filled unit price stops fmPositionen_Paint
    ''' from overwriting the shown position number. An index outside the table is reported by
    ''' message and leaves the fields unchanged.
    ''' </summary>
    Private Sub Position(ByVal intPositionU As Integer)
        Try
            txtPosition.Text = dtPositionen.Rows(intPositionU).Item(0)
            cbNummer.Text = dtPositionen.Rows(intPositionU).Item(1)
            txtAnzahl.Text = dtPositionen.Rows(intPositionU).Item(3)
            cbBezeichnung.Text = dtPositionen.Rows(intPositionU).Item(2)
            txtRabatt.Text = dtPositionen.Rows(intPositionU).Item(5)
            txtEinzelpreis.Text = dtPositionen.Rows(intPositionU).Item(4)
            txtZusatzbeschreibung.Text = dtPositionen.Rows(intPositionU).Item(6)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Offers to store the current fields once after a save, then steps back.
    ''' </summary>
    Private Sub btnPosZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPosZ.Click
        If boFragePositionSpeichern = True Then
            If MessageBox.Show("Aktuelle Position speichern?", "Blättern", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                btnSpeichern_Click(Nothing, Nothing)

            End If
            boFragePositionSpeichern = False 'zurücksetzen des Boolean

        End If
        navi_zurueck()
    End Sub

    Private Sub navi_zurueck()
        If boFragePositionSpeichern = True Then
            If MessageBox.Show("Aktuelle Position speichern?", "Blättern", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                btnSpeichern_Click(Nothing, Nothing)

            End If
            boFragePositionSpeichern = False 'zurücksetzen des Boolean

        End If
        ' The lower bound keeps the index at 0 or above; with three rows and intPosition 3 after a
        ' save, one step back shows index 2, the newest row.
        If intPosition > 0 Then
            intPosition -= 1
            Position(intPosition)
        End If
    End Sub

    ''' <summary>
    ''' Offers to store the current fields once after a save, then steps forward.
    ''' </summary>
    Private Sub btnPosV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPosV.Click
        If boFragePositionSpeichern = True Then
            If MessageBox.Show("Aktuelle Position speichern?", "Blättern", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                btnSpeichern_Click(Nothing, Nothing)

            End If
            boFragePositionSpeichern = False 'zurücksetzen des Boolean

        End If
        navi_vor()

    End Sub

    Private Sub navi_vor()
        If boFragePositionSpeichern = True Then
            If MessageBox.Show("Aktuelle Position speichern?", "Blättern", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                btnSpeichern_Click(Nothing, Nothing)
            End If
            boFragePositionSpeichern = False 'zurücksetzen des Boolean
        End If
        ' Stops at the last row, so forward never runs past Rows.Count - 1.
        If intPosition < dtPositionen.Rows.Count - 1 Then 'Begrenzung der sichtbaren Positionen

            intPosition += 1
            Position(intPosition)
        End If

    End Sub

    ''' <summary>
    ''' Jumps to the last row; an empty table gives index -1, which Position() reports.
    ''' </summary>
    Private Sub btnPosL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPosL.Click
        If boFragePositionSpeichern = True Then
            If MessageBox.Show("Aktuelle Position speichern?", "Blättern", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                btnSpeichern_Click(Nothing, Nothing)

            End If
            boFragePositionSpeichern = False 'zurücksetzen des Boolean

        End If
        intPosition = dtPositionen.Rows.Count - 1
        Position(intPosition)
    End Sub

    ''' <summary>
    ''' Closing discards dtPositionen and every unsaved entry, so the user must confirm first.
    ''' </summary>
    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click
        If MessageBox.Show("Achtung! Nicht gespeicherte Daten gehen verloren! Wirklich schließen?", "Schließen", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            Me.Close() 'Der nächste Auftrag beginnt mit einem neuen Formular
        End If

    End Sub
End Class
