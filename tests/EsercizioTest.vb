''' <summary>
''' Plays Form7 the way a child would, in each input mode. Every check runs inside ConEsercizio on
''' the shared UI thread, where a new form is shown, used and closed. Drags and clicks reach the
''' sorting board through its protected OnMouseUp and OnClick. Keys go straight to the form's
''' keyboard hook as WM_KEYDOWN or WM_KEYUP messages, so no real device is needed. Counters are read
''' as the text of the labels named Esatti and Errati, and the checks count on the picture tagged
''' "n" being right only in box n.
''' </summary>
Public Class EsercizioTest
    Private Const WM_KEYDOWN As Integer = &H100, WM_KEYUP As Integer = &H101

    <Fact>
    Sub ConIlMouseSiOrdinaSiPassaAvantiESiAzzera()
        ConEsercizio(0, Sub(Esercizio)
                            ' The three sounds again, 300 ms apart
                            Assert.InRange(DurataSuona(Esercizio), 900, 10000)
                            Dim Caselle = Esercizio.ControlloOrdinaImmagini1.ImmaginiOrdinamento
                            ' This drops the picture tagged "2" 5 pixels inside box 1. The drop is
                            ' wrong, so one error is counted and the box stays empty.
                            Trascina(Immagine(Esercizio, "2"), Caselle(1))
                            Assert.Equal("Errati 1", Conteggio(Esercizio, "Errati"))
                            Assert.Null(Caselle(1).Image)
                            For Ordine As Integer = 1 To 3
                                Trascina(Immagine(Esercizio, Ordine.ToString), Caselle(Ordine))
                            Next
                            ' Three right answers and the finished exercise
                            Assert.Equal("Esatti 4", Conteggio(Esercizio, "Esatti"))
                            Assert.True(Esercizio.PulsanteAvanti.Visible)
                            Esercizio.PulsanteAvanti.PerformClick()
                            ' Avanti starts a new round and hides itself again.
                            Assert.False(Esercizio.PulsanteAvanti.Visible)
                            ' Skip(1) passes over index 0, which never holds a box because the
                            ' boxes are numbered from 1.
                            Assert.All(Caselle.Skip(1), Sub(Casella) Assert.Null(Casella.Image))
                            Assert.NotNull(Immagine(Esercizio, "1").Image)
                            ' The counters survive the new round and are cleared only by Azzera.
                            Assert.Equal("Esatti 4", Conteggio(Esercizio, "Esatti"))
                            Esercizio.AzzeraEserciziToolStripMenuItem.PerformClick()
                            Assert.Equal("Esatti 0", Conteggio(Esercizio, "Esatti"))
                            Assert.Equal("Errati 0", Conteggio(Esercizio, "Errati"))
                        End Sub)
    End Sub

    <Fact>
    Sub UtilizzaClicMetteLImmagineCliccataNellaCasellaCliccata()
        ConEsercizio(0, Sub(Esercizio)
                            Dim Caselle = Esercizio.ControlloOrdinaImmagini1.ImmaginiOrdinamento
                            ' Without Utilizza clic a click moves nothing
                            Clic(Immagine(Esercizio, "1"))
                            Clic(Caselle(1))
                            Assert.Null(Caselle(1).Image)
                            Esercizio.UtilizzaClicToolStripMenuItem.PerformClick()
                            Clic(Immagine(Esercizio, "1"))
                            Clic(Caselle(2))
                            Assert.Equal("Errati 1", Conteggio(Esercizio, "Errati"))
                            ' The wrong box left the picture selected, so a single click on box 1
                            ' is enough to place it.
                            Clic(Caselle(1))
                            Assert.Equal("Esatti 1", Conteggio(Esercizio, "Esatti"))
                            ' A placed picture is hidden from the lower row.
                            Assert.False(Immagine(Esercizio, "1").Visible)
                        End Sub)
    End Sub

    <Fact>
    Sub ConLaTastieraSpazioSpostaLaSelezioneEInvioLaMette()
        ConEsercizio(1, Sub(Esercizio)
                            ' In keyboard mode the Suona click must return within 300 ms, unlike
                            ' the 900 ms or more it takes in mouse mode.
                            Assert.InRange(DurataSuona(Esercizio), 0, 300)
                            Dim Foto = Esercizio.ControlloOrdinaImmagini1.ImmaginiDaSpostare
                            ' Each Space on key up moves the selection one picture to the right:
                            ' first picture 1, then 2, and the fourth press wraps from 3 back to
                            ' 1.
                            Tasto(Esercizio, WM_KEYUP, Keys.Space)
                            Assert.Equal(Color.Red, Foto(1).BackColor)
                            Tasto(Esercizio, WM_KEYUP, Keys.Space)
                            Assert.Equal(Color.Red, Foto(2).BackColor)
                            ' The picture the selection left gets its white background back.
                            Assert.Equal(Color.White, Foto(1).BackColor)
                            Tasto(Esercizio, WM_KEYUP, Keys.Space)
                            Tasto(Esercizio, WM_KEYUP, Keys.Space)
                            Assert.Equal(Color.Red, Foto(1).BackColor)
                            ' On to the right until the picture heard first
                            For Passo As Integer = 1 To 3
                                If Immagine(Esercizio, "1").BackColor = Color.Red Then Exit For
                                Tasto(Esercizio, WM_KEYUP, Keys.Space)
                            Next
                            ' Enter puts the selected picture in the first empty box, box 1, where
                            ' only the picture tagged "1" is right.
                            Tasto(Esercizio, WM_KEYUP, Keys.Enter)
                            Assert.Equal("Esatti 1", Conteggio(Esercizio, "Esatti"))
                            Assert.NotNull(Esercizio.ControlloOrdinaImmagini1.ImmaginiOrdinamento(1).Image)
                        End Sub)
    End Sub

    <Fact>
    Sub LaScansioneSiFermaConLoSpazioEPoiMetteLImmagine()
        ' The speed setting is changed on the test thread before the form opens. The 1.3 s waits
        ' below each expect one scan step at this speed.
        My.Settings.VelocitaScansione = 1
        ConEsercizio(2, Sub(Esercizio)
                            Dim Foto = Esercizio.ControlloOrdinaImmagini1.ImmaginiDaSpostare
                            Attendi(1.3)
                            Assert.Equal(Color.Red, Foto(1).BackColor)
                            ' Holding Space down stops the scan, so the selection is still on
                            ' picture 1 after another wait.
                            Tasto(Esercizio, WM_KEYDOWN, Keys.Space)
                            Attendi(1.3)
                            Assert.Equal(Color.Red, Foto(1).BackColor)
                            ' Releasing Space places the scanned picture. Picture 1 may not be the
                            ' one heard first, so the check only needs one of the two counters to
                            ' have moved from 0.
                            Tasto(Esercizio, WM_KEYUP, Keys.Space)
                            Assert.NotEqual("Esatti 0Errati 0", Conteggio(Esercizio, "Esatti") & Conteggio(Esercizio, "Errati"))
                            ' Scanning goes on past the first picture
                            Attendi(1.3)
                            Assert.True(Array.FindIndex(Foto, Function(P) P IsNot Nothing AndAlso P.BackColor = Color.Red) > 1)
                        End Sub)
    End Sub
End Class
