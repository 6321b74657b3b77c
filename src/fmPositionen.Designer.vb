<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmPositionen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnKundendetails = New System.Windows.Forms.Panel()
        Me.btnKundeBearbeiten = New System.Windows.Forms.Button()
        Me.lblInternet = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblEMail = New System.Windows.Forms.Label()
        Me.lblTelefax = New System.Windows.Forms.Label()
        Me.lblTelefon = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnKundendetailsSchliessen = New System.Windows.Forms.Button()
        Me.lblOrt = New System.Windows.Forms.Label()
        Me.lblStrasse = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblFirma = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnKundendetails = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblKundennummer = New System.Windows.Forms.Label()
        Me.pnRechnungszusatzdaten = New System.Windows.Forms.Panel()
        Me.txtRechnungszusatzdatenRabatt = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.btnZusatzdatenSchliessen = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbBestellart = New System.Windows.Forms.ComboBox()
        Me.cbLieferart = New System.Windows.Forms.ComboBox()
        Me.cbZahlungsart = New System.Windows.Forms.ComboBox()
        Me.txtSkonto2 = New System.Windows.Forms.TextBox()
        Me.txtSkonto1 = New System.Windows.Forms.TextBox()
        Me.txtZuschlag = New System.Windows.Forms.TextBox()
        Me.txtVerpackung = New System.Windows.Forms.TextBox()
        Me.txtPorto = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnRechnungszusatzdaten = New System.Windows.Forms.Button()
        Me.pnRechnungsdaten = New System.Windows.Forms.Panel()
        Me.btnHide = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnBerechnen = New System.Windows.Forms.Button()
        Me.btnSuchen = New System.Windows.Forms.Button()
        Me.btnAuftragSpeichern = New System.Windows.Forms.Button()
        Me.cbBezeichnung = New System.Windows.Forms.ComboBox()
        Me.cbNummer = New System.Windows.Forms.ComboBox()
        Me.cbArtikelart = New System.Windows.Forms.ComboBox()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtAnzahl = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtRabatt = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtEinzelpreis = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtPosition = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtZusatzbeschreibung = New System.Windows.Forms.TextBox()
        Me.btnPosZ = New System.Windows.Forms.Button()
        Me.btnPosV = New System.Windows.Forms.Button()
        Me.btnPosL = New System.Windows.Forms.Button()
        Me.btnPosE = New System.Windows.Forms.Button()
        Me.lblKunde = New System.Windows.Forms.Label()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.pnKundendetails.SuspendLayout()
        Me.pnRechnungszusatzdaten.SuspendLayout()
        Me.pnRechnungsdaten.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnKundendetails
        '
        Me.pnKundendetails.BackColor = System.Drawing.Color.Gainsboro
        Me.pnKundendetails.Controls.Add(Me.btnKundeBearbeiten)
        Me.pnKundendetails.Controls.Add(Me.lblInternet)
        Me.pnKundendetails.Controls.Add(Me.Label21)
        Me.pnKundendetails.Controls.Add(Me.lblEMail)
        Me.pnKundendetails.Controls.Add(Me.lblTelefax)
        Me.pnKundendetails.Controls.Add(Me.lblTelefon)
        Me.pnKundendetails.Controls.Add(Me.Label20)
        Me.pnKundendetails.Controls.Add(Me.Label19)
        Me.pnKundendetails.Controls.Add(Me.Label18)
        Me.pnKundendetails.Controls.Add(Me.btnKundendetailsSchliessen)
        Me.pnKundendetails.Controls.Add(Me.lblOrt)
        Me.pnKundendetails.Controls.Add(Me.lblStrasse)
        Me.pnKundendetails.Controls.Add(Me.lblName)
        Me.pnKundendetails.Controls.Add(Me.lblFirma)
        Me.pnKundendetails.Controls.Add(Me.Label6)
        Me.pnKundendetails.Controls.Add(Me.Label5)
        Me.pnKundendetails.Controls.Add(Me.Label4)
        Me.pnKundendetails.Controls.Add(Me.Label3)
        Me.pnKundendetails.Controls.Add(Me.Label1)
        Me.pnKundendetails.Location = New System.Drawing.Point(94, 7)
        Me.pnKundendetails.Name = "pnKundendetails"
        Me.pnKundendetails.Size = New System.Drawing.Size(13, 13)
        Me.pnKundendetails.Visible = False
        '
        'btnKundeBearbeiten
        '
        Me.btnKundeBearbeiten.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular)
        Me.btnKundeBearbeiten.Location = New System.Drawing.Point(3, 131)
        Me.btnKundeBearbeiten.Name = "btnKundeBearbeiten"
        Me.btnKundeBearbeiten.Size = New System.Drawing.Size(128, 15)
        Me.btnKundeBearbeiten.TabIndex = 24
        Me.btnKundeBearbeiten.Text = "Kundendaten bearbeiten"
        '
        'lblInternet
        '
        Me.lblInternet.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblInternet.Location = New System.Drawing.Point(90, 115)
        Me.lblInternet.Name = "lblInternet"
        Me.lblInternet.Size = New System.Drawing.Size(147, 13)
        Me.lblInternet.Text = "lblInternet"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label21.Location = New System.Drawing.Point(3, 115)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(87, 13)
        Me.Label21.Text = "Internet:"
        '
        'lblEMail
        '
        Me.lblEMail.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblEMail.Location = New System.Drawing.Point(90, 102)
        Me.lblEMail.Name = "lblEMail"
        Me.lblEMail.Size = New System.Drawing.Size(147, 13)
        Me.lblEMail.Text = "lblEMail"
        '
        'lblTelefax
        '
        Me.lblTelefax.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblTelefax.Location = New System.Drawing.Point(90, 84)
        Me.lblTelefax.Name = "lblTelefax"
        Me.lblTelefax.Size = New System.Drawing.Size(147, 13)
        Me.lblTelefax.Text = "lblTelefax"
        '
        'lblTelefon
        '
        Me.lblTelefon.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblTelefon.Location = New System.Drawing.Point(90, 71)
        Me.lblTelefon.Name = "lblTelefon"
        Me.lblTelefon.Size = New System.Drawing.Size(147, 13)
        Me.lblTelefon.Text = "lblTelefon"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label20.Location = New System.Drawing.Point(3, 102)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(87, 13)
        Me.Label20.Text = "E-Mail:"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label19.Location = New System.Drawing.Point(3, 84)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(87, 13)
        Me.Label19.Text = "Telefax:"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label18.Location = New System.Drawing.Point(3, 71)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(87, 13)
        Me.Label18.Text = "Telefon:"
        '
        'btnKundendetailsSchliessen
        '
        Me.btnKundendetailsSchliessen.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.btnKundendetailsSchliessen.Location = New System.Drawing.Point(225, 1)
        Me.btnKundendetailsSchliessen.Name = "btnKundendetailsSchliessen"
        Me.btnKundendetailsSchliessen.Size = New System.Drawing.Size(13, 12)
        Me.btnKundendetailsSchliessen.TabIndex = 14
        Me.btnKundendetailsSchliessen.Text = " x"
        '
        'lblOrt
        '
        Me.lblOrt.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblOrt.Location = New System.Drawing.Point(90, 53)
        Me.lblOrt.Name = "lblOrt"
        Me.lblOrt.Size = New System.Drawing.Size(147, 13)
        Me.lblOrt.Text = "lblOrt"
        '
        'lblStrasse
        '
        Me.lblStrasse.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblStrasse.Location = New System.Drawing.Point(90, 40)
        Me.lblStrasse.Name = "lblStrasse"
        Me.lblStrasse.Size = New System.Drawing.Size(147, 13)
        Me.lblStrasse.Text = "lblStrasse"
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblName.Location = New System.Drawing.Point(90, 27)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(147, 13)
        Me.lblName.Text = "lblName"
        '
        'lblFirma
        '
        Me.lblFirma.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblFirma.Location = New System.Drawing.Point(90, 14)
        Me.lblFirma.Name = "lblFirma"
        Me.lblFirma.Size = New System.Drawing.Size(147, 13)
        Me.lblFirma.Text = "lblFirma1"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(3, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.Text = "Ort:"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(3, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 13)
        Me.Label5.Text = "Straße:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(3, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 13)
        Me.Label4.Text = "Name:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(3, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.Text = "Firma:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(3, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(234, 20)
        Me.Label1.Text = "Kundendetails:"
        '
        'btnKundendetails
        '
        Me.btnKundendetails.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular)
        Me.btnKundendetails.Location = New System.Drawing.Point(164, 26)
        Me.btnKundendetails.Name = "btnKundendetails"
        Me.btnKundendetails.Size = New System.Drawing.Size(75, 18)
        Me.btnKundendetails.TabIndex = 12
        Me.btnKundendetails.Text = "Kunden&details"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(0, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 15)
        Me.Label7.Text = "Kunde:"
        '
        'lblKundennummer
        '
        Me.lblKundennummer.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblKundennummer.Location = New System.Drawing.Point(170, 0)
        Me.lblKundennummer.Name = "lblKundennummer"
        Me.lblKundennummer.Size = New System.Drawing.Size(70, 15)
        Me.lblKundennummer.Visible = False
        '
        'pnRechnungszusatzdaten
        '
        Me.pnRechnungszusatzdaten.BackColor = System.Drawing.Color.Gainsboro
        Me.pnRechnungszusatzdaten.Controls.Add(Me.txtRechnungszusatzdatenRabatt)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.Label30)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.btnZusatzdatenSchliessen)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.Label17)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.Label16)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.Label15)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.DateTimePicker2)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.DateTimePicker1)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.Label14)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.Label13)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.cbBestellart)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.cbLieferart)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.cbZahlungsart)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.txtSkonto2)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.txtSkonto1)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.txtZuschlag)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.txtVerpackung)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.txtPorto)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.Label12)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.Label11)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.Label10)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.Label9)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.Label8)
        Me.pnRechnungszusatzdaten.Controls.Add(Me.Label2)
        Me.pnRechnungszusatzdaten.Location = New System.Drawing.Point(74, 3)
        Me.pnRechnungszusatzdaten.Name = "pnRechnungszusatzdaten"
        Me.pnRechnungszusatzdaten.Size = New System.Drawing.Size(14, 15)
        Me.pnRechnungszusatzdaten.Visible = False
        '
        'txtRechnungszusatzdatenRabatt
        '
        Me.txtRechnungszusatzdatenRabatt.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txtRechnungszusatzdatenRabatt.Location = New System.Drawing.Point(3, 203)
        Me.txtRechnungszusatzdatenRabatt.Name = "txtRechnungszusatzdatenRabatt"
        Me.txtRechnungszusatzdatenRabatt.Size = New System.Drawing.Size(70, 18)
        Me.txtRechnungszusatzdatenRabatt.TabIndex = 44
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label30.Location = New System.Drawing.Point(3, 190)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(70, 13)
        Me.Label30.Text = "Rabatt:"
        '
        'btnZusatzdatenSchliessen
        '
        Me.btnZusatzdatenSchliessen.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.btnZusatzdatenSchliessen.Location = New System.Drawing.Point(225, 1)
        Me.btnZusatzdatenSchliessen.Name = "btnZusatzdatenSchliessen"
        Me.btnZusatzdatenSchliessen.Size = New System.Drawing.Size(13, 12)
        Me.btnZusatzdatenSchliessen.TabIndex = 27
        Me.btnZusatzdatenSchliessen.Text = " x"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label17.Location = New System.Drawing.Point(102, 156)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(135, 13)
        Me.Label17.Text = "Bestellart:"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label16.Location = New System.Drawing.Point(102, 86)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(135, 13)
        Me.Label16.Text = "Zahlart:"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label15.Location = New System.Drawing.Point(102, 121)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(135, 13)
        Me.Label15.Text = "Lieferart:"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CalendarFont = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.DateTimePicker2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.DateTimePicker2.Location = New System.Drawing.Point(102, 29)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(135, 19)
        Me.DateTimePicker2.TabIndex = 34
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarFont = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.DateTimePicker1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.DateTimePicker1.Location = New System.Drawing.Point(102, 64)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(135, 19)
        Me.DateTimePicker1.TabIndex = 33
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label14.Location = New System.Drawing.Point(102, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(135, 13)
        Me.Label14.Text = "Vorgangsdatum:"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label13.Location = New System.Drawing.Point(102, 51)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(135, 13)
        Me.Label13.Text = "Bestelldatum:"
        '
        'cbBestellart
        '
        Me.cbBestellart.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cbBestellart.Location = New System.Drawing.Point(102, 169)
        Me.cbBestellart.Name = "cbBestellart"
        Me.cbBestellart.Size = New System.Drawing.Size(135, 19)
        Me.cbBestellart.TabIndex = 28
        '
        'cbLieferart
        '
        Me.cbLieferart.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cbLieferart.Location = New System.Drawing.Point(102, 134)
        Me.cbLieferart.Name = "cbLieferart"
        Me.cbLieferart.Size = New System.Drawing.Size(135, 19)
        Me.cbLieferart.TabIndex = 27
        '
        'cbZahlungsart
        '
        Me.cbZahlungsart.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cbZahlungsart.Location = New System.Drawing.Point(102, 99)
        Me.cbZahlungsart.Name = "cbZahlungsart"
        Me.cbZahlungsart.Size = New System.Drawing.Size(135, 19)
        Me.cbZahlungsart.TabIndex = 26
        '
        'txtSkonto2
        '
        Me.txtSkonto2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txtSkonto2.Location = New System.Drawing.Point(3, 169)
        Me.txtSkonto2.Name = "txtSkonto2"
        Me.txtSkonto2.Size = New System.Drawing.Size(70, 18)
        Me.txtSkonto2.TabIndex = 14
        '
        'txtSkonto1
        '
        Me.txtSkonto1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txtSkonto1.Location = New System.Drawing.Point(3, 134)
        Me.txtSkonto1.Name = "txtSkonto1"
        Me.txtSkonto1.Size = New System.Drawing.Size(70, 18)
        Me.txtSkonto1.TabIndex = 13
        '
        'txtZuschlag
        '
        Me.txtZuschlag.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txtZuschlag.Location = New System.Drawing.Point(3, 64)
        Me.txtZuschlag.Name = "txtZuschlag"
        Me.txtZuschlag.Size = New System.Drawing.Size(70, 18)
        Me.txtZuschlag.TabIndex = 12
        '
        'txtVerpackung
        '
        Me.txtVerpackung.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txtVerpackung.Location = New System.Drawing.Point(3, 99)
        Me.txtVerpackung.Name = "txtVerpackung"
        Me.txtVerpackung.Size = New System.Drawing.Size(70, 18)
        Me.txtVerpackung.TabIndex = 11
        '
        'txtPorto
        '
        Me.txtPorto.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txtPorto.Location = New System.Drawing.Point(3, 29)
        Me.txtPorto.Name = "txtPorto"
        Me.txtPorto.Size = New System.Drawing.Size(70, 18)
        Me.txtPorto.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label12.Location = New System.Drawing.Point(3, 156)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 13)
        Me.Label12.Text = "Skonto 2:"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label11.Location = New System.Drawing.Point(3, 121)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 13)
        Me.Label11.Text = "Skonto 1:"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label10.Location = New System.Drawing.Point(3, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 13)
        Me.Label10.Text = "Zuschlag:"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label9.Location = New System.Drawing.Point(3, 86)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 13)
        Me.Label9.Text = "Verpackung:"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label8.Location = New System.Drawing.Point(3, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.Text = "Porto:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(1, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(236, 20)
        Me.Label2.Text = "Rechnungszusatzdaten"
        '
        'btnRechnungszusatzdaten
        '
        Me.btnRechnungszusatzdaten.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular)
        Me.btnRechnungszusatzdaten.Location = New System.Drawing.Point(83, 26)
        Me.btnRechnungszusatzdaten.Name = "btnRechnungszusatzdaten"
        Me.btnRechnungszusatzdaten.Size = New System.Drawing.Size(80, 18)
        Me.btnRechnungszusatzdaten.TabIndex = 26
        Me.btnRechnungszusatzdaten.Text = "&RE-Zusatzdaten"
        '
        'pnRechnungsdaten
        '
        Me.pnRechnungsdaten.BackColor = System.Drawing.Color.Gainsboro
        Me.pnRechnungsdaten.Controls.Add(Me.btnHide)
        Me.pnRechnungsdaten.Controls.Add(Me.Button1)
        Me.pnRechnungsdaten.Controls.Add(Me.btnBerechnen)
        Me.pnRechnungsdaten.Controls.Add(Me.btnSuchen)
        Me.pnRechnungsdaten.Controls.Add(Me.btnAuftragSpeichern)
        Me.pnRechnungsdaten.Controls.Add(Me.cbBezeichnung)
        Me.pnRechnungsdaten.Controls.Add(Me.cbNummer)
        Me.pnRechnungsdaten.Controls.Add(Me.cbArtikelart)
        Me.pnRechnungsdaten.Controls.Add(Me.btnSpeichern)
        Me.pnRechnungsdaten.Controls.Add(Me.Label26)
        Me.pnRechnungsdaten.Controls.Add(Me.txtAnzahl)
        Me.pnRechnungsdaten.Controls.Add(Me.Label29)
        Me.pnRechnungsdaten.Controls.Add(Me.txtRabatt)
        Me.pnRechnungsdaten.Controls.Add(Me.Label28)
        Me.pnRechnungsdaten.Controls.Add(Me.txtEinzelpreis)
        Me.pnRechnungsdaten.Controls.Add(Me.Label27)
        Me.pnRechnungsdaten.Controls.Add(Me.Label25)
        Me.pnRechnungsdaten.Controls.Add(Me.Label24)
        Me.pnRechnungsdaten.Controls.Add(Me.Label22)
        Me.pnRechnungsdaten.Controls.Add(Me.txtPosition)
        Me.pnRechnungsdaten.Controls.Add(Me.Label23)
        Me.pnRechnungsdaten.Controls.Add(Me.txtZusatzbeschreibung)
        Me.pnRechnungsdaten.Location = New System.Drawing.Point(0, 50)
        Me.pnRechnungsdaten.Name = "pnRechnungsdaten"
        Me.pnRechnungsdaten.Size = New System.Drawing.Size(240, 218)
        '
        'btnHide
        '
        Me.btnHide.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Bold)
        Me.btnHide.Location = New System.Drawing.Point(179, 201)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(58, 15)
        Me.btnHide.TabIndex = 101
        Me.btnHide.Text = "Schließen"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(87, 120)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(35, 20)
        Me.Button1.TabIndex = 36
        Me.Button1.Text = "Button1"
        Me.Button1.Visible = False
        '
        'btnBerechnen
        '
        Me.btnBerechnen.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Bold)
        Me.btnBerechnen.Location = New System.Drawing.Point(167, 78)
        Me.btnBerechnen.Name = "btnBerechnen"
        Me.btnBerechnen.Size = New System.Drawing.Size(70, 19)
        Me.btnBerechnen.TabIndex = 92
        Me.btnBerechnen.Text = "Berechnen"
        '
        'btnSuchen
        '
        Me.btnSuchen.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Bold)
        Me.btnSuchen.Location = New System.Drawing.Point(167, 45)
        Me.btnSuchen.Name = "btnSuchen"
        Me.btnSuchen.Size = New System.Drawing.Size(70, 19)
        Me.btnSuchen.TabIndex = 83
        Me.btnSuchen.Text = "Suchen"
        '
        'btnAuftragSpeichern
        '
        Me.btnAuftragSpeichern.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Bold)
        Me.btnAuftragSpeichern.Location = New System.Drawing.Point(3, 201)
        Me.btnAuftragSpeichern.Name = "btnAuftragSpeichern"
        Me.btnAuftragSpeichern.Size = New System.Drawing.Size(97, 15)
        Me.btnAuftragSpeichern.TabIndex = 74
        Me.btnAuftragSpeichern.Text = "Auftrag speichern"
        '
        'cbBezeichnung
        '
        Me.cbBezeichnung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cbBezeichnung.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cbBezeichnung.Location = New System.Drawing.Point(3, 45)
        Me.cbBezeichnung.Name = "cbBezeichnung"
        Me.cbBezeichnung.Size = New System.Drawing.Size(163, 19)
        Me.cbBezeichnung.TabIndex = 65
        '
        'cbNummer
        '
        Me.cbNummer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cbNummer.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cbNummer.Location = New System.Drawing.Point(74, 14)
        Me.cbNummer.Name = "cbNummer"
        Me.cbNummer.Size = New System.Drawing.Size(92, 19)
        Me.cbNummer.TabIndex = 56
        '
        'cbArtikelart
        '
        Me.cbArtikelart.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cbArtikelart.Location = New System.Drawing.Point(134, 133)
        Me.cbArtikelart.Name = "cbArtikelart"
        Me.cbArtikelart.Size = New System.Drawing.Size(92, 19)
        Me.cbArtikelart.TabIndex = 47
        Me.cbArtikelart.Visible = False
        '
        'btnSpeichern
        '
        Me.btnSpeichern.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Bold)
        Me.btnSpeichern.Location = New System.Drawing.Point(102, 201)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(75, 15)
        Me.btnSpeichern.TabIndex = 38
        Me.btnSpeichern.Text = "neue Position"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label26.Location = New System.Drawing.Point(3, 97)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(141, 13)
        Me.Label26.Text = "Zusatzbeschreibung:"
        '
        'txtAnzahl
        '
        Me.txtAnzahl.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txtAnzahl.Location = New System.Drawing.Point(167, 14)
        Me.txtAnzahl.Name = "txtAnzahl"
        Me.txtAnzahl.Size = New System.Drawing.Size(70, 18)
        Me.txtAnzahl.TabIndex = 33
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label29.Location = New System.Drawing.Point(167, 1)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(70, 13)
        Me.Label29.Text = "Anzahl:"
        '
        'txtRabatt
        '
        Me.txtRabatt.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txtRabatt.Location = New System.Drawing.Point(3, 78)
        Me.txtRabatt.Name = "txtRabatt"
        Me.txtRabatt.Size = New System.Drawing.Size(70, 18)
        Me.txtRabatt.TabIndex = 30
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label28.Location = New System.Drawing.Point(3, 65)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(70, 13)
        Me.Label28.Text = "Rabatt:"
        '
        'txtEinzelpreis
        '
        Me.txtEinzelpreis.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txtEinzelpreis.Location = New System.Drawing.Point(74, 78)
        Me.txtEinzelpreis.Name = "txtEinzelpreis"
        Me.txtEinzelpreis.ReadOnly = True
        Me.txtEinzelpreis.Size = New System.Drawing.Size(92, 18)
        Me.txtEinzelpreis.TabIndex = 27
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label27.Location = New System.Drawing.Point(74, 65)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 13)
        Me.Label27.Text = "Preis:"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label25.Location = New System.Drawing.Point(3, 33)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 13)
        Me.Label25.Text = "Bezeichnung:"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label24.Location = New System.Drawing.Point(74, 1)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 13)
        Me.Label24.Text = "Nummer:"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label22.Location = New System.Drawing.Point(134, 120)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 13)
        Me.Label22.Text = "Art:"
        Me.Label22.Visible = False
        '
        'txtPosition
        '
        Me.txtPosition.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txtPosition.Location = New System.Drawing.Point(3, 14)
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.ReadOnly = True
        Me.txtPosition.Size = New System.Drawing.Size(70, 18)
        Me.txtPosition.TabIndex = 12
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label23.Location = New System.Drawing.Point(3, 1)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 13)
        Me.Label23.Text = "Position:"
        '
        'txtZusatzbeschreibung
        '
        Me.txtZusatzbeschreibung.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txtZusatzbeschreibung.Location = New System.Drawing.Point(3, 110)
        Me.txtZusatzbeschreibung.Multiline = True
        Me.txtZusatzbeschreibung.Name = "txtZusatzbeschreibung"
        Me.txtZusatzbeschreibung.Size = New System.Drawing.Size(234, 88)
        Me.txtZusatzbeschreibung.TabIndex = 36
        '
        'btnPosZ
        '
        Me.btnPosZ.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular)
        Me.btnPosZ.Location = New System.Drawing.Point(23, 26)
        Me.btnPosZ.Name = "btnPosZ"
        Me.btnPosZ.Size = New System.Drawing.Size(18, 18)
        Me.btnPosZ.TabIndex = 28
        Me.btnPosZ.Text = "<"
        '
        'btnPosV
        '
        Me.btnPosV.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Regular)
        Me.btnPosV.Location = New System.Drawing.Point(40, 26)
        Me.btnPosV.Name = "btnPosV"
        Me.btnPosV.Size = New System.Drawing.Size(18, 18)
        Me.btnPosV.TabIndex = 29
        Me.btnPosV.Text = ">"
        '
        'btnPosL
        '
        Me.btnPosL.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Bold)
        Me.btnPosL.Location = New System.Drawing.Point(57, 26)
        Me.btnPosL.Name = "btnPosL"
        Me.btnPosL.Size = New System.Drawing.Size(24, 18)
        Me.btnPosL.TabIndex = 30
        Me.btnPosL.Text = ">>"
        '
        'btnPosE
        '
        Me.btnPosE.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Bold)
        Me.btnPosE.Location = New System.Drawing.Point(0, 26)
        Me.btnPosE.Name = "btnPosE"
        Me.btnPosE.Size = New System.Drawing.Size(24, 18)
        Me.btnPosE.TabIndex = 31
        Me.btnPosE.Text = "<<"
        '
        'lblKunde
        '
        Me.lblKunde.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblKunde.Location = New System.Drawing.Point(40, 3)
        Me.lblKunde.Name = "lblKunde"
        Me.lblKunde.Size = New System.Drawing.Size(147, 15)
        '
        'fmPositionen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.pnKundendetails)
        Me.Controls.Add(Me.pnRechnungszusatzdaten)
        Me.Controls.Add(Me.lblKunde)
        Me.Controls.Add(Me.btnPosE)
        Me.Controls.Add(Me.btnPosL)
        Me.Controls.Add(Me.btnPosV)
        Me.Controls.Add(Me.btnPosZ)
        Me.Controls.Add(Me.lblKundennummer)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnRechnungszusatzdaten)
        Me.Controls.Add(Me.btnKundendetails)
        Me.Controls.Add(Me.pnRechnungsdaten)
        Me.Menu = Me.MainMenu1
        Me.Name = "fmPositionen"
        Me.Text = "SYRINEX-MobileOrder"
        Me.pnKundendetails.ResumeLayout(False)
        Me.pnRechnungszusatzdaten.ResumeLayout(False)
        Me.pnRechnungsdaten.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnKundendetails As System.Windows.Forms.Panel
    Friend WithEvents lblOrt As System.Windows.Forms.Label
    Friend WithEvents lblStrasse As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblFirma As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnKundendetails As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblKundennummer As System.Windows.Forms.Label
    Friend WithEvents btnKundendetailsSchliessen As System.Windows.Forms.Button
    Friend WithEvents pnRechnungszusatzdaten As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSkonto2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSkonto1 As System.Windows.Forms.TextBox
    Friend WithEvents txtZuschlag As System.Windows.Forms.TextBox
    Friend WithEvents txtVerpackung As System.Windows.Forms.TextBox
    Friend WithEvents txtPorto As System.Windows.Forms.TextBox
    Friend WithEvents cbBestellart As System.Windows.Forms.ComboBox
    Friend WithEvents cbLieferart As System.Windows.Forms.ComboBox
    Friend WithEvents cbZahlungsart As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnRechnungszusatzdaten As System.Windows.Forms.Button
    Friend WithEvents btnZusatzdatenSchliessen As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblEMail As System.Windows.Forms.Label
    Friend WithEvents lblTelefax As System.Windows.Forms.Label
    Friend WithEvents lblTelefon As System.Windows.Forms.Label
    Friend WithEvents lblInternet As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents pnRechnungsdaten As System.Windows.Forms.Panel
    Friend WithEvents txtAnzahl As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtRabatt As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtEinzelpreis As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtPosition As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtZusatzbeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents cbArtikelart As System.Windows.Forms.ComboBox
    Friend WithEvents cbNummer As System.Windows.Forms.ComboBox
    Friend WithEvents cbBezeichnung As System.Windows.Forms.ComboBox
    Friend WithEvents btnAuftragSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnPosZ As System.Windows.Forms.Button
    Friend WithEvents btnPosV As System.Windows.Forms.Button
    Friend WithEvents btnPosL As System.Windows.Forms.Button
    Friend WithEvents btnPosE As System.Windows.Forms.Button
    Friend WithEvents btnSuchen As System.Windows.Forms.Button
    Friend WithEvents lblKunde As System.Windows.Forms.Label
    Friend WithEvents btnBerechnen As System.Windows.Forms.Button
    Friend WithEvents btnKundeBearbeiten As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtRechnungszusatzdatenRabatt As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents btnHide As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
End Class
