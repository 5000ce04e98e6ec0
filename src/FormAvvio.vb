' Paints a vertical gradient background, sets up the form on load, runs list creation and initial
' settings once it is visible, and on the button click opens the menu and closes itself.
Imports System.Drawing.Drawing2D

Friend Class FormAvvio

    Protected Overloads Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' Create a linear gradient brush. 
        Dim g As Graphics = e.Graphics
        Dim lgbDescription As New LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color.BlanchedAlmond, Color.BlueViolet)
        ' Fill the form's client area with the gradient brush. 
        g.FillRectangle(lgbDescription, Me.ClientRectangle)
        ' A new brush is made on every repaint, so it is released here.
        lgbDescription.Dispose()
    End Sub

    Private Sub BottoneAvvio_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BottoneAvvio.Click
        'AVVIA IL FORM DI CONFIGURAZIONI
        FormMenu.Show()
        Me.Close()
    End Sub

    Private Sub FormAvvio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ModuloBase.ImpostaForm(Me)
    End Sub

    Private Sub FormAvvio_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ModuloBase.CreaLista()
        ModuloBase.ImpostazioniIniziali()
        ' Seeds the Rnd generator from the system timer.
        Randomize()
    End Sub

End Class
