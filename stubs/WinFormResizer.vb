' Stand-in for the library FengariSystem (WinFormResizer), which can't be had: keeps the
' controls of a form in proportion when its client area changes size.
Imports System.ComponentModel

Namespace FengariSystem.Windows.Forms
    Public Class WinFormResizer
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String
        Public Property Target As Form
        Public Property ReferenceWidth As Integer
        Public Property ReferenceHeight As Integer
        Public Property ReferenceDpi As Integer
        Public Property SaveTargetBounds As Boolean

        ' La dimensione dell'area client prima dell'ultimo cambio
        Private Precedente As Size

        Public Sub New(Contenitore As IContainer)
            Contenitore.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Precedente = Target.ClientSize
            AddHandler Target.ClientSizeChanged, AddressOf Ridimensiona
        End Sub

        Private Sub Ridimensiona(sender As Object, e As EventArgs)
            Dim Nuova As Size = Target.ClientSize
            ' Ridotta a icona: nessuna proporzione da tenere
            If Nuova.Width = 0 OrElse Nuova.Height = 0 Then Exit Sub
            Scala(Target, Nuova.Width / Precedente.Width, Nuova.Height / Precedente.Height)
            Precedente = Nuova
        End Sub

        Private Sub Scala(Contenitore As Control, X As Double, Y As Double)
            For Each Controllo As Control In Contenitore.Controls
                Dim B As Rectangle = Controllo.Bounds
                Controllo.Bounds = New Rectangle(CInt(B.X * X), CInt(B.Y * Y), CInt(B.Width * X), CInt(B.Height * Y))
                Scala(Controllo, X, Y)
            Next
        End Sub
    End Class
End Namespace
