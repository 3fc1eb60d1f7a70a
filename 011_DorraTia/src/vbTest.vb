''' <summary>
''' Reports whether Caps Lock is currently on, read from My.Computer keyboard state.
''' </summary>
Public Class vbTest
    Public Shared Function CtrlDown() As Boolean
        Return My.Computer.Keyboard.CapsLock
    End Function
End Class
