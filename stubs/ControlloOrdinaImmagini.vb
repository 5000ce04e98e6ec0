' Stand-in for the control library ControlliBririvex, which can't be had: the board on which the
' pictures of the lower row are put in the numbered boxes of the upper row.
Namespace ControlliBririvex
    Public Class ControlloOrdinaImmagini
        Inherits UserControl

        Public Enum TipologiaInput
            Mouse
            TastieraCasella
            ScansioneImmagini
        End Enum

        Public Event Risposta(Esattezza As Boolean)
        Public Event Terminato()

        Public Property TipoInput As TipologiaInput
        Public Property QuanteImmagini As Integer = 3
        Public Property UtilizzaClic As Boolean
        Public Property TempoScansione As Integer = 4
        Public Property ColoreScansione As Color = Color.Red

        ' Da 1 a QuanteImmagini: le caselle numerate in alto e le immagini da spostare in basso
        Public ImmaginiOrdinamento() As PictureBox
        Public ImmaginiDaSpostare() As PictureBox

        ' L'immagine selezionata (tastiera, scansione, clic) e il colore che aveva prima
        Private Selezionata As PictureBox
        Private ColorePrecedente As Color
        Private WithEvents Scansione As New Timer

        Public Sub ImpostaCaselle()
            Controls.Clear()
            Selezionata = Nothing
            ReDim ImmaginiOrdinamento(QuanteImmagini)
            ReDim ImmaginiDaSpostare(QuanteImmagini)
            Dim Larghezza As Integer = Width \ QuanteImmagini
            Dim Lato As Integer = Math.Min(Larghezza, Height \ 2) - 20
            For i As Integer = 1 To QuanteImmagini
                ImmaginiOrdinamento(i) = NuovaCasella((i - 1) * Larghezza + 10, 10, Lato)
                AddHandler ImmaginiOrdinamento(i).Paint, AddressOf Casella_Paint
                AddHandler ImmaginiOrdinamento(i).Click, AddressOf Casella_Click
                ImmaginiDaSpostare(i) = NuovaCasella((i - 1) * Larghezza + 10, Height \ 2 + 10, Lato)
                AddHandler ImmaginiDaSpostare(i).Click, AddressOf Immagine_Click
                AddHandler ImmaginiDaSpostare(i).MouseUp, AddressOf Immagine_MouseUp
            Next
        End Sub

        Private Function NuovaCasella(X As Integer, Y As Integer, Lato As Integer) As PictureBox
            Dim Casella As New PictureBox With {.Bounds = New Rectangle(X, Y, Lato, Lato), .BackColor = Color.White,
                .BorderStyle = BorderStyle.FixedSingle, .SizeMode = PictureBoxSizeMode.Zoom, .Tag = ""}
            Controls.Add(Casella)
            Return Casella
        End Function

        Public Sub SvuotaCaselleImmagine()
            Deseleziona()
            For i As Integer = 1 To QuanteImmagini
                For Each Casella As PictureBox In {ImmaginiOrdinamento(i), ImmaginiDaSpostare(i)}
                    Casella.Image = Nothing
                    Casella.Tag = ""
                    Casella.Visible = True
                Next
            Next
        End Sub

        ' Il numero della casella, finché è vuota
        Private Sub Casella_Paint(sender As Object, e As PaintEventArgs)
            Dim Casella As PictureBox = sender
            If Casella.Image Is Nothing Then
                Using Carattere As New Font(Font.FontFamily, Casella.Height \ 3)
                    TextRenderer.DrawText(e.Graphics, Array.IndexOf(ImmaginiOrdinamento, Casella).ToString, Carattere,
                        Casella.ClientRectangle, Color.Gray, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                End Using
            End If
        End Sub

        Private Sub Immagine_Click(sender As Object, e As EventArgs)
            If TipoInput = TipologiaInput.Mouse AndAlso UtilizzaClic Then Seleziona(sender)
        End Sub

        Private Sub Casella_Click(sender As Object, e As EventArgs)
            If TipoInput = TipologiaInput.Mouse AndAlso UtilizzaClic AndAlso Selezionata IsNot Nothing Then Colloca(Selezionata, sender)
        End Sub

        ' Trascinamento: l'immagine lasciata sopra una casella vi viene messa
        Private Sub Immagine_MouseUp(sender As Object, e As MouseEventArgs)
            If TipoInput <> TipologiaInput.Mouse OrElse UtilizzaClic Then Exit Sub
            Dim Punto As Point = PointToClient(CType(sender, Control).PointToScreen(e.Location))
            For i As Integer = 1 To QuanteImmagini
                If ImmaginiOrdinamento(i).Bounds.Contains(Punto) Then Colloca(sender, ImmaginiOrdinamento(i))
            Next
        End Sub

        Public Sub SelezionaCasellaDestra()
            Dim Inizio As Integer = Math.Max(Array.IndexOf(ImmaginiDaSpostare, Selezionata), 0)
            For Passo As Integer = 1 To QuanteImmagini
                Dim i As Integer = (Inizio + Passo - 1) Mod QuanteImmagini + 1
                If ImmaginiDaSpostare(i).Image IsNot Nothing Then
                    Seleziona(ImmaginiDaSpostare(i))
                    Exit Sub
                End If
            Next
        End Sub

        Public Sub ConfermaCasella()
            If Selezionata Is Nothing Then Exit Sub
            For i As Integer = 1 To QuanteImmagini
                If ImmaginiOrdinamento(i).Image Is Nothing Then
                    Colloca(Selezionata, ImmaginiOrdinamento(i))
                    Exit Sub
                End If
            Next
        End Sub

        Public Sub AttivaScansioneAutomatica()
            Scansione.Interval = TempoScansione * 1000
            Scansione.Start()
        End Sub

        Public Sub DisattivaScansioneAutomatica()
            Scansione.Stop()
        End Sub

        Private Sub Scansione_Tick(sender As Object, e As EventArgs) Handles Scansione.Tick
            SelezionaCasellaDestra()
        End Sub

        Private Sub Seleziona(Immagine As PictureBox)
            Deseleziona()
            Selezionata = Immagine
            ColorePrecedente = Immagine.BackColor
            Immagine.BackColor = ColoreScansione
        End Sub

        Private Sub Deseleziona()
            If Selezionata IsNot Nothing Then Selezionata.BackColor = ColorePrecedente
            Selezionata = Nothing
        End Sub

        ' Giusto se la casella è vuota e ha il numero dell'immagine
        Private Sub Colloca(Immagine As PictureBox, Casella As PictureBox)
            If Casella.Image IsNot Nothing OrElse Not Immagine.Tag.Equals(Casella.Tag) Then
                RaiseEvent Risposta(False)
                Exit Sub
            End If
            Casella.Image = Immagine.Image
            Immagine.Image = Nothing
            Immagine.Visible = False
            Deseleziona()
            RaiseEvent Risposta(True)
            If Array.TrueForAll(ImmaginiOrdinamento, Function(C) C Is Nothing OrElse C.Image IsNot Nothing) Then RaiseEvent Terminato()
        End Sub
    End Class
End Namespace
