' Runs a picture-ordering exercise: three different random items from Lista are shown shuffled in
' ControlloOrdinaImmagini1, their sounds are played in the correct order, and the child puts the
' pictures back in that order. My.Settings.ModalitaInput picks the input style (0 mouse, 1
' keyboard, 2 automatic scanning), and the keyboard hook drives modes 1 and 2. StoSuonando is set
' by VaiSuono so that keys pressed during playback are ignored. The answer control raises Risposta
' for each move and Terminato at the end. Terminato makes PulsanteAvanti visible, and the key
' handlers treat that visibility as the cue to start the next exercise.
Imports Fengari
Imports System.Media
Imports System.Drawing.Text
Imports System.Threading.Thread
Imports System.Timers
Imports ControlliBririvex
Imports System.Environment
Imports Softgroup.NetSubclass
Imports FengariSystem
Imports System.Drawing.Drawing2D
Partial Class Form7
    ''' <summary>
    ''' Indexes into Lista of the three chosen items; slot k-1 holds the item whose correct position
    ''' is k, so its size must match NumeroCaselle.
    ''' </summary>
    Dim CasoImmagine(2) As Integer
    Dim MioRandom As New Random
    Dim NumeroCaselle As Integer = 3

    ''' <summary>
    ''' Hook that receives key presses for the keyboard and scanning modes; it is created in
    ''' Form7_Load and disposed when the form closes.
    ''' </summary>
    Private WithEvents ControlloTastiera As HookKeyboard
    Dim StoSuonando As Boolean = False

    ''' <summary>
    ''' In scanning mode, pressing Space stops the scan so the highlighted box stays put until KeyUp
    ''' confirms it.
    ''' </summary>
    Private Sub ControlloTastiera_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ControlloTastiera.KeyDown
        If My.Settings.ModalitaInput = 2 Then
            If e.KeyCode = Keys.Space Then
                ControlloOrdinaImmagini1.DisattivaScansioneAutomatica()
            End If
            Exit Sub
        End If
    End Sub
    Private Sub ControlloTastiera_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ControlloTastiera.KeyUp


        ' VaiSuono pumps messages with DoEvents while sounds play, so key events can arrive
        ' mid-playback; they are dropped here.
        If StoSuonando Then
            Exit Sub
        End If

        ' Keyboard mode: Space moves the selection one box right and Enter confirms it, unless the
        ' exercise is finished, when either key starts a new one.
        If My.Settings.ModalitaInput = 1 Then
            If e.KeyCode = Keys.Space Then
                If PulsanteAvanti.Visible Then
                    'Se visibile, vale a dire se è il momento di pulsante successivo
                    GeneraEsercizio()
                    Exit Sub
                Else
                    ControlloOrdinaImmagini1.SelezionaCasellaDestra()
                End If
            End If

            If e.KeyCode = Keys.Enter Then
                If PulsanteAvanti.Visible Then
                    'Se visibile, vale a dire se è il momento di pulsante successivo
                    GeneraEsercizio()
                    Exit Sub
                Else
                    ControlloOrdinaImmagini1.ConfermaCasella()
                End If
            End If
        End If

        ' Scanning mode: releasing Space confirms the scanned box and restarts the scan that
        ' KeyDown stopped.
        If My.Settings.ModalitaInput = 2 Then
            If e.KeyCode = Keys.Space Then
                If PulsanteAvanti.Visible Then
                    GeneraEsercizio()
                Else
                    ControlloOrdinaImmagini1.ConfermaCasella()
                    ControlloOrdinaImmagini1.AttivaScansioneAutomatica()
                End If
            End If
            Exit Sub
        End If
    End Sub
    Private Sub Form7_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the hook so it stops delivering keys once the form is gone.
        ControlloTastiera.Dispose()
        ControlloTastiera = Nothing
    End Sub


    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)

        Dim g As System.Drawing.Graphics = e.Graphics
        ' The gradient runs top to bottom over the full form height, from gold to sienna.
        Dim gradientBrush As System.Drawing.Drawing2D.LinearGradientBrush _
        = New System.Drawing.Drawing2D.LinearGradientBrush(New System.Drawing.Point(0, 0), _
                                                           New System.Drawing.Point(0, Me.Height), _
                                                           Color.Gold, Color.Sienna)
        g.FillRectangle(gradientBrush, Me.ClientRectangle)
        gradientBrush.Dispose()
    End Sub


    Public Sub mnuEsci_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuEsci.Click
        StopSuono()
        FormMenu.Show()
        Me.Close()

    End Sub
    Public Sub GeneraEsercizio()
        EsattiErratiOrizzontale1.NessunaFaccia()
        ControlloOrdinaImmagini1.SvuotaCaselleImmagine()
        For Casetta As Integer = 1 To NumeroCaselle
            ControlloOrdinaImmagini1.ImmaginiOrdinamento(Casetta).Tag = Casetta.ToString
        Next
        PulsanteAvanti.Visible = False


        'sceglie l'immagine
        CasoImmagine(0) = MioRandom.Next(QuanteImmagini)
        'sceglie un'altra immagine
        CasoImmagine(1) = MioRandom.Next(QuanteImmagini)
        'assicura che la seconda sia diversa dalla prima
        Do While CasoImmagine(1) = CasoImmagine(0)
            CasoImmagine(1) = MioRandom.Next(QuanteImmagini)
        Loop
        CasoImmagine(2) = MioRandom.Next(QuanteImmagini)
        Do While CasoImmagine(2) = CasoImmagine(0) Or CasoImmagine(2) = CasoImmagine(1)
            CasoImmagine(2) = MioRandom.Next(QuanteImmagini)
        Loop


        Dim PosChose As Integer

        ' Deals out order numbers 1 to 3 to randomly chosen movable boxes, tagged like the target
        ' boxes above. A slot is re-drawn while its Tag is already filled, e.g. order 1 to slot 2,
        ' order 2 to slot 3, then order 3 can only land in slot 1.
        For Ordine As Integer = 1 To NumeroCaselle
            PosChose = MioRandom.Next(1, NumeroCaselle + 1)
            Do While ControlloOrdinaImmagini1.ImmaginiDaSpostare(PosChose).Tag <> ""
                PosChose = MioRandom.Next(1, NumeroCaselle + 1)
            Loop
            ControlloOrdinaImmagini1.ImmaginiDaSpostare(PosChose).Tag = Ordine.ToString
            ' The picture for order k is Lista(CasoImmagine(k-1)), the same entry VaiSuono plays
            ' k-th, so the sound sequence gives the right order.
            ControlloOrdinaImmagini1.ImmaginiDaSpostare(PosChose).Image = System.Drawing.Image.FromFile(Lista(CasoImmagine(Ordine - 1)))
            ControlloOrdinaImmagini1.ImmaginiDaSpostare(PosChose).BackColor = Color.White
            If My.Settings.ModalitaInput = 2 Then
                ControlloOrdinaImmagini1.AttivaScansioneAutomatica()
            End If
        Next

        ' Lets the new pictures paint before the synchronous sounds hold the UI thread.
        Application.DoEvents()
        VaiSuono()

    End Sub
    Private Sub ImpostaImmaginiRinforzo()
        EsattiErratiOrizzontale1.StringaEsatti = "Esatti "
        EsattiErratiOrizzontale1.StringaErrati = "Errati "
        EsattiErratiOrizzontale1.NessunaFaccia()
        ' The file name takes the reinforcement number from settings, e.g. 2 gives "si2.gif" and
        ' "no2.gif".
        Dim immaginesi As String = NomeCartellaPredefinitaImmaginiRinforzo & "si" & My.Settings.ImmagineRinforzo.ToString & ".gif"
        Dim immaginenno As String = NomeCartellaPredefinitaImmaginiRinforzo & "no" & My.Settings.ImmagineRinforzo.ToString & ".gif"
        EsattiErratiOrizzontale1.ImpostaImmagini(immaginesi, immaginenno)

    End Sub

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        License.LicenseName = "Laura Bianchi"
        License.LicenseUser = "utente@esempio.example"
        License.LicenseKey = "YOUR_LICENSE_KEY"

        ControlloTastiera = New HookKeyboard


        ImpostaForm(Me)
        ImpostaImmaginiRinforzo()
        ' Any value outside 0 to 2 leaves TipoInput unchanged; both keyboard modes paint the next
        ' button with the scan colour.
        Select Case My.Settings.ModalitaInput
            Case 0 'Mouse
                ControlloOrdinaImmagini1.TipoInput = ControlloOrdinaImmagini.TipologiaInput.Mouse
            Case 1 'Tastiera
                PulsanteAvanti.BackColor = My.Settings.ColoreScansione
                ControlloOrdinaImmagini1.TipoInput = ControlloOrdinaImmagini.TipologiaInput.TastieraCasella
            Case 2 'Scansione
                PulsanteAvanti.BackColor = My.Settings.ColoreScansione
                ControlloOrdinaImmagini1.TempoScansione = My.Settings.VelocitaScansione
                ControlloOrdinaImmagini1.TipoInput = ControlloOrdinaImmagini.TipologiaInput.ScansioneImmagini
        End Select

    End Sub

    Private Sub Form7_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ControlloOrdinaImmagini1.ImpostaCaselle()

        ControlloOrdinaImmagini1.QuanteImmagini = NumeroCaselle
        ' The boxes are built again after the count is set to NumeroCaselle, before
        ' GeneraEsercizio addresses boxes 1 to 3.
        ControlloOrdinaImmagini1.ImpostaCaselle()

        GeneraEsercizio()

    End Sub


    ''' <summary>
    ''' Plays the chosen sounds in their correct order, each one synchronously with a 300 ms pause
    ''' after it. In scanning mode the scan is paused for the whole playback and then resumed.
    ''' </summary>
    Private Sub VaiSuono()
        StoSuonando = True
        If My.Settings.ModalitaInput = 2 Then
            ControlloOrdinaImmagini1.DisattivaScansioneAutomatica()
        End If
        Application.DoEvents()
        For Casetta As Integer = 0 To (NumeroCaselle - 1)
            RiproduciSuonoSincrono(Lista(CasoImmagine(Casetta)))
            Application.DoEvents()
            Sleep(300)
        Next
        Application.DoEvents()
        If My.Settings.ModalitaInput = 2 Then
            ControlloOrdinaImmagini1.AttivaScansioneAutomatica()
        End If

        StoSuonando = False
    End Sub

    Private Sub PulsanteSuona_Click(sender As Object, e As EventArgs) Handles PulsanteSuona.Click
        ' Replaying on request is only allowed with the mouse; the other modes get the sounds only
        ' when each exercise is generated.
        If My.Settings.ModalitaInput > 0 Then
            'In caso di mouse va attivo
            Exit Sub
        End If

        VaiSuono()
    End Sub

    ''' <summary>
    ''' A correct move counts a point, and outside mouse mode the selection moves one box right
    ''' ready for the next choice; a wrong move counts an error.
    ''' </summary>
    Private Sub ControlloOrdinaImmagini1_Risposta(Esattezza As Boolean) Handles ControlloOrdinaImmagini1.Risposta
        If Esattezza Then
            SuonoInserisci()
            EsattiErratiOrizzontale1.Esatto()
            If My.Settings.ModalitaInput > 0 Then
                'Se non è mouse
                ControlloOrdinaImmagini1.SelezionaCasellaDestra()
            End If


        Else
            EsattiErratiOrizzontale1.Errato()
            SuonoNo()
        End If
    End Sub

    ''' <summary>
    ''' Showing and focusing PulsanteAvanti marks the exercise as finished for the key handlers.
    ''' </summary>
    Private Sub ControlloOrdinaImmagini1_Terminato() Handles ControlloOrdinaImmagini1.Terminato
        EsattiErratiOrizzontale1.Esatto()
        SuonoSi()
        PulsanteAvanti.Visible = True
        PulsanteAvanti.Focus()
    End Sub

    Private Sub PulsanteAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsanteAvanti.Click
        GeneraEsercizio()

    End Sub

    Private Sub UtilizzaClicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UtilizzaClicToolStripMenuItem.Click
        ' Toggles the check mark and passes the new state to the answer control.
        UtilizzaClicToolStripMenuItem.Checked = Not UtilizzaClicToolStripMenuItem.Checked
        ControlloOrdinaImmagini1.UtilizzaClic = UtilizzaClicToolStripMenuItem.Checked
    End Sub

    Private Sub AzzeraEserciziToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AzzeraEserciziToolStripMenuItem.Click
        EsattiErratiOrizzontale1.Azzera()
    End Sub

End Class
