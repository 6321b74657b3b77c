''' <summary>
''' Lets the user enter database server, database, user name and password, choose MS-SQL or MySQL,
''' and store these settings through cl_Datei. Both the save and test buttons go through
''' SpeichereVerbindung, which gets the server type from the radio buttons via ErmittleServertyp.
''' The test button then reads the stored "connString" back and passes it to
''' cl_Datenbank.SQLConnection. Each time the form becomes visible, the stored values are loaded
''' back into the fields. Closing only hides the form, so the instance and its helper objects live
''' on between openings.
''' </summary>
Public Class fmServereinstellungen

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Declarations"
    ''' <summary>
    ''' Helper objects are created once per form instance and shared by all handlers.
    ''' </summary>
    Private cl_Datei As cl_Datei = New cl_Datei
    Private cl_Datenbank As cl_Datenbank = New cl_Datenbank
#End Region

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Hide()
    End Sub

    Private Sub btnTestverbindung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestverbindung.Click
        ' Testing saves first, so a successful test also overwrites the stored settings. The
        ' connection is then built from the string read back from storage, not from the text boxes
        ' directly.
        If SpeichereVerbindung(Me.txtServername.Text, Me.txtDatenbankname.Text, Me.txtBenutzername.Text, Me.txtPasswort.Text, ErmittleServertyp) = False Then
            MsgBox("Speichern fehlgeschlagen!" & vbCr & "Ein Fehlerprotokoll wurde erstellt.", MsgBoxStyle.Critical, "Fehler")
            Exit Sub
        End If
        ' The server type is read from the radio buttons again, so it matches the type that was
        ' just saved.
        If cl_Datenbank.SQLConnection(cl_Datei.LeseXML("connString"), ErmittleServertyp) = False Then
            MsgBox("Keine Verbindung zur Datenbank!", MsgBoxStyle.Exclamation)
        Else
            MsgBox("Testverbindung erfolgreich!", MsgBoxStyle.Information)
        End If


    End Sub

    ''' <summary>
    ''' Builds a connection string in the syntax of the chosen server type and stores it along with
    ''' the five separate values. Each write runs only while the previous ones succeeded, so the
    ''' first failed write ends the chain. Example: server "db1", database "lager", user "sa",
    ''' password "x" and "mssql" give "Data Source=db1;Initial Catalog=lager;User
    ''' Id=sa;Password=x;".
    ''' </summary>
    Private Function SpeichereVerbindung(ByVal Server As String, ByVal Datenbank As String, _
    ByVal Benutzer As String, ByVal Passwort As String, ByVal Servertyp As String) As Boolean

        Dim bln_Erfolg As Boolean
        Dim str_connString_temp As String = ""

        bln_Erfolg = True

        ' The type strings must match exactly, in lower case, the values returned by
        ' ErmittleServertyp and compared when the form loads.
        If Servertyp = "mssql" Then
            '-----------------------------------------------
            ' Verbindungszeichenfolge erstellen
            str_connString_temp = "Data Source=" & Server & _
                ";Initial Catalog=" & Datenbank & _
                ";User Id=" & Benutzer & _
                ";Password=" & Passwort & _
                ";"

            ' The separate values are stored so the form can refill its fields; the ready string
            ' under "connString" is what the test connection reads.
            bln_Erfolg = cl_Datei.SchreibeXML("connString", str_connString_temp)
            If bln_Erfolg = True Then bln_Erfolg = cl_Datei.SchreibeXML("Server", Server)
            If bln_Erfolg = True Then bln_Erfolg = cl_Datei.SchreibeXML("Datenbank", Datenbank)
            If bln_Erfolg = True Then bln_Erfolg = cl_Datei.SchreibeXML("Benutzer", Benutzer)
            If bln_Erfolg = True Then bln_Erfolg = cl_Datei.SchreibeXML("Passwort", Passwort)
            If bln_Erfolg = True Then bln_Erfolg = cl_Datei.SchreibeXML("sql", Servertyp)


            If bln_Erfolg = True Then
                Return True
            End If
        ElseIf Servertyp = "mysql" Then
            '-----------------------------------------------
            ' Verbindungszeichenfolge erstellen
            str_connString_temp = "Server=" & Server & _
                ";Database=" & Datenbank & _
                ";Uid=" & Benutzer & _
                ";Pwd=" & Passwort & _
                ";"

            bln_Erfolg = cl_Datei.SchreibeXML("connString", str_connString_temp)
            If bln_Erfolg = True Then bln_Erfolg = cl_Datei.SchreibeXML("Server", Server)
            If bln_Erfolg = True Then bln_Erfolg = cl_Datei.SchreibeXML("Datenbank", Datenbank)
            If bln_Erfolg = True Then bln_Erfolg = cl_Datei.SchreibeXML("Benutzer", Benutzer)
            If bln_Erfolg = True Then bln_Erfolg = cl_Datei.SchreibeXML("Passwort", Passwort)
            If bln_Erfolg = True Then bln_Erfolg = cl_Datei.SchreibeXML("sql", Servertyp)

            If bln_Erfolg = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ' Die Methode ErmittleServerTyp ermittelt den Datenbankservertyp anhand
    ' der Informationen, welche die sich durch Wahl der Option "MySQL" oder 
    ' "MS-SQL" ergeben.
    Private Function ErmittleServertyp() As String
        ' MS-SQL is checked first, so it wins if both options were somehow checked.
        If Me.rbMSSQL.Checked = True Then
            '------------------------------------------------------
            ' MS-SQL-Server

            Return "mssql"
        ElseIf Me.rbMySQL.Checked = True Then
            '------------------------------------------------------
            ' MySQL-Server

            Return "mysql"
        Else
            '------------------------------------------------------
            ' Kein Server gewählt
            Return Nothing

        End If

    End Function

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If SpeichereVerbindung(Me.txtServername.Text, Me.txtDatenbankname.Text, Me.txtBenutzername.Text, _
            Me.txtPasswort.Text, ErmittleServertyp()) = False Then
            '----------------------------------------------------------
            ' Daten sind nicht richtig in die XML-Datei geschrieben worden

            MsgBox("Speichern fehlgeschlagen!" & vbCr & "Ein Fehlerprotokoll wurde erstellt.", MsgBoxStyle.Critical, "Fehler")

        Else
            '-----------------------------------------------------------
            ' Die Daten wurden erfolgreich in die XML-Datei geschrieben

            If MessageBox.Show("Daten gespeichert. Bitte starten Sie die Software neu.", "Neustart", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.OK Then
                ' The message asks for a restart, so the saved settings are meant to take effect
                ' only then.
                Me.Hide()
            End If

        End If

    End Sub

    Private Sub fmServereinstellungen_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Me.Visible Then Exit Sub 'gespeicherte Werte nur beim Öffnen laden, nicht über Eingaben schreiben
        ' Text boxes are overwritten on every opening, which discards unsaved edits. If a read
        ' throws, the remaining fields keep their previous contents.
        Try
            Me.txtServername.Text = cl_Datei.LeseXML("Server")
            Me.txtDatenbankname.Text = cl_Datei.LeseXML("Datenbank")
            Me.txtBenutzername.Text = cl_Datei.LeseXML("Benutzer")
            Me.txtPasswort.Text = cl_Datei.LeseXML("Passwort")
            ' A stored type other than "mssql" or "mysql" leaves both radio buttons as they were.
            If cl_Datei.LeseXML("sql") = "mssql" Then
                Me.rbMSSQL.Checked = True
            ElseIf cl_Datei.LeseXML("sql") = "mysql" Then
                Me.rbMySQL.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
