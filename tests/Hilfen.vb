Imports BrateTia.My.MyProject

'Programmstart, Warten auf die Oberfläche und Antworten auf Meldungsfenster
Module Hilfen
    Public Const Verbindung As String = "Server=localhost;Database=warenwirtschaft;Uid=mobil;Pwd=mobil;"
    Public ReadOnly Meldungen As New List(Of String)
    Public ReadOnly Antworten As New Queue(Of DialogResult)
    Private WithEvents tmrMeldungen As New Timer With {.Interval = 50, .Enabled = True}

    'Wie Sub Main: alle Formulare neu, Einstellungen wie nach der Einrichtung, fmStart sichtbar
    Public Sub Programmstart()
        For Each piForm As Reflection.PropertyInfo In GetType(MyForms).GetProperties
            piForm.SetValue(Forms, Nothing)
        Next
        Meldungen.Clear()
        Antworten.Clear()
        Dim cl_Datei As New BrateTia.cl_Datei
        cl_Datei.SchreibeXML("connString", Verbindung)
        cl_Datei.SchreibeXML("sql", "mysql")
        cl_Datei.SchreibeXML("Auftragsart", "1")
        Forms.fmStart.Show()
        Pumpe()
    End Sub

    Public Sub Pumpe(Optional ByVal intMillisekunden As Integer = 300)
        Dim datEnde As DateTime = DateTime.Now.AddMilliseconds(intMillisekunden)
        Do While DateTime.Now < datEnde
            Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Sub Warte(ByVal fnBedingung As Func(Of Boolean), ByVal strWas As String)
        Dim datEnde As DateTime = DateTime.Now.AddSeconds(10)
        Do Until fnBedingung()
            If DateTime.Now > datEnde Then Throw New TimeoutException("Nicht eingetreten: " & strWas)
            Pumpe(20)
        Loop
    End Sub

    Public Sub Klicke(ByVal btnKnopf As Button, ParamArray drAntworten() As DialogResult)
        For Each drAntwort As DialogResult In drAntworten
            Antworten.Enqueue(drAntwort)
        Next
        btnKnopf.PerformClick()
        Pumpe()
    End Sub

    'Löst ein Ereignis über die geschützte On...-Methode des Steuerelements aus, wie es eine Eingabe täte
    Public Sub Ereignis(ByVal ctlZiel As Control, ByVal strMethode As String, ByVal objArgs As EventArgs)
        GetType(Control).GetMethod(strMethode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctlZiel, New Object() {objArgs})
        Pumpe(100)
    End Sub

    Public Function Wert(ByVal strSQL As String, ByVal ParamArray objWerte() As Object) As Object
        Return New BrateTia.cl_Datenbank().GetDataSet(strSQL, objWerte).Tables(0).Rows(0)(0)
    End Function

    'Anmeldung über die Oberfläche bis zur Kundenliste
    Public Sub Anmelden()
        Klicke(Forms.fmStart.btnAnmelden)
        Warte(Function() Forms.fmAnmeldung.cbAnmeldename.Items.Count > 0, "Mitarbeiterliste")
        Forms.fmAnmeldung.cbAnmeldename.SelectedItem = "mueller"
        Forms.fmAnmeldung.txtPasswort.Text = "geheim"
        Klicke(Forms.fmAnmeldung.btAnmelden)
        Warte(Function() Forms.fmKunden.Visible, "Kundenliste")
    End Sub

    'Neuer Auftrag für den Kunden mit dieser Nummer, bis fmPositionen seine Daten geladen hat
    Public Function NeuerAuftrag(ByVal strNummer As String) As BrateTia.fmPositionen
        Forms.fmKunden.lbKunden.SelectedValue = strNummer
        Klicke(Forms.fmKunden.btnNeuerAuftrag)
        Warte(Function() Forms.fmKunden.btnNeuerAuftrag.Enabled, "Auftrag geladen")
        Return Forms.fmPositionen
    End Function

    Private Sub tmrMeldungen_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrMeldungen.Tick
        For Each frmOffen As Form In Windows.Forms.Application.OpenForms.Cast(Of Form).ToList
            If frmOffen.GetType.Name = "MessageBoxForm" AndAlso frmOffen.Visible Then
                Meldungen.Add(frmOffen.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frmOffen).ToString)
                frmOffen.DialogResult = If(Antworten.Count > 0, Antworten.Dequeue, DialogResult.OK)
            End If
        Next
    End Sub
End Module
