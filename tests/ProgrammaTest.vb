Imports System.IO

''' <summary>
''' Checks start-up, the picture list, the trip from menu to exercise and back, and the resizing of
''' the welcome form. All but the list check run on the shared UI thread through SulFilo and copy
''' their results out to locals, which are asserted afterwards.
''' </summary>
Public Class ProgrammaTest

    <Fact>
    Sub AvvioApreIlMenuEIlMenuChiudeIlProgramma()
        Dim Benvenuto As Form = Nothing, Immagini As Integer, AvvioChiuso, MenuAperto As Boolean
        SulFilo(Sub()
                    My.Settings.ModalitaInput = 0
                    ' Mode 0 is saved first, so reading 1 after the reload proves that the menu's
                    ' choice was written to disk at exit.
                    My.Settings.Save()
                    ' My.Application.Run blocks in the message loop, so the steps run from timer
                    ' ticks: the first on the welcome screen, the second once the menu is up.
                    Dim Orologio As New Timer With {.Interval = 500}
                    AddHandler Orologio.Tick, Sub()
                                                  If Benvenuto Is Nothing Then
                                                      Benvenuto = My.Application.OpenForms(0)
                                                      Immagini = ModuloBase.QuanteImmagini
                                                      ' QuanteImmagini is read after start-up, and 4 is
                                                      ' expected. The start button must then close the
                                                      ' welcome form, which is checked through IsDisposed
                                                      ' right after the click.
                                                      My.Forms.FormAvvio.BottoneAvvio.PerformClick()
                                                      AvvioChiuso = Benvenuto.IsDisposed
                                                  Else
                                                      ' The program is still running with the menu
                                                      Orologio.Stop()
                                                      MenuAperto = My.Forms.FormMenu.Visible
                                                      My.Forms.FormMenu.OpzioneTastiera.PerformClick()
                                                      ' Closing the menu lets Run return, after which the
                                                      ' settings are reloaded from disk.
                                                      My.Forms.FormMenu.PulsanteEsci.PerformClick()
                                                  End If
                                              End Sub
                    Orologio.Start()
                    My.Application.Run({})
                    My.Settings.Reload()
                End Sub)
        Assert.IsType(Of FormAvvio)(Benvenuto)
        ' Four pictures in the Immagini folder have a sound beside them: blu, giallo, rosso and
        ' verde.
        Assert.Equal(4, Immagini)
        Assert.True(AvvioChiuso And MenuAperto)
        ' The choice was saved when the program ended
        Assert.Equal(1, My.Settings.ModalitaInput)
    End Sub

    <Fact>
    Sub CreaListaPrendeLeImmaginiCheHannoUnSuono()
        Dim Senza As String = Path.Combine(My.Application.Info.DirectoryPath, "Immagini", "senza.png")
        ' senza.png is a copy of rosso.wav: a file with a picture's extension but no senza.wav
        ' beside it, so CreaLista must leave it out. The Finally removes it so other tests still
        ' see four pictures.
        File.Copy(Path.ChangeExtension(Senza, ".wav").Replace("senza", "rosso"), Senza, True)
        Try
            ModuloBase.CreaLista()
        Finally
            File.Delete(Senza)
        End Try
        ' The .wav files in the folder drop out too, since ChangeExtension gives back their own
        ' path. The names are sorted because GetFiles gives no set order.
        Assert.Equal({"blu.png", "giallo.png", "rosso.png", "verde.png"}, ModuloBase.Lista.Select(Function(P) Path.GetFileName(P)).OrderBy(Function(N) N))
    End Sub

    <Fact>
    Sub IlMenuApreLEsercizioEDaLEsercizioSiTorna()
        Dim Modalita As Integer, Tag As String = "", Colori As Integer, MenuNascosto, Chiuso, MenuDiNuovo As Boolean
        SulFilo(Sub()
                    ModuloBase.CreaLista()
                    ModuloBase.ImpostazioniIniziali()
                    Dim Menu As FormMenu = My.Forms.FormMenu
                    Menu.Show()
                    ' Picking the keyboard option writes ModalitaInput at once, before any save.
                    Menu.OpzioneTastiera.PerformClick()
                    Modalita = My.Settings.ModalitaInput
                    Menu.PulsanteEsercizio.PerformClick()
                    Attendi(0.2)
                    ' My.Forms.Form7 is the default instance that the menu's button showed.
                    Dim Esercizio As Form7 = My.Forms.Form7
                    MenuNascosto = Not Menu.Visible
                    Dim Foto = Esercizio.ControlloOrdinaImmagini1.ImmaginiDaSpostare.Skip(1)
                    ' Index 0 holds no picture and is skipped. The tags, sorted and joined, give
                    ' "123" only when each of 1, 2 and 3 appears once.
                    Tag = String.Concat(Foto.Select(Function(P) P.Tag).OrderBy(Function(T) T))
                    ' The top-left pixels differ for all three pictures, which shows three
                    ' different images.
                    Colori = Foto.Select(Function(P) CType(P.Image, Bitmap).GetPixel(0, 0)).Distinct().Count()
                    ' Esci disposes the exercise and brings the menu back.
                    Esercizio.mnuEsci.PerformClick()
                    Chiuso = Esercizio.IsDisposed
                    MenuDiNuovo = Menu.Visible
                    Menu.Close()
                End Sub)
        Assert.Equal(1, Modalita)
        Assert.True(MenuNascosto)
        Assert.Equal("123", Tag)
        Assert.Equal(3, Colori)
        Assert.True(Chiuso And MenuDiNuovo)
    End Sub

    <Fact>
    Sub IControlliSeguonoLeMisureDelForm()
        Dim Larghezza, Altezza As Integer
        SulFilo(Sub()
                    Dim Benvenuto As New FormAvvio
                    ' The form is set to the normal state first, so that the new ClientSize is the
                    ' one the form keeps.
                    Benvenuto.WindowState = FormWindowState.Normal
                    Benvenuto.Show()
                    ' The size change comes after Show, so it reaches the resizer, which scales
                    ' the button with the form.
                    Benvenuto.ClientSize = New Size(1600, 1200)
                    Larghezza = Benvenuto.BottoneAvvio.Width
                    Altezza = Benvenuto.BottoneAvvio.Height
                    Benvenuto.Close()
                End Sub)
        Assert.Equal(548, Larghezza)
        Assert.Equal(186, Altezza)
    End Sub
End Class
