<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMenu
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.OpzioneMouse = New System.Windows.Forms.RadioButton()
        Me.OpzioneTastiera = New System.Windows.Forms.RadioButton()
        Me.OpzioneScansione = New System.Windows.Forms.RadioButton()
        Me.PulsanteEsercizio = New System.Windows.Forms.Button()
        Me.PulsanteEsci = New System.Windows.Forms.Button()
        Me.WinFormResizer1 = New FengariSystem.Windows.Forms.WinFormResizer(Me.components)
        CType(Me.WinFormResizer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpzioneMouse
        '
        Me.OpzioneMouse.BackColor = System.Drawing.Color.Transparent
        Me.OpzioneMouse.Location = New System.Drawing.Point(250, 100)
        Me.OpzioneMouse.Name = "OpzioneMouse"
        Me.OpzioneMouse.Size = New System.Drawing.Size(300, 50)
        Me.OpzioneMouse.TabIndex = 0
        Me.OpzioneMouse.Text = "Mouse"
        '
        'OpzioneTastiera
        '
        Me.OpzioneTastiera.BackColor = System.Drawing.Color.Transparent
        Me.OpzioneTastiera.Location = New System.Drawing.Point(250, 170)
        Me.OpzioneTastiera.Name = "OpzioneTastiera"
        Me.OpzioneTastiera.Size = New System.Drawing.Size(300, 50)
        Me.OpzioneTastiera.TabIndex = 1
        Me.OpzioneTastiera.Text = "Tastiera"
        '
        'OpzioneScansione
        '
        Me.OpzioneScansione.BackColor = System.Drawing.Color.Transparent
        Me.OpzioneScansione.Location = New System.Drawing.Point(250, 240)
        Me.OpzioneScansione.Name = "OpzioneScansione"
        Me.OpzioneScansione.Size = New System.Drawing.Size(300, 50)
        Me.OpzioneScansione.TabIndex = 2
        Me.OpzioneScansione.Text = "Scansione"
        '
        'PulsanteEsercizio
        '
        Me.PulsanteEsercizio.Location = New System.Drawing.Point(243, 340)
        Me.PulsanteEsercizio.Name = "PulsanteEsercizio"
        Me.PulsanteEsercizio.Size = New System.Drawing.Size(314, 93)
        Me.PulsanteEsercizio.TabIndex = 3
        Me.PulsanteEsercizio.Text = "Ordina i suoni"
        '
        'PulsanteEsci
        '
        Me.PulsanteEsci.Location = New System.Drawing.Point(243, 470)
        Me.PulsanteEsci.Name = "PulsanteEsci"
        Me.PulsanteEsci.Size = New System.Drawing.Size(314, 93)
        Me.PulsanteEsci.TabIndex = 4
        Me.PulsanteEsci.Text = "Esci"
        '
        'WinFormResizer1
        '
        Me.WinFormResizer1.Name = "WinFormResizer1"
        Me.WinFormResizer1.Target = Me
        '
        'FormMenu
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.OpzioneMouse)
        Me.Controls.Add(Me.OpzioneTastiera)
        Me.Controls.Add(Me.OpzioneScansione)
        Me.Controls.Add(Me.PulsanteEsercizio)
        Me.Controls.Add(Me.PulsanteEsci)
        Me.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.WinFormResizer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpzioneMouse As System.Windows.Forms.RadioButton
    Friend WithEvents OpzioneTastiera As System.Windows.Forms.RadioButton
    Friend WithEvents OpzioneScansione As System.Windows.Forms.RadioButton
    Friend WithEvents PulsanteEsercizio As System.Windows.Forms.Button
    Friend WithEvents PulsanteEsci As System.Windows.Forms.Button
    Friend WithEvents WinFormResizer1 As FengariSystem.Windows.Forms.WinFormResizer
End Class
