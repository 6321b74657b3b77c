<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmKunden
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbKunden = New System.Windows.Forms.ListBox
        Me.btnNeuerAuftrag = New System.Windows.Forms.Button
        Me.btnSchliessen = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(3, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 20)
        Me.Label1.Text = "Kunden:"
        '
        'lbKunden
        '
        Me.lbKunden.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbKunden.Location = New System.Drawing.Point(3, 24)
        Me.lbKunden.Name = "lbKunden"
        Me.lbKunden.Size = New System.Drawing.Size(234, 210)
        Me.lbKunden.TabIndex = 0
        '
        'btnNeuerAuftrag
        '
        Me.btnNeuerAuftrag.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnNeuerAuftrag.Location = New System.Drawing.Point(3, 247)
        Me.btnNeuerAuftrag.Name = "btnNeuerAuftrag"
        Me.btnNeuerAuftrag.Size = New System.Drawing.Size(100, 18)
        Me.btnNeuerAuftrag.TabIndex = 1
        Me.btnNeuerAuftrag.Text = "&Neuer Auftrag"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSchliessen.Location = New System.Drawing.Point(167, 247)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(70, 18)
        Me.btnSchliessen.TabIndex = 2
        Me.btnSchliessen.Text = "&Zurück"
        '
        'fmKunden
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbKunden)
        Me.Controls.Add(Me.btnNeuerAuftrag)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Menu = Me.MainMenu1
        Me.Name = "fmKunden"
        Me.Text = "Kunden"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbKunden As System.Windows.Forms.ListBox
    Friend WithEvents btnNeuerAuftrag As System.Windows.Forms.Button
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
End Class
