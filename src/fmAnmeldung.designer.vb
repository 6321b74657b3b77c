<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmAnmeldung
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnSchliessen = New System.Windows.Forms.Button
        Me.btAnmelden = New System.Windows.Forms.Button
        Me.cbAnmeldename = New System.Windows.Forms.ComboBox
        Me.txtPasswort = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.SuspendLayout()
        '
        'btnSchliessen
        '
        Me.btnSchliessen.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSchliessen.Location = New System.Drawing.Point(167, 247)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(70, 18)
        Me.btnSchliessen.TabIndex = 28
        Me.btnSchliessen.Text = "&Zurück"
        Me.btnSchliessen.Visible = False
        '
        'btAnmelden
        '
        Me.btAnmelden.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btAnmelden.Location = New System.Drawing.Point(121, 170)
        Me.btAnmelden.Name = "btAnmelden"
        Me.btAnmelden.Size = New System.Drawing.Size(70, 18)
        Me.btAnmelden.TabIndex = 27
        Me.btAnmelden.Text = "&Anmelden"
        '
        'cbAnmeldename
        '
        Me.cbAnmeldename.Location = New System.Drawing.Point(34, 104)
        Me.cbAnmeldename.Name = "cbAnmeldename"
        Me.cbAnmeldename.Size = New System.Drawing.Size(157, 22)
        Me.cbAnmeldename.TabIndex = 26
        '
        'txtPasswort
        '
        Me.txtPasswort.Location = New System.Drawing.Point(34, 143)
        Me.txtPasswort.Name = "txtPasswort"
        Me.txtPasswort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswort.Size = New System.Drawing.Size(157, 21)
        Me.txtPasswort.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(34, 130)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 17)
        Me.Label2.Text = "Passwort:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(34, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 17)
        Me.Label1.Text = "Benutzer:"
        '
        'fmAnmeldung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btAnmelden)
        Me.Controls.Add(Me.cbAnmeldename)
        Me.Controls.Add(Me.txtPasswort)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Menu = Me.MainMenu1
        Me.Name = "fmAnmeldung"
        Me.Text = "SYRINEX-MobileOrder"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents btAnmelden As System.Windows.Forms.Button
    Friend WithEvents cbAnmeldename As System.Windows.Forms.ComboBox
    Friend WithEvents txtPasswort As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
End Class
