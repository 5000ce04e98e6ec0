Imports System.IO
Imports System.Media

Module ModuloBase
    ''' <summary>
    ''' The exercise's pictures, as full paths; each has a sound of the same name (.wav) beside it.
    ''' </summary>
    Public Lista As New List(Of String)
    ''' <summary>
    ''' The folder of the reinforcement pictures, ending with the path separator.
    ''' </summary>
    Public NomeCartellaPredefinitaImmaginiRinforzo As String
    Dim NomeCartellaSuoni As String
    ' What SuonoInserisci, SuonoSi and SuonoNo play, so that StopSuono can stop it
    Dim Suono As SoundPlayer

    Public ReadOnly Property QuanteImmagini As Integer
        Get
            Return Lista.Count
        End Get
    End Property

    Public Sub CreaLista()
        Lista.Clear()
        For Each Immagine As String In Directory.GetFiles(Path.Combine(My.Application.Info.DirectoryPath, "Immagini"))
            Dim NomeSuono As String = Path.ChangeExtension(Immagine, ".wav")
            If NomeSuono <> Immagine AndAlso File.Exists(NomeSuono) Then
                Lista.Add(Immagine)
            End If
        Next
    End Sub

    Public Sub ImpostazioniIniziali()
        NomeCartellaPredefinitaImmaginiRinforzo = Path.Combine(My.Application.Info.DirectoryPath, "Rinforzi") & Path.DirectorySeparatorChar
        NomeCartellaSuoni = Path.Combine(My.Application.Info.DirectoryPath, "Suoni") & Path.DirectorySeparatorChar
    End Sub

    Public Sub ImpostaForm(Forma As Form)
        Forma.Text = My.Application.Info.Title
    End Sub

    ''' <summary>
    ''' Plays the sound of the picture Percorso and returns when it has ended.
    ''' </summary>
    Public Sub RiproduciSuonoSincrono(Percorso As String)
        Using Riproduttore As New SoundPlayer(Path.ChangeExtension(Percorso, ".wav"))
            Riproduttore.PlaySync()
        End Using
    End Sub

    Public Sub SuonoInserisci()
        Suona("inserisci.wav")
    End Sub

    Public Sub SuonoSi()
        Suona("si.wav")
    End Sub

    Public Sub SuonoNo()
        Suona("no.wav")
    End Sub

    Public Sub StopSuono()
        If Suono IsNot Nothing Then Suono.Stop()
    End Sub

    Private Sub Suona(Nome As String)
        StopSuono()
        Suono = New SoundPlayer(NomeCartellaSuoni & Nome)
        Suono.Play()
    End Sub
End Module
