Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports ControlliBririvex

''' <summary>
''' Runs every test on one thread, as the program runs on its one UI thread (My.Application and
''' My.Forms belong to the thread that uses them), and gives the tests the child's gestures.
''' </summary>
Module Aiuto
    Private ReadOnly Lavori As New BlockingCollection(Of Action)
    Private ReadOnly Filo As Thread = AvviaFilo()

    Private Function AvviaFilo() As Thread
        Dim Nuovo As New Thread(Sub()
                                    For Each Lavoro As Action In Lavori.GetConsumingEnumerable()
                                        Lavoro()
                                    Next
                                End Sub) With {.IsBackground = True}
        Nuovo.SetApartmentState(ApartmentState.STA)
        Nuovo.Start()
        Return Nuovo
    End Function

    Sub SulFilo(Lavoro As Action)
        Dim Errore As ExceptionDispatchInfo = Nothing
        Using Fatto As New ManualResetEventSlim
            Lavori.Add(Sub()
                           Try
                               Lavoro()
                           Catch Ex As Exception
                               Errore = ExceptionDispatchInfo.Capture(Ex)
                           End Try
                           Fatto.Set()
                       End Sub)
            Fatto.Wait()
        End Using
        If Errore IsNot Nothing Then Errore.Throw()
    End Sub

    ''' <summary>Opens Form7 in the given input mode, as the menu does after the welcome screen.</summary>
    Sub ConEsercizio(Modalita As Integer, Prova As Action(Of Form7))
        SulFilo(Sub()
                    My.Settings.ModalitaInput = Modalita
                    ModuloBase.CreaLista()
                    ModuloBase.ImpostazioniIniziali()
                    Dim Esercizio As New Form7
                    Try
                        Esercizio.Show()
                        Attendi(0.2)
                        Prova(Esercizio)
                    Finally
                        Esercizio.Close()
                    End Try
                End Sub)
    End Sub

    Sub Attendi(Secondi As Double)
        Dim Fine As Date = Now.AddSeconds(Secondi)
        Do
            Application.DoEvents()
            Thread.Sleep(20)
        Loop While Now < Fine
    End Sub

    Function Immagine(Esercizio As Form7, Ordine As String) As PictureBox
        Return Array.Find(Esercizio.ControlloOrdinaImmagini1.ImmaginiDaSpostare, Function(P) P IsNot Nothing AndAlso Ordine.Equals(P.Tag))
    End Function

    ''' <summary>How long the Suona button keeps the program busy, in milliseconds.</summary>
    Function DurataSuona(Esercizio As Form7) As Long
        Dim Orologio As Stopwatch = Stopwatch.StartNew()
        Esercizio.PulsanteSuona.PerformClick()
        Return Orologio.ElapsedMilliseconds
    End Function

    Function Conteggio(Esercizio As Form7, Nome As String) As String
        Return Esercizio.EsattiErratiOrizzontale1.Controls(Nome).Text
    End Function

    Private Sub Invoca(Controllo As Control, Metodo As String, Argomento As EventArgs)
        GetType(Control).GetMethod(Metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Controllo, {Argomento})
    End Sub

    ''' <summary>Drags the picture and lets it go over the box.</summary>
    Sub Trascina(Foto As PictureBox, Casella As PictureBox)
        Invoca(Foto, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, Casella.Left - Foto.Left + 5, Casella.Top - Foto.Top + 5, 0))
    End Sub

    Sub Clic(Controllo As Control)
        Invoca(Controllo, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>A key as the program's message loop hands it to Form7's keyboard hook.</summary>
    Sub Tasto(Esercizio As Form7, Messaggio As Integer, Chiave As Keys)
        Dim Gancio As IMessageFilter = GetType(Form7).GetField("_ControlloTastiera", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Esercizio)
        Gancio.PreFilterMessage(Message.Create(Esercizio.Handle, Messaggio, New IntPtr(Chiave), IntPtr.Zero))
    End Sub
End Module
