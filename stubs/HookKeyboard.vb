' Stand-in for the library Softgroup.NetSubclass (HookKeyboard), which can't be had: raises
' KeyDown and KeyUp for every key that the program's message loop receives, whichever of its
' windows has the focus.
Namespace Softgroup.NetSubclass
    Public Class HookKeyboard
        Implements IMessageFilter, IDisposable

        Public Event KeyDown(sender As Object, e As KeyEventArgs)
        Public Event KeyUp(sender As Object, e As KeyEventArgs)

        Private Const WM_KEYDOWN As Integer = &H100
        Private Const WM_KEYUP As Integer = &H101
        Private Const WM_SYSKEYDOWN As Integer = &H104
        Private Const WM_SYSKEYUP As Integer = &H105

        Public Sub New()
            Application.AddMessageFilter(Me)
        End Sub

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Dim Tasto As New KeyEventArgs(CType(m.WParam.ToInt32(), Keys) Or Control.ModifierKeys)
            Select Case m.Msg
                Case WM_KEYDOWN, WM_SYSKEYDOWN
                    RaiseEvent KeyDown(Me, Tasto)
                Case WM_KEYUP, WM_SYSKEYUP
                    RaiseEvent KeyUp(Me, Tasto)
            End Select
            ' The message goes on to its window as well
            Return False
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Application.RemoveMessageFilter(Me)
        End Sub
    End Class
End Namespace
