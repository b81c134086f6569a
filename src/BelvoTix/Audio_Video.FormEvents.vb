' Hosts an embedded Chromium browser alongside a sound player and a video player, creating the
' Chromium runtime only when the shared CefInit flag is still false. The browser's page title
' doubles as a message channel: a "title|status" pair updates MyTitle and MyStatus, while "ended"
' marks playback as stopped. Load restores the saved position from TheLeft and TheTop, which
' LocationChanged keeps current, sizes the controls and resets the exercise flags. Closing may ask
' for confirmation on an unfinished exercise and also closes Start unless a transition is under
' way.
Imports System.IO
Imports AxWMPLib
Imports CefSharp.WinForms
Imports CefSharp

Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form

    Dim TriggersDone(100) As Boolean
    Dim Triggers(100, 4) As String


    Private WithEvents Browser As ChromiumWebBrowser

    Public Sub New()
        InitializeComponent()
        ' CefSharp allows Cef.Initialize only once per process, so later instances of this form
        ' skip it and reuse the running runtime.
        If Not CefInit Then
            CefInit = True
            Dim Settings = New CefSettings()
            Settings.CachePath = ProgDataFolder + "\branelio\GPUCache"
            Cef.Initialize(Settings)
        End If
        Browser = New ChromiumWebBrowser("https://www.branelio.example/embeddedplayer/") With {
            .Dock = DockStyle.Fill
        }
        Panel_Browser.Controls.Add(Browser)
    End Sub

    Private Sub Browser_TitleChanged(sender As Object, e As CefSharp.TitleChangedEventArgs) Handles Browser.TitleChanged

        MyTitle = e.Title
        ' Example: the title "Clip|playing" gives MyTitle "Clip" and MyStatus "playing"; any third
        ' segment is ignored.
        If InStr(MyTitle, "|") > 0 Then
            Dim Title() As String = MyTitle.Split("|"c)
            MyTitle = Title(0)
            MyStatus = Title(1)
        Else
            If MyTitle = "ended" Then
                Stopped = True
                ' For YouTube playback, the end also allows jumping to the end and rewinds MSecs
                ' to StartPos.
                If IsYT Then
                    AllowGoEnd = True
                    MSecs = StartPos   'For youtube only
                End If
            End If
        End If


    End Sub

    Private Sub Audio_Video_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' When a quit or shutdown is already flagged, the close is cancelled without asking, but
        ' the jump to EndSub still closes the tool windows and Start.
        If QuitExercise = True Or ShutDown = True Then
            e.Cancel = True
            GoTo EndSub
        End If
        ' Back (Transition) has already asked before closing.
        If Directory.Exists(MyExerciseFolder) And Not Transitioning Then
            If ExerciseFinished = False Then
                Dim quit As String = ShowRequest(GetText(11, 0, False), GetText(82, 0, False), GetText(13, 0, False), "", False, 0)
                ' Only an answer equal to text 82 lets the close continue; any other answer
                ' cancels it.
                If quit <> GetText(82, 0, False) Then       'if not stay...
                    e.Cancel = True
                    Exit Sub
                End If
                'activates the parts that need it!
                QuitExercise = True
                CloseStart = True
                BelvoTix.Start.Close()
            End If
        End If
EndSub:

        If LangTool.Visible Then LangTool.Close()
        If WebTool.Visible Then WebTool.Close()

        If Not Transitioning Then
            Start.Close()
        End If

    End Sub

    Private Sub Audio_Video_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim aTop As Integer
        Dim aLeft As Integer

        Dim m As New Point(TheLeft, TheTop)
        Location = m


        LightOn.Width = LightOn.Height
        LightOff.Width = LightOff.Height

        If Screen.PrimaryScreen.Bounds.Height < 770 Then Me.Height = 735

        MinimizeBox = True

        SoundPlayer.Left = ScaleUp(36, False)
        SoundPlayer.Top = ScaleUp(121, True)

        SoundPlayer.Width = ScaleUp(229, False)
        SoundPlayer.Height = ScaleUp(45, True)


        ScaleStart = ScaleUp(70, False)

        ClosedDoorSize = LeftDoor.Width

        aLeft = ScaleUp(8, False)
        aTop = ScaleUp(8, True)

        ' The player is inset by the scaled margin on every side, so a margin of 8 makes it 16
        ' narrower and 16 shorter than VideoBase.
        MyPlayer.Width = VideoBase.Width - aLeft * 2
        MyPlayer.Height = VideoBase.Height - aTop * 2
        MyPlayer.Left = VideoBase.Left + aLeft
        MyPlayer.Top = VideoBase.Top + aTop

        Panel_RoundShape.Height = ScaleUp(340, True)
        Panel_RoundShape.Width = Button_RoundShape.Height
        Panel_RoundShape.Top = Start.Label_Click.Bottom + ScaleUp(2, True)


        Button_RoundShape.Size = New System.Drawing.Size(Panel_RoundShape.Width, Panel_RoundShape.Height)
        Label_Branelio.Left = Panel_RoundShape.Width / 5.81818181818182
        Label_System.Left = Panel_RoundShape.Width / 8.42105263157895
        Label_System.Left += 4

        If LastWindowState = 1 Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If

        EndStop = 727
        FromStart = True

        SetButtons()
        Preview = True
        ExerciseStarted = False
        ExerciseFinished = False
        MyCountDown = -5000

    End Sub

    Private Sub Audio_Video_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        TheLeft = Me.Left
        TheTop = Me.Top

    End Sub

    Private Sub Audio_Video_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Transitioning = False
        ' The sound-player timer starts only when ASPlayerRun is false.
        If Not ASPlayerRun Then Timer_RunSoundPlayer.Start()
    End Sub
End Class
