' Stand-in for the control library ControlliBririvex, which can't be had: the counter of right
' and wrong answers, with the picture shown after the last answer.
Namespace ControlliBririvex
    Public Class EsattiErratiOrizzontale
        Inherits UserControl

        Private Esatti, Errati As Integer
        Private ImmagineSi, ImmagineNo As Image
        Private ReadOnly EtichettaEsatti As New Label With {.Name = "Esatti", .AutoSize = True, .Dock = DockStyle.Left}
        Private ReadOnly EtichettaErrati As New Label With {.Name = "Errati", .AutoSize = True, .Dock = DockStyle.Left}
        Private ReadOnly Faccia As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom, .Visible = False}
        Private ParolaEsatti As String = "Esatti ", ParolaErrati As String = "Errati "

        Public Sub New()
            Font = New Font("Verdana", 14, FontStyle.Bold)
            ' In fila: esatti, errati, immagine
            Controls.AddRange(New Control() {Faccia, EtichettaErrati, EtichettaEsatti})
            Aggiorna()
        End Sub

        Public Property StringaEsatti As String
            Get
                Return ParolaEsatti
            End Get
            Set(value As String)
                ParolaEsatti = value
                Aggiorna()
            End Set
        End Property

        Public Property StringaErrati As String
            Get
                Return ParolaErrati
            End Get
            Set(value As String)
                ParolaErrati = value
                Aggiorna()
            End Set
        End Property

        Public Sub ImpostaImmagini(Si As String, No As String)
            ImmagineSi = Image.FromFile(Si)
            ImmagineNo = Image.FromFile(No)
        End Sub

        Public Sub Esatto()
            Esatti += 1
            Mostra(ImmagineSi)
        End Sub

        Public Sub Errato()
            Errati += 1
            Mostra(ImmagineNo)
        End Sub

        Public Sub NessunaFaccia()
            Faccia.Visible = False
        End Sub

        Public Sub Azzera()
            Esatti = 0
            Errati = 0
            Aggiorna()
        End Sub

        Private Sub Mostra(Immagine As Image)
            Aggiorna()
            Faccia.Image = Immagine
            Faccia.Visible = True
        End Sub

        Private Sub Aggiorna()
            EtichettaEsatti.Text = ParolaEsatti & Esatti
            EtichettaErrati.Text = ParolaErrati & Errati
        End Sub
    End Class
End Namespace
