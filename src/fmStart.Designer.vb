<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmStart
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
        Me.btnAnmelden = New System.Windows.Forms.Button
        Me.btnServereinstellungen = New System.Windows.Forms.Button
        Me.btnBeenden = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.SuspendLayout()
        '
        'btnAnmelden
        '
        Me.btnAnmelden.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnAnmelden.Location = New System.Drawing.Point(45, 80)
        Me.btnAnmelden.Name = "btnAnmelden"
        Me.btnAnmelden.Size = New System.Drawing.Size(150, 20)
        Me.btnAnmelden.TabIndex = 0
        Me.btnAnmelden.Text = "&Anmelden"
        '
        'btnServereinstellungen
        '
        Me.btnServereinstellungen.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.btnServereinstellungen.Location = New System.Drawing.Point(45, 110)
        Me.btnServereinstellungen.Name = "btnServereinstellungen"
        Me.btnServereinstellungen.Size = New System.Drawing.Size(150, 20)
        Me.btnServereinstellungen.TabIndex = 1
        Me.btnServereinstellungen.Text = "&Servereinstellungen"
        '
        'btnBeenden
        '
        Me.btnBeenden.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnBeenden.Location = New System.Drawing.Point(167, 247)
        Me.btnBeenden.Name = "btnBeenden"
        Me.btnBeenden.Size = New System.Drawing.Size(70, 18)
        Me.btnBeenden.TabIndex = 2
        Me.btnBeenden.Text = "&Beenden"
        '
        'fmStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.btnAnmelden)
        Me.Controls.Add(Me.btnServereinstellungen)
        Me.Controls.Add(Me.btnBeenden)
        Me.Menu = Me.MainMenu1
        Me.Name = "fmStart"
        Me.Text = "Auftragserfassung"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAnmelden As System.Windows.Forms.Button
    Friend WithEvents btnServereinstellungen As System.Windows.Forms.Button
    Friend WithEvents btnBeenden As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
End Class
