Imports BrateTia.My.MyProject

'Ein Test je Aufgabe des Programms, vom Startbildschirm aus, dazu die Fehlerwege, auf denen sie ruhen
Public Class Auftragserfassung
    Private ReadOnly cl_Datei As New BrateTia.cl_Datei

    Public Sub Startbildschirm()
        Dim frmStart As BrateTia.fmStart = Forms.fmStart
        Klicke(frmStart.btnAnmelden)
        Assert.True(Forms.fmAnmeldung.Visible)
        Warte(Function() frmStart.btnServereinstellungen.Enabled, "Schaltflächen wieder frei")
        Klicke(frmStart.btnServereinstellungen)
        Assert.True(Forms.fmServereinstellungen.Visible)
        Klicke(frmStart.btnBeenden)
        Assert.True(frmStart.IsDisposed)
    End Sub

    Public Sub ServereinstellungenSpeichern()
        Klicke(Forms.fmStart.btnServereinstellungen)
        Dim frmEinstellungen As BrateTia.fmServereinstellungen = Forms.fmServereinstellungen
        Dim strBenutzer As String = "benutzer" & DateTime.Now.Ticks
        frmEinstellungen.txtServername.Text = "localhost"
        frmEinstellungen.txtDatenbankname.Text = "warenwirtschaft"
        frmEinstellungen.txtBenutzername.Text = strBenutzer
        frmEinstellungen.txtPasswort.Text = "mobil"
        frmEinstellungen.rbMSSQL.Checked = True
        Klicke(frmEinstellungen.btnSpeichern)
        Assert.Equal("Daten gespeichert. Bitte starten Sie die Software neu.", Meldungen.Last)
        Assert.False(frmEinstellungen.Visible)

        'wie nach dem Neustart: ein neues Formular zeigt die gespeicherten Werte
        Forms.fmServereinstellungen = Nothing
        Klicke(Forms.fmStart.btnServereinstellungen)
        frmEinstellungen = Forms.fmServereinstellungen
        Assert.Equal("localhost", frmEinstellungen.txtServername.Text)
        Assert.Equal(strBenutzer, frmEinstellungen.txtBenutzername.Text)
        Assert.True(frmEinstellungen.rbMSSQL.Checked)

        'Ohne Servertyp; wieder aktiviert behält das Formular die Eingaben
        frmEinstellungen.rbMSSQL.Checked = False
        frmEinstellungen.txtServername.Text = "anderer"
        Klicke(frmEinstellungen.btnSpeichern)
        Assert.StartsWith("Speichern fehlgeschlagen!", Meldungen.Last)
        Forms.fmStart.Activate()
        Pumpe()
        frmEinstellungen.Activate()
        Pumpe()
        Assert.Equal("anderer", frmEinstellungen.txtServername.Text)
    End Sub

    Public Sub Testverbindung()
        Klicke(Forms.fmStart.btnServereinstellungen)
        Dim frmEinstellungen As BrateTia.fmServereinstellungen = Forms.fmServereinstellungen
        frmEinstellungen.txtServername.Text = "localhost"
        frmEinstellungen.txtDatenbankname.Text = "warenwirtschaft"
        frmEinstellungen.txtBenutzername.Text = "mobil"
        frmEinstellungen.txtPasswort.Text = "mobil"
        frmEinstellungen.rbMySQL.Checked = True
        Klicke(frmEinstellungen.btnTestverbindung)
        Assert.Equal("Testverbindung erfolgreich!", Meldungen.Last)
        frmEinstellungen.txtPasswort.Text = "falsch"
        Klicke(frmEinstellungen.btnTestverbindung)
        Assert.Equal("Keine Verbindung zur Datenbank!", Meldungen.Last)
        'MS-SQL auf diesem Rechner, wo keiner läuft
        frmEinstellungen.rbMSSQL.Checked = True
        frmEinstellungen.txtPasswort.Text = "mobil"
        Klicke(frmEinstellungen.btnTestverbindung)
        Assert.Equal("Keine Verbindung zur Datenbank!", Meldungen.Last)
        Assert.Equal("mssql", cl_Datei.LeseXML("sql"))
    End Sub

    Public Sub Anmeldung()
        cl_Datei.SchreibeXML("letzterBenutzer", "schmidt")
        Klicke(Forms.fmStart.btnAnmelden)
        Dim frmAnmeldung As BrateTia.fmAnmeldung = Forms.fmAnmeldung
        Warte(Function() frmAnmeldung.cbAnmeldename.Items.Count > 0, "Mitarbeiterliste")
        Assert.Equal(New Object() {"mueller", "schmidt"}, frmAnmeldung.cbAnmeldename.Items.Cast(Of Object).ToArray)
        Assert.Equal("schmidt", frmAnmeldung.cbAnmeldename.SelectedItem)

        'Kein Benutzer gewählt
        frmAnmeldung.cbAnmeldename.SelectedIndex = -1
        Klicke(frmAnmeldung.btAnmelden)
        Assert.Equal("Falsche Eingabe!", Meldungen.Last)
        Assert.True(frmAnmeldung.btAnmelden.Enabled)

        'Passwort in anderer Schreibweise
        frmAnmeldung.cbAnmeldename.SelectedItem = "mueller"
        frmAnmeldung.txtPasswort.Text = "GEHEIM"
        Klicke(frmAnmeldung.btAnmelden)
        Assert.Equal("Falsche Eingabe!", Meldungen.Last)
        Assert.False(Forms.fmKunden.Visible)

        frmAnmeldung.cbAnmeldename.SelectedItem = "mueller"
        frmAnmeldung.txtPasswort.Text = "geheim"
        Klicke(frmAnmeldung.btAnmelden)
        Warte(Function() Forms.fmKunden.Visible, "Kundenliste")
        Assert.Equal("mueller", cl_Datei.LeseXML("letzterBenutzer"))
    End Sub

    Public Sub Barcodeanmeldung()
        Klicke(Forms.fmStart.btnAnmelden)
        Dim frmAnmeldung As BrateTia.fmAnmeldung = Forms.fmAnmeldung
        'Nummern ohne Mitarbeiter, eine mit Null, eine ohne Trennnull
        For Each strBarcode As String In {"LOGIN0USERID10", "LOGINUSERID9"}
            Meldungen.Clear()
            frmAnmeldung.txtPasswort.Text = strBarcode
            Ereignis(frmAnmeldung.txtPasswort, "OnKeyPress", New KeyPressEventArgs(ControlChars.Cr))
            Assert.Equal("Falsche Eingabe!", Meldungen.LastOrDefault)
            Assert.False(Forms.fmKunden.Visible)
        Next
        frmAnmeldung.txtPasswort.Text = "LOGIN0USERID2"
        Ereignis(frmAnmeldung.txtPasswort, "OnKeyPress", New KeyPressEventArgs(ControlChars.Cr))
        Warte(Function() Forms.fmKunden.Visible, "Kundenliste")
        Assert.Equal("schmidt", cl_Datei.LeseXML("letzterBenutzer"))
    End Sub

    Public Sub Kundenliste()
        Anmelden()
        Dim frmKunden As BrateTia.fmKunden = Forms.fmKunden
        Assert.Equal(2, frmKunden.lbKunden.Items.Count)
        NeuerAuftrag("10002")
        Assert.True(Forms.fmPositionen.Visible)
        Assert.Equal("HAHN", Forms.fmPositionen.lblKunde.Text)
        Klicke(frmKunden.btnSchliessen)
        Assert.False(frmKunden.Visible)
        Assert.False(Forms.fmAnmeldung.boAngemeldet)
    End Sub

    Public Sub ArtikelsucheNachNummerUndBezeichnung()
        Anmelden()
        Dim frmPositionen As BrateTia.fmPositionen = NeuerAuftrag("10001")
        frmPositionen.cbNummer.Focus()
        Pumpe(100)
        frmPositionen.cbNummer.Text = "500"
        Klicke(frmPositionen.btnSuchen)
        Assert.Equal(2, frmPositionen.cbNummer.Items.Count)
        Assert.Equal("Brot 500 g", frmPositionen.cbBezeichnung.Text)

        frmPositionen.cbBezeichnung.Focus()
        Pumpe(100)
        frmPositionen.cbBezeichnung.Text = "Apfel"
        Klicke(frmPositionen.btnSuchen)
        Assert.Equal(2, frmPositionen.cbBezeichnung.Items.Count)
        Assert.Equal("Apfelsaft 0,5 l", frmPositionen.cbBezeichnung.Text)
        Assert.Equal("4712", frmPositionen.cbNummer.Text)

        'Enter in Anzahl sucht die genaue Bezeichnung
        frmPositionen.cbBezeichnung.Text = "Brötchen"
        Ereignis(frmPositionen.txtAnzahl, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Equal("5002", frmPositionen.cbNummer.Text)
        Assert.Equal("1", frmPositionen.txtAnzahl.Text)
    End Sub

    Public Sub PreisNachVKGruppeUndSonderpreis()
        Anmelden()
        Dim frmPositionen As BrateTia.fmPositionen = NeuerAuftrag("10002")
        frmPositionen.cbBezeichnung.Text = "Apfelsaft 1 l"
        frmPositionen.txtAnzahl.Text = "3"
        Klicke(frmPositionen.btnBerechnen)
        Assert.Equal((1.3).ToString, frmPositionen.txtEinzelpreis.Text)

        'Kunde 10001: VK1 1,50, Sonderpreis 1,20
        Klicke(frmPositionen.btnHide, DialogResult.Yes)
        frmPositionen = NeuerAuftrag("10001")
        frmPositionen.cbBezeichnung.Text = "Apfelsaft 1 l"
        frmPositionen.txtAnzahl.Text = "3"
        frmPositionen.txtRabatt.Text = "5"
        Klicke(frmPositionen.btnBerechnen)
        Assert.Equal((1.2).ToString, frmPositionen.txtEinzelpreis.Text)
        Assert.Equal("Rabatt wird erst in Warenwirtschaft berücksichtigt!", Meldungen.Last)
    End Sub

    Public Sub PreisFuerEinkaufEK()
        cl_Datei.SchreibeXML("Auftragsart", "2")
        Anmelden()
        Dim frmPositionen As BrateTia.fmPositionen = NeuerAuftrag("10002")
        frmPositionen.cbBezeichnung.Text = "Brot 500 g"
        frmPositionen.txtAnzahl.Text = "1"
        Klicke(frmPositionen.btnBerechnen)
        Assert.Equal((1.2).ToString, frmPositionen.txtEinzelpreis.Text)
    End Sub

    Public Sub PositionenSpeichernUndBlaettern()
        Anmelden()
        Dim frmPositionen As BrateTia.fmPositionen = NeuerAuftrag("10002")
        Klicke(frmPositionen.btnSpeichern)
        Assert.Equal("Bitte füllen Sie alle relevanten Felder aus.", Meldungen.Last)
        Assert.Equal(0, frmPositionen.dtPositionen.Rows.Count)

        Position(frmPositionen, "Brot 500 g", "2")
        Position(frmPositionen, "Brötchen", "10")
        Assert.Equal(2, frmPositionen.dtPositionen.Rows.Count)
        Klicke(frmPositionen.btnPosE, DialogResult.No)
        Assert.Equal("1", frmPositionen.txtPosition.Text)
        Assert.Equal("5001", frmPositionen.cbNummer.Text)
        Klicke(frmPositionen.btnPosV)
        Assert.Equal("5002", frmPositionen.cbNummer.Text)
        Assert.Equal("10", frmPositionen.txtAnzahl.Text)
        Klicke(frmPositionen.btnPosZ)
        Assert.Equal("5001", frmPositionen.cbNummer.Text)
        Klicke(frmPositionen.btnPosL)
        Assert.Equal("2", frmPositionen.txtPosition.Text)
    End Sub

    'Artikel wählen, berechnen lassen und als Position speichern
    Private Sub Position(ByVal frmPositionen As BrateTia.fmPositionen, ByVal strBezeichnung As String, ByVal strAnzahl As String)
        frmPositionen.cbBezeichnung.Text = strBezeichnung
        frmPositionen.txtAnzahl.Text = strAnzahl
        Klicke(frmPositionen.btnBerechnen)
        Klicke(frmPositionen.btnSpeichern)
    End Sub

    Public Sub KundendetailsUndKundeBearbeiten()
        Anmelden()
        Dim frmPositionen As BrateTia.fmPositionen = NeuerAuftrag("10002")
        Klicke(frmPositionen.btnKundendetails)
        ZeigtAlles(frmPositionen.pnKundendetails)
        Assert.Equal("Getränke Hahn", frmPositionen.lblFirma.Text)
        Assert.Equal("80331 München", frmPositionen.lblOrt.Text)
        Assert.Equal("- - - - -", frmPositionen.lblTelefax.Text)

        Klicke(frmPositionen.btnKundeBearbeiten)
        Dim frmBearbeiten As BrateTia.fmKundenBearbeiten = Forms.fmKundenBearbeiten
        Warte(Function() frmBearbeiten.txtFirma1.Text = "Getränke Hahn", "Kundendaten geladen")
        Dim strStrasse As String = "Marktplatz " & DateTime.Now.Ticks Mod 1000
        frmBearbeiten.txtStrasse.Text = strStrasse
        Klicke(frmBearbeiten.btnSpeichern)
        Assert.Equal("Kundendaten gespeichert.", Meldungen.Last)
        Assert.Equal(strStrasse, Wert("SELECT strasse FROM Adressen WHERE Nummer = '10002';"))
    End Sub

    Private Sub ZeigtAlles(ByVal pnPanel As Panel)
        Assert.True(pnPanel.Visible)
        For Each ctlKind As Control In pnPanel.Controls
            Assert.True(ctlKind.Bottom <= pnPanel.Height AndAlso ctlKind.Right <= pnPanel.Width, ctlKind.Name & " liegt außerhalb")
        Next
    End Sub

    Public Sub Rechnungszusatzdaten()
        Anmelden()
        Dim frmPositionen As BrateTia.fmPositionen = NeuerAuftrag("10001")
        Klicke(frmPositionen.btnRechnungszusatzdaten)
        ZeigtAlles(frmPositionen.pnRechnungszusatzdaten)
        Assert.Equal(3, frmPositionen.cbZahlungsart.Items.Count)
        Assert.Equal(3, frmPositionen.cbLieferart.Items.Count)
        Assert.Equal(3, frmPositionen.cbBestellart.Items.Count)
        For Each chTaste As Char In "5,.a-"
            Dim kpeTaste As New KeyPressEventArgs(chTaste)
            Ereignis(frmPositionen.txtPorto, "OnKeyPress", kpeTaste)
            Assert.Equal(Not Char.IsDigit(chTaste) AndAlso chTaste <> ","c AndAlso chTaste <> "."c, kpeTaste.Handled)
        Next
        Ereignis(frmPositionen.txtPorto, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.True(frmPositionen.txtZuschlag.Focused)
    End Sub

    Public Sub AuftragSpeichern()
        Anmelden()
        Dim frmPositionen As BrateTia.fmPositionen = NeuerAuftrag("10002")
        Position(frmPositionen, "Brot 500 g", "2")
        Dim intAuftraege As Integer = Convert.ToInt32(Wert("SELECT COUNT(*) FROM Auftrag;"))

        frmPositionen.txtPorto.Text = "1,2,3"
        Klicke(frmPositionen.btnAuftragSpeichern, DialogResult.Yes)
        Assert.Equal("Falsche Eingaben", Meldungen.Last)
        Assert.Equal(intAuftraege, Convert.ToInt32(Wert("SELECT COUNT(*) FROM Auftrag;")))

        frmPositionen.txtPorto.Text = "4,90"
        Klicke(frmPositionen.btnAuftragSpeichern, DialogResult.Yes)
        Assert.Equal("Abgleich erfolgreich!", Meldungen.Last)
        Dim intAuftrag As Integer = Convert.ToInt32(Wert("SELECT MAX(Auftrag) FROM Auftrag;"))
        Assert.Equal(2, Convert.ToInt32(Wert("SELECT Adresse1 FROM Auftrag WHERE Auftrag = @p0;", intAuftrag)))
        Assert.Equal(4.9D, Convert.ToDecimal(Wert("SELECT Porto FROM Auftrag WHERE Auftrag = @p0;", intAuftrag)))
        Assert.Equal(DateTime.Today, Wert("SELECT Vorgangsdatum FROM Auftrag WHERE Auftrag = @p0;", intAuftrag))
        Assert.Equal(2.2D, Convert.ToDecimal(Wert("SELECT Preis FROM Positionen WHERE Auftrag = @p0 AND Adresse = 2 AND Artikel = 3 AND Anzahl = 2;", intAuftrag)))
        Assert.Equal(0, frmPositionen.dtPositionen.Rows.Count)

        'Zurück zur Kundenübersicht: der nächste Auftrag für einen anderen Kunden beginnt leer mit Position 1
        Assert.False(frmPositionen.Visible)
        Assert.Same(Forms.fmKunden, Form.ActiveForm)
        frmPositionen = NeuerAuftrag("10001")
        Assert.Equal("KORN", frmPositionen.lblKunde.Text)
        Assert.Equal("1", frmPositionen.txtPosition.Text)
        Assert.Equal("", frmPositionen.cbNummer.Text)
    End Sub

    Public Sub SchliessenUndAuftragFuerAnderenKunden()
        Anmelden()
        Dim frmPositionen As BrateTia.fmPositionen = NeuerAuftrag("10001")
        Position(frmPositionen, "Brot 500 g", "1")
        Klicke(frmPositionen.btnKundendetails)
        Klicke(frmPositionen.btnKundeBearbeiten)
        Klicke(Forms.fmKundenBearbeiten.btnSchliessen)
        Klicke(frmPositionen.btnHide, DialogResult.No)
        Assert.True(frmPositionen.Visible)
        Klicke(frmPositionen.btnHide, DialogResult.Yes)
        Assert.False(frmPositionen.Visible)

        frmPositionen = NeuerAuftrag("10002")
        Assert.Equal("HAHN", frmPositionen.lblKunde.Text)
        Assert.Equal("Getränke Hahn", frmPositionen.lblFirma.Text)
        Assert.Equal(0, frmPositionen.dtPositionen.Rows.Count)
        Klicke(frmPositionen.btnKundendetails)
        Klicke(frmPositionen.btnKundeBearbeiten)
        Assert.Equal("Getränke Hahn", Forms.fmKundenBearbeiten.txtFirma1.Text)
    End Sub

    Public Sub EinstellungFehlerprotokoll()
        Dim strProtokoll As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Fehlerprotokoll.txt")
        IO.File.Delete(strProtokoll)
        Assert.True(cl_Datei.SchreibeXML("NeuerSchluessel", "Wert"))
        Assert.Equal("Wert", cl_Datei.LeseXML("NeuerSchluessel"))
        Assert.False(cl_Datei.SchreibeXML("kein gültiger Name", "Wert"))
        Assert.Contains("kein gültiger Name", IO.File.ReadAllText(strProtokoll))
    End Sub
End Class
