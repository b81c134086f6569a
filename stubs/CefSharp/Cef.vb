' Stand-in for CefSharp's Cef class (start-up of the Chromium Embedded Framework) and its
' TitleChangedEventArgs; CEF does not run here. Initialize has nothing to start: the browser
' stand-in (ChromiumWebBrowser.vb) needs no engine.
Namespace CefSharp

    Public NotInheritable Class Cef
        Public Shared Function Initialize(settings As WinForms.CefSettings) As Boolean
            Return True
        End Function
    End Class

    Public Class TitleChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Title As String
        Public Sub New(title As String)
            Me.Title = title
        End Sub
    End Class

End Namespace
