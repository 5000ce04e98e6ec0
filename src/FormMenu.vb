Imports System.Drawing.Drawing2D

Friend Class FormMenu

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' Paints the whole client area with a vertical gradient, from light cyan at the top to
        ' steel blue at the form's full height. A new brush is made on each paint, so it is
        ' disposed at the end of each paint.
        Dim lgbDescription As New LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color.LightCyan, Color.SteelBlue)
        e.Graphics.FillRectangle(lgbDescription, Me.ClientRectangle)
        lgbDescription.Dispose()
    End Sub

    Private Sub FormMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ModuloBase.ImpostaForm(Me)
        'Mostra la modalità di input salvata: 0 mouse, 1 tastiera, 2 scansione
        OpzioneMouse.Checked = (My.Settings.ModalitaInput = 0)
        ' A saved value other than 0, 1 or 2 leaves all three options unchecked.
        OpzioneTastiera.Checked = (My.Settings.ModalitaInput = 1)
        OpzioneScansione.Checked = (My.Settings.ModalitaInput = 2)
    End Sub

    Private Sub Opzione_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpzioneMouse.CheckedChanged, OpzioneTastiera.CheckedChanged, OpzioneScansione.CheckedChanged
        ' This runs for the option being unchecked as well as for the one being checked. Only a
        ' checked option writes, so the setting ends at the new choice whichever event comes last.
        If OpzioneMouse.Checked Then My.Settings.ModalitaInput = 0
        If OpzioneTastiera.Checked Then My.Settings.ModalitaInput = 1
        If OpzioneScansione.Checked Then My.Settings.ModalitaInput = 2
    End Sub

    Private Sub PulsanteEsercizio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsanteEsercizio.Click
        ' Form7 is the default instance, the same one My.Forms.Form7 returns. The menu is only
        ' hidden, not closed, so it can be shown again.
        Form7.Show()
        Me.Hide()
    End Sub

    Private Sub PulsanteEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsanteEsci.Click
        Me.Close()
    End Sub

End Class
