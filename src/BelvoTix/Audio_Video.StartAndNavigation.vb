' This partial Audio_Video form sets up, starts, resets and leaves an exercise that plays either
' audio or video (IsVideo), the video going through an embedded browser when IsYT is set.
' SetToAudioOrVideo and SetButtons apply colours, images and captions. The two start buttons spend
' one preview or one attempt, lock navigation through PrepButtons and pass control to StartPlayer.
' ResetToStart undoes this: it stops timers and playback, re-enables buttons from the remaining
' Previews and Attempts, and leaves through Button_Back once no attempts remain. Transition hands
' the window position and state to the Start form before this form closes.
Imports BelvoTix.Module1
Imports System.IO
Imports CefSharp.WinForms
Imports CefSharp
Imports System.Web

Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the full, quarter, half and three-quarter time labels from MediaLength in
    ''' milliseconds. Media longer than 60 seconds shows minutes and seconds from SecondsToMinSec on
    ''' truncated seconds; otherwise seconds with one decimal. Example: MediaLength 90000 gives 90
    ''' s, so the quarter mark is 22.5, truncated by Fix to 22 before formatting.
    ''' </summary>
    Private Sub ShowFractions()
        Dim MoreThanMinute As Boolean
        Dim NumSeconds As Single = MediaLength / 1000
        ' The test is strict, so media of exactly 60 seconds keeps the seconds format. The flag is
        ' set once from the full length, so all four labels share one format.
        If NumSeconds > 60 Then
            MoreThanMinute = True
        End If
        If Not MoreThanMinute Then
            Label_Seconds.Text = "0 " & GetText(93, 0, False)
            FullTime.Text = NumSeconds.ToString("N1")
        Else
            Label_Seconds.Text = GetText(2, 0, False)
            FullTime.Text = " " & SecondsToMinSec(Fix(NumSeconds))
        End If
        NumSeconds = MediaLength * 0.25 / 1000
        If Not MoreThanMinute Then
            QuarterTime.Text = NumSeconds.ToString("N1")
        Else
            QuarterTime.Text = " " & SecondsToMinSec(Fix(NumSeconds))
        End If
        NumSeconds = MediaLength * 0.5 / 1000
        If Not MoreThanMinute Then
            HalfTime.Text = NumSeconds.ToString("N1")
        Else
            HalfTime.Text = " " & SecondsToMinSec(Fix(NumSeconds))
        End If
        NumSeconds = MediaLength * 0.75 / 1000
        If Not MoreThanMinute Then
            ThreeQuarterTime.Text = NumSeconds.ToString("N1")
        Else
            ThreeQuarterTime.Text = " " & SecondsToMinSec(Fix(NumSeconds))
        End If
    End Sub

    ''' <summary>
    ''' Volume_Controls is shown modelessly as an owned form, with the wait label's background and a
    ''' volume icon matching the media type.
    ''' </summary>
    Private Sub Button_Volume_Click(sender As Object, e As EventArgs) Handles Button_Volume.Click
        Button_Volume.Cursor = Cursors.WaitCursor
        Volume_Controls.Owner = Me
        Volume_Controls.BackColor = Label_Wait.BackColor
        If IsVideo Then
            Volume_Controls.VolPic.BackgroundImage = My.Resources.Volume_Blue
        Else
            Volume_Controls.VolPic.BackgroundImage = My.Resources.Volume_Yellow
        End If
        Volume_Controls.Show()
    End Sub

    ''' <summary>
    ''' Panel_Browser is first parked off-screen at -600 and is moved in to 13 only for video with
    ''' IsYT. Both branches assign lColor, which is then applied to the blocks, buttons and labels
    ''' shared by both modes.
    ''' </summary>
    Public Sub SetToAudioOrVideo()
        Panel_Browser.Left = -600
        Dim lColor As Color
        If IsVideo Then
            Panel_RoundShape.Hide()
            Me.BackColor = Color.FromArgb(255, 128, 0)
            lColor = Color.FromArgb(64, 191, 255)
            Instructions.BackColor = Color.LemonChiffon
            Recording_Instructions.BackColor = Color.LemonChiffon
            Label_ShowMessage.BackColor = Color.LemonChiffon
            Arrow_Button.BackColor = Color.LemonChiffon
            Me.Text = "Médiacours - " & GetText(110, 0, False)
            Button_Backdrop.BackgroundImage = My.Resources.Video_Background1
            Button_Buttons_Bottom.BackgroundImage = My.Resources.Student_video
            LightOn.BackgroundImage = My.Resources.lightOn_video
            LightOff.BackgroundImage = My.Resources.lightOff_video
            DoorCoverLeft.BackgroundImage = My.Resources.BlueDoorCover
            DoorCoverRight.BackgroundImage = My.Resources.BlueDoorCover
            Arrow_Button.BackgroundImage = My.Resources.small_blue
            Button_Shadow.Show()
            VideoBase.Show()
            MyPlayer.Show()
            Button_Machine.BackgroundImage = My.Resources.Video_Machine
            Object_Base.BackgroundImage = My.Resources.Video_Scale
            If Not IsYT Then
                Panel_Browser.Left = -600
            Else
                Panel_Browser.Left = 13
            End If
        Else
            Panel_RoundShape.Show()
            Me.Text = "Médiacours - " & GetText(7, 0, False)
            Button_Shadow.Hide()
            VideoBase.Hide()
            MyPlayer.Hide()
            Me.BackColor = Color.FromArgb(192, 192, 192)
            lColor = Color.FromArgb(255, 255, 191)
            Instructions.BackColor = Color.White
            Recording_Instructions.BackColor = Color.White
            Label_ShowMessage.BackColor = Color.White
            Arrow_Button.BackColor = Color.White
            Button_Backdrop.BackgroundImage = My.Resources.Audio_Background1
            Button_Buttons_Bottom.BackgroundImage = My.Resources.Student_audio
            LightOn.BackgroundImage = My.Resources.lightOn_audio
            LightOff.BackgroundImage = My.Resources.lightOff_audio
            DoorCoverLeft.BackgroundImage = My.Resources.DoorCoverYellow
            DoorCoverRight.BackgroundImage = My.Resources.DoorCoverYellow
            Arrow_Button.BackgroundImage = My.Resources.small_cream
            Button_Machine.BackgroundImage = My.Resources.Audio_Machine
            Object_Base.BackgroundImage = My.Resources.Audio_Scale
        End If
        block1.BackColor = lColor
        block2.BackColor = lColor
        block3.BackColor = lColor
        block4.BackColor = lColor
        block5.BackColor = lColor
        block6.BackColor = lColor
        block7.BackColor = lColor
        block8.BackColor = lColor
        block9.BackColor = lColor
        block10.BackColor = lColor
        Button_Base.BackColor = lColor
        ' Setting the mouse-down, hover and border colours equal to BackColor keeps this flat
        ' button from changing look when clicked or hovered.
        Button_Base.FlatAppearance.MouseDownBackColor = lColor
        Button_Base.FlatAppearance.MouseOverBackColor = lColor
        Button_Base.FlatAppearance.BorderColor = lColor
        Button_ChangePos.BackColor = lColor
        Button_GoEnd.BackColor = lColor
        Button_Back.BackColor = lColor
        Button_GoStart.BackColor = lColor
        Button_Help2.BackColor = lColor
        Button_Next.BackColor = lColor
        Button_Pause.BackColor = lColor
        Button_Play.BackColor = lColor
        Button_PauseRecord.BackColor = lColor
        Button_Quit.BackColor = lColor
        Button_Replay.BackColor = lColor
        Button_StopRecord.BackColor = lColor
        Label_System.BackColor = lColor
        Button_Volume.BackColor = lColor
        Doors_Panel.BackColor = lColor
        Label_Branelio.BackColor = lColor
        Label_Wait.BackColor = lColor
        LeftDoor.BackColor = lColor
        RightDoor.BackColor = lColor
    End Sub

    ''' <summary>
    ''' Stores Left, Top and LastWindowState (1 for maximized, 0 otherwise) in shared fields so
    ''' Start opens at the same place and size. FrontDoor covers the whole form in the mode's
    ''' background colour, and Me.Update paints it before Start is shown and this form is closed.
    ''' </summary>
    Private Sub Transition()
        Transitioning = True
        TheLeft = Me.Left
        TheTop = Me.Top
        If Me.WindowState = FormWindowState.Maximized Then
            LastWindowState = 1
        Else
            LastWindowState = 0
        End If
        If IsVideo Then
            FrontDoor.BackColor = Color.FromArgb(255, 128, 0)
        Else
            FrontDoor.BackColor = Color.FromArgb(192, 192, 192)
        End If
        FrontDoor.BringToFront()
        FrontDoor.Width = Me.Width
        FrontDoor.Height = Me.Height
        FrontDoor.Show()
        Me.Update()
        Dim p As New Point(TheLeft, TheTop)
        Start.Location = p
        Start.ShowInTaskbar = True
        Start.Opacity = 1
        Start.Show()
        If LastWindowState = 1 Then
            Start.WindowState = FormWindowState.Maximized
        Else
            Start.WindowState = FormWindowState.Normal
        End If
        Start.Update()
        Me.Close()
    End Sub

    'IsVideo = True: video; False: audio

    Private Sub Button_Quit_Click(sender As Object, e As EventArgs) Handles Button_Quit.Click
        ' Quitting goes ahead only when the answer equals the GetText(117) caption; any other
        ' result cancels. QuitExercise and CloseStart are set before Start is closed.
        Dim result As String = ShowRequest(GetText(5, 0, False), GetText(117, 0, False), GetText(70, 0, False), "", False, 0)
        If result <> GetText(117, 0, False) Then Exit Sub
        QuitExercise = True
        CloseStart = True
        Start.Close()
    End Sub

    ''' <summary>
    ''' Preview run: uses up one of Previews and sets Preview before StartPlayer begins from the
    ''' start.
    ''' </summary>
    Private Sub Button_Start1_Click(sender As Object, e As EventArgs) Handles Button_Start1.Click
        Button_Start1.Cursor = Cursors.WaitCursor
        Me.Cursor = Cursors.WaitCursor
        MakeFolder()
        Previews -= 1
        PrepButtons()
        Preview = True
        FromStart = True
        StartPlayer()
    End Sub

    ''' <summary>
    ''' Graded run: uses up one of Attempts and marks the exercise as started.
    ''' </summary>
    Private Sub Button_Start2_Click(sender As Object, e As EventArgs) Handles Button_Start2.Click
        Button_Start2.Cursor = Cursors.WaitCursor
        Me.Cursor = Cursors.WaitCursor
        MakeFolder()
        ExerciseStarted = True
        Attempts -= 1
        PrepButtons()
        ' For Dtype 2 or 4 the play, pause and go-to buttons are hidden during an attempt.
        ' ResetToStart enables some of them again.
        If Dtype = 2 Or Dtype = 4 Then
            Button_Play.Hide()
            Button_Pause.Hide()
            Button_GoStart.Hide()
            Button_GoEnd.Hide()
        End If
        Preview = False
        FromStart = True
        StartPlayer()
    End Sub

    ''' <summary>
    ''' Disables both start buttons and the quit, back and help buttons while media plays.
    ''' ResetToStart re-enables them.
    ''' </summary>
    Private Sub PrepButtons()
        Button_Start1.Enabled = False
        Button_Start2.Enabled = False
        Button_Start1.Image = My.Resources.start2
        Button_Start2.Image = My.Resources.start2
        Button_Quit.Enabled = False
        Button_Back.Enabled = False
        Button_Help2.Enabled = False
    End Sub

    ''' <summary>
    ''' Waits 500 ms only when it has just created MyExerciseFolder; an existing folder returns at
    ''' once.
    ''' </summary>
    Private Sub MakeFolder()
        If Not Directory.Exists(MyExerciseFolder) Then
            Directory.CreateDirectory(MyExerciseFolder)
            Sleep(500)
        End If
    End Sub

    ''' <summary>
    ''' Stops the load and preview timers, the progress display and recording before stopping
    ''' playback. Playback is stopped either through the media player or, for IsYT, through a script
    ''' call in the browser, which also rewinds MSecs to StartPos.
    ''' </summary>
    Private Sub ResetToStart()
        Timer_EndLoad.Stop()
        EndProgress2()
        EndRecord()
        EnableButtons()
        Timer_TaskPreview.Stop()
        If Not IsYT Then
            Timer_Media.Stop()
            MyPlayer.Ctlcontrols.stop()
        Else
            Timer_Media2.Stop()
            Browser.ExecuteScriptAsync("tbfunction_htmlVideoControl('screen', 'stop');")
            MSecs = StartPos
        End If
        ShowButtonHide(True)
        Button_Start1.Cursor = Cursors.Hand
        Button_Start2.Cursor = Cursors.Hand
        ' Start1 comes back only while previews remain. For Dtype 2 or 4, play and change-position
        ' are re-enabled while pause and go-to-start stay off.
        If Previews > 0 Then
            Button_Start1.Enabled = True
            Button_Start1.Image = My.Resources.start1
            If Dtype = 2 Or Dtype = 4 Then
                Button_Play.Enabled = True
                If AllowGoEnd Then Button_GoEnd.Enabled = True
                Button_Pause.Enabled = False
                Button_GoStart.Enabled = False
                Button_ChangePos.Enabled = True
                Button_ChangePos.Cursor = Cursors.Hand
            End If
        Else
            Button_Start1.Enabled = False
            Button_Start1.Image = My.Resources.start2
        End If
        ' Start2 comes back while attempts remain. A finished exercise also shows Replay.
        If Attempts > 0 Then
            If ExerciseFinished Then
                Button_Replay.Show()
                Started = False
            End If
            Button_Start2.Enabled = True
            Button_Start2.Cursor = Cursors.Hand
            Button_Start2.Image = My.Resources.start1
        Else
            Button_Start2.Enabled = False
            Button_Start2.Image = My.Resources.start2
        End If
        Button_Quit.Enabled = True
        Button_Back.Enabled = True
        Button_Help2.Enabled = True
        Button_Play.Enabled = True
        Button_Pause.Enabled = False
        Button_GoStart.Enabled = False
        If AllowGoEnd Then Button_GoEnd.Enabled = True
        Panel_ShowTask.Hide()
        Label_ShowMessage_Shadow.Hide()
        Label_ShowMessage.Hide()
        Replay = False
        Started = False
        FromStart = True
        SkipTrigger = False
        Counter = 0
        StartActivityTime = 0
        StopActivityTime = 0
        MSecs = StartPos
        ' A volume left at zero is restored to 50 so the next run is audible.
        If CurrentVolume = 0 Then
            CurrentVolume = 50
            MyPlayer.settings.volume = CInt(CurrentVolume)
        End If
        If Not IsYT Then
            ' For FLV media the URL is cleared and reassigned, which reloads the file in the
            ' player.
            If FLV Then
                Dim s As String = MyPlayer.URL
                MyPlayer.URL = Nothing
                MyPlayer.URL = s
            End If
        Else
            ResetDone(0)
        End If
        Button_Mask.Hide()
        Marker.Show()
        Button_ChangePos.Show()
        MSecs = StartPos
        Marker.Left = ScaleUp(70, False)
        Button_ChangePos.Left = ScaleUp(40, False)
        Me.Cursor = Cursors.Default
        ' With no attempts left, the player URL is cleared and Button_Back.PerformClick runs
        ' Button_Back_Click. That may ask for confirmation and then calls Transition.
        If Attempts = 0 Then
            MyPlayer.URL = Nothing
            Button_Back.PerformClick()
        End If
        ' Docs works as a one-shot flag: the message appears once and the flag is cleared.
        If Docs Then
            Docs = False
            ShowRequest(GetText(20, 1, False), "", "", "", False, 0)
        End If
    End Sub

    Private Sub Button_Help2_Click(sender As Object, e As EventArgs) Handles Button_Help2.Click
        ShowHelp()
    End Sub

    Private Sub Button_Help3_Click(sender As Object, e As EventArgs)
        ShowHelp()
    End Sub

    ''' <summary>
    ''' Places the hover instructions by the button's parent. Buttons in the top or bottom panel get
    ''' ToLeft and fixed scaled offsets of 247 or 461. Others place the text 20 scaled pixels to the
    ''' right of the button. Members of sender are reached late-bound, which requires Option Strict
    ''' Off.
    ''' </summary>
    Private Sub Shared_MouseEnter2(sender As Object, e As EventArgs) Handles Button_Help2.MouseEnter, Button_Quit.MouseEnter, Button_PauseRecord.MouseEnter, Button_Replay.MouseEnter, Button_ChangePos.MouseEnter, Button_Volume.MouseEnter, Button_Back.MouseEnter
        If Instructions.Visible Then Exit Sub
        Dim LeftPos As Integer
        Dim TopPos As Integer
        If sender.Parent.Name = "Panel_Buttons_Top" Then
            ToLeft = True
            LeftPos = sender.left + sender.Parent.Left
            TopPos = sender.Top + ScaleUp(247, True)
        ElseIf sender.Parent.Name = "Panel_Buttons_Bottom" Then
            ToLeft = True
            LeftPos = sender.left + sender.Parent.Left
            TopPos = sender.Top + ScaleUp(461, True)
        Else
            ToLeft = False
            LeftPos = sender.left + sender.width + ScaleUp(20, False)
            TopPos = sender.Top + (sender.Parent.Top + ScaleUp(20, True))
        End If
        ' Button_Replay ignores the computed position and places its text just above and to the
        ' right of the button.
        If sender.Name <> "Button_Replay" Then
            ShowInstructions2(sender.Name, TopPos, LeftPos)
        Else
            ShowInstructions2(sender.Name, sender.Top - ScaleUp(20, True), sender.Left + ScaleUp(70, False))
        End If
    End Sub

    ''' <summary>
    ''' InstructionsList entries hold "name;textId". FindString with -1 searches from the first item
    ''' for an entry starting with ObjectName, and the second field is parsed as the GetText id.
    ''' Each hovered button name therefore needs a matching entry.
    ''' </summary>
    Private Sub ShowInstructions2(ObjectName As String, TopPos As Integer, LeftPos As Integer)
        Dim MyArray() As String
        Dim Index As Integer = InstructionsList.FindString(ObjectName, -1)
        Dim DelimitedString As String = InstructionsList.Items(Index)
        Dim MyString As String
        MyArray = DelimitedString.Split(";")
        MyString = MyArray(1)
        MyString = GetText(CInt(MyString), 1, False)
        ' Setting Text raises TextChanged, so FitWrappedLines runs synchronously before Width and
        ' Height are read for positioning below.
        Instructions.Text = MyString
        Instructions.Top = TopPos
        If Not ToLeft Then
            Instructions.Left = LeftPos
        Else
            Instructions.Left = LeftPos - ScaleUp(10, False)
            ' When placing to the left, the label is stepped one pixel at a time until its right
            ' edge lies more than 10 scaled pixels left of LeftPos.
            If Instructions.Left + Instructions.Width > LeftPos Then
                Do Until Instructions.Left + Instructions.Width < LeftPos - ScaleUp(10, False)
                    Instructions.Left = Instructions.Left - 1
                Loop
            End If
        End If
        ' Steps the label upward until its bottom is above the form height minus 35 scaled pixels.
        If Instructions.Top + Instructions.Height > Me.Height - ScaleUp(35, True) Then
            Do Until Instructions.Top + Instructions.Height < Me.Height - ScaleUp(35, True)
                Instructions.Top = Instructions.Top - 1
            Loop
        End If
        ' The shadow is brought to the front first and the label second, so the label sits on top.
        ' The shadow has the label's size and is offset 3 pixels right and 4 down.
        Instructions_Shadow.BringToFront()
        Instructions.BringToFront()
        Instructions_Shadow.Width = Instructions.Width
        Instructions_Shadow.Height = Instructions.Height
        Instructions_Shadow.Left = Instructions.Left + ScaleUp(3, False)
        Instructions_Shadow.Top = Instructions.Top + ScaleUp(4, True)
        Instructions.Show()
        Instructions_Shadow.Show()
    End Sub

    Private Sub WrappingLabel_TextChanged(sender As Object, e As EventArgs) Handles Instructions.TextChanged, Label_ShowMessage.TextChanged
        FitWrappedLines(sender)
    End Sub

    ''' <summary>
    ''' Pressing any listed button hides the hover text, so it does not stay over the control being
    ''' used.
    ''' </summary>
    Private Sub Shared_MouseDown(sender As Object, e As EventArgs) Handles Button_Help2.MouseDown, Button_Quit.MouseDown, Button_Play.MouseDown, Button_Pause.MouseDown, Button_GoStart.MouseDown, Button_GoEnd.MouseDown, Button_Start1.MouseDown, Button_Start2.MouseDown, Button_PauseRecord.MouseDown, Button_Replay.MouseDown, Button_Volume.MouseDown, Button_Back.MouseDown
        Instructions_Shadow.Hide()
        Instructions.Hide()
    End Sub

    Private Sub Shared_MouseLeave(sender As Object, e As EventArgs) Handles Button_Help2.MouseLeave, Button_Quit.MouseLeave, Button_Play.MouseLeave, Button_Pause.MouseLeave, Button_GoStart.MouseLeave, Button_GoEnd.MouseLeave, Button_Start1.MouseLeave, Button_Start2.MouseLeave, Button_PauseRecord.MouseLeave, Button_Replay.MouseLeave, Button_Volume.MouseLeave, Button_Back.MouseLeave, Button_ChangePos.MouseLeave
        Instructions_Shadow.Hide()
        Instructions.Hide()
    End Sub

    ''' <summary>
    ''' Applies the localised captions, including the close button on the Pad form.
    ''' </summary>
    Public Sub SetButtons()
        Label_Seconds.Text = GetText(2, 0, False)
        Label_System.Text = GetText(64, 0, False)
        Button_Help2.Text = GetText(45, 0, False)
        Button_Volume.Text = GetText(111, 0, False)
        Button_Quit.Text = GetText(82, 0, False)
        Pad.Button_ClosePad.Text = GetText(17, 0, False)
        Button_Back.Text = GetText(9, 0, False)
        Button_PauseRecord.Text = GetText(75, 0, False)
        Button_StopRecord.Text = GetText(99, 0, False)
        Recording_Instructions.Text = GetText(108, 0, False)
    End Sub

    ''' <summary>
    ''' AudioPaused is read from SoundPlayer.Visible before the player panel is hidden. The answer
    ''' that equals GetText(70) starts recording. Any other answer records the current item and
    ''' resumes playback from MSecs instead of from the start.
    ''' </summary>
    Private Sub Button_Next_Click(sender As Object, e As EventArgs) Handles Button_Next.Click
        Dim AudioPaused As Boolean
        If SoundPlayer.Visible Then AudioPaused = True
        Button_PlayerShadow.Hide()
        Panel_Player.Hide()
        Dim Response As String
        If TimesAllowed > 0 Then
            ' When TimesAllowed is positive, the count is added to the prompt text.
            Response = ShowRequest(GetText(35, 0, False) & " " & GetText(121, 0, False) & " " & TimesAllowed & " " & GetText(6, 0, False), GetText(117, 0, False), GetText(70, 0, False), "", False, 0)
        Else
            Response = ShowRequest(GetText(35, 0, False), GetText(117, 0, False), GetText(70, 0, False), "", False, 0)
        End If

        If Response = GetText(70, 0, False) Then
            Button_StopRecord.Show()
            Button_PauseRecord.Show()
            ' The record buttons are painted before the modal message. After a 500 ms pause,
            ' RecStart stamps the tick count just before StartRecord.
            Me.Update()
            ShowRequest(GetText(18, 0, False), "&OK", "", "", False, 0)
            Sleep(500)
            Button_PauseRecord.Enabled = True
            LightOn.Show()
            RecStart = System.Environment.TickCount
            StartRecord()
        Else
            Dim Item As Integer
            ' If the current trigger's second field is 4, that trigger's fourth field is used;
            ' otherwise the next trigger's fourth field is used.
            If GetTrigger(Counter, 2) = 4 Then
                Item = GetTrigger(Counter, 4)
            Else
                Item = GetTrigger(Counter + 1, 4)
            End If
            SoundPlayer.URL = Nothing
            If Not AudioPaused Then
                ' CByte throws if Item falls outside 0 to 255. The second argument passes whether
                ' SoundPlayer was visible when Next was clicked.
                RecordMP3(CByte(Item), False)
            Else
                RecordMP3(CByte(Item), True)
            End If
            FromStart = False
            StartPlayer()
        End If
    End Sub

    Private Sub Button_Back_Click(sender As Object, e As EventArgs) Handles Button_Back.Click
        ' Confirmation is asked only when the exercise folder exists and the exercise is
        ' unfinished. Leaving requires the answer equal to GetText(82); any other answer keeps the
        ' form open.
        If Directory.Exists(MyExerciseFolder) And Not ExerciseFinished Then
            Dim Response As String = ShowRequest(GetText(11, 0, False), GetText(82, 0, False), GetText(13, 0, False), "", False, 0)
            If Response <> GetText(82, 0, False) Then Exit Sub
        End If
        Transition()
    End Sub

End Class
