' Stand-in for CefSharp.WinForms.ChromiumWebBrowser (a Chromium browser control) and its
' CefSettings; Chromium does not run here, nor is the web reached. The browser stands for the page
' it is given, the embedded web video player: it answers that page's script calls and reports
' through the page title, as the page does. "Ready" once loaded (IsLoading then False);
' "<ms>|playing" as the video time runs, "<ms>|paused", "<ms>|stopped"; "ended" at the end.
' Scripts: tbfunction_htmlVideoControl('screen', 'play' | 'playBetween', 'start,end' | 'pause' |
' 'stop' | 'seek', ms | 'currentTime', ms | 'unload') and tbfunction_pgTBObjSet('sharedActions',
' 'user', 'media|start|end') which loads a clip; others (setVolume, isLoaded) are accepted.
' The video's own length is not known here: 'play' runs to the clip end given by 'user' (with no
' clip loaded, until paused or stopped), 'playBetween' to its given end. The position runs with
' the clock; the titles come from a Forms Timer, on the UI thread.
Namespace CefSharp.WinForms

    Public Class CefSettings
        Public Property CachePath As String
    End Class

    Public Class ChromiumWebBrowser
        Inherits Control

        Public Event TitleChanged As EventHandler(Of TitleChangedEventArgs)
        Public ReadOnly Property IsLoading As Boolean = True

        Private Title As String = ""
        Private Pending As String
        Private Playing As Boolean
        Private Status As String = "paused"
        Private Pos As Long             ' ms, at StartedAt while playing
        Private StartedAt As Integer    ' Environment.TickCount
        Private ClipStart As Long
        Private ClipEnd As Long = -1
        Private EndMs As Long = -1
        Private WithEvents Clock As New Timer With {.Interval = 25}

        Public Sub New(address As String)
            BackColor = Color.Black
            Clock.Start()
        End Sub

        ' An extension method of CefSharp in the real library; a member here, as the program calls
        ' it also from files that do not import CefSharp.
        Public Sub ExecuteScriptAsync(script As String)
            For Each Call1 As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(script, "tbfunction_(\w+)\(((?:'[^']*'|[^')])*)\)")
                Dim a As New List(Of String)
                For Each Arg As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(Call1.Groups(2).Value, "'([^']*)'|[^,\s]+")
                    a.Add(If(Arg.Groups(1).Success, Arg.Groups(1).Value, Arg.Value))
                Next
                If Call1.Groups(1).Value = "htmlVideoControl" Then
                    Select Case a(1)
                        Case "play"
                            If ClipEnd >= 0 AndAlso Position >= ClipEnd Then Pos = ClipStart
                            Run(Position, ClipEnd)
                        Case "playBetween"
                            Dim b() As String = a(2).Split(","c)
                            Run(CLng(b(0)), CLng(b(1)))
                        Case "pause"
                            Halt(Position, "paused")
                        Case "stop"
                            Halt(ClipStart, "stopped")
                        Case "seek", "currentTime"
                            Pos = CLng(a(2))
                            StartedAt = Environment.TickCount
                            Pending = Pos & "|" & Status
                        Case "unload"
                            Playing = False
                            Pos = 0
                            ClipStart = 0
                            ClipEnd = -1
                    End Select
                ElseIf Call1.Groups(1).Value = "pgTBObjSet" AndAlso a(0) = "sharedActions" AndAlso a(1) = "user" Then
                    Dim c() As String = a(2).Split("|"c)
                    ClipStart = CLng(c(1))
                    ClipEnd = CLng(c(2))
                    Pos = ClipStart
                End If
            Next
        End Sub

        Private ReadOnly Property Position As Long
            Get
                Return If(Playing, Pos + (Environment.TickCount - StartedAt), Pos)
            End Get
        End Property

        Private Sub Run(FromMs As Long, ToMs As Long)
            Pos = FromMs
            StartedAt = Environment.TickCount
            EndMs = ToMs
            Playing = True
            Status = "playing"
            Pending = Pos & "|playing"
        End Sub

        Private Sub Halt(AtMs As Long, NewStatus As String)
            Pos = AtMs
            Playing = False
            Status = NewStatus
            Pending = Pos & "|" & Status
        End Sub

        Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
            If IsLoading Then
                ' The page loads once the control has its window.
                If Not IsHandleCreated Then Exit Sub
                _IsLoading = False
                Pending = "Ready"
            End If
            If Pending IsNot Nothing Then
                SetTitle(Pending)
                Pending = Nothing
            End If
            If Not Playing Then Exit Sub
            If EndMs >= 0 AndAlso Position >= EndMs Then
                Pos = EndMs
                Playing = False
                Status = "ended"
                SetTitle("ended")
            Else
                SetTitle(Position & "|playing")
            End If
        End Sub

        Private Sub SetTitle(NewTitle As String)
            If NewTitle = Title Then Exit Sub
            Title = NewTitle
            RaiseEvent TitleChanged(Me, New TitleChangedEventArgs(NewTitle))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Clock.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
