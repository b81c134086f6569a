' Stand-in for ManagedWinapi.Windows.SystemWindow (the ManagedWinapi library's wrapper of Win32
' windows), whose Win32 calls do not work here. The top-level windows it can see are this
' program's own visible forms.
Namespace ManagedWinapi.Windows

    Public Class SystemWindow
        Private ReadOnly Window As Form

        Private Sub New(Window As Form)
            Me.Window = Window
        End Sub

        Public Shared ReadOnly Property AllToplevelWindows As SystemWindow()
            Get
                Return Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso f.TopLevel).Select(Function(f) New SystemWindow(f)).ToArray()
            End Get
        End Property

        Public ReadOnly Property Title As String
            Get
                Return Window.Text
            End Get
        End Property

        ' The window just above this one; here the form opened after it stands above it. With none
        ' above, a window with no handle, as the library gives, that nothing can close.
        Public ReadOnly Property WindowAbove As SystemWindow
            Get
                Dim Windows = AllToplevelWindows
                Dim i As Integer = Array.FindIndex(Windows, Function(w) w.Window Is Window)
                Return If(i >= 0 AndAlso i < Windows.Length - 1, Windows(i + 1), New SystemWindow(Nothing))
            End Get
        End Property

        ' Asks the window to close, as WM_CLOSE does.
        Public Sub SendClose()
            If Window IsNot Nothing Then Window.Close()
        End Sub
    End Class

End Namespace
