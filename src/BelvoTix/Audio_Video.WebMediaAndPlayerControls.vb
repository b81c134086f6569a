' Runs the exercise form's media playback, either through a Windows Media Player control or
' through script calls into a browser page when IsYT is set, and times exercise activities against
' the media clock. Timer_Media2_Tick is the per-tick loop on the browser path, and StartPlayer
' starts that timer in its IsYT branch. The tick reads the media time into MSecs, runs the
' countdown, starts and stops recording or writing at tick-count deadlines, fires triggers in
' order, and moves the position marker. Dragging the handle, GoEnd and GoStart convert between
' marker pixels and milliseconds with PositionFromTime and TimeFromPosition, then resynchronise
' Counter and TriggersDone through ResetCounter and ResetDone. MSecs, Counter, TriggersDone,
' AutoStop and FromStart are shared by all these paths, so a seek must update MSecs before
' ResetCounter runs.
Imports WMPLib
Imports System.IO
Imports System.ComponentModel
Imports CefSharp

Partial Public Class Audio_Video
    Inherits Form

    ''' <summary>
    ''' Each tick does its work in a fixed order: media time, then countdown or file signals, then
    ''' the activity start deadline, the stop deadline, first-play UI, the end check, AutoStop,
    ''' trigger advance and marker move. The end check exits early, so the trigger and marker steps
    ''' are skipped on that tick.
    ''' </summary>
    Private Sub Timer_Media2_Tick(sender As Object, e As EventArgs) Handles Timer_Media2.Tick
        '*****************************************************************************************************
        'declarations
        '*****************************************************************************************************
        Dim mySeconds As Integer
        Dim FoundMatch As Boolean

        '*****************************************************************************************************
        'procedure
        '*****************************************************************************************************
        If IsNumeric(MyTitle) Then
            MSecs = CLng(MyTitle)
        End If


        ' MyCountDown holds the milliseconds left, and -5000 is the sentinel for no countdown,
        ' which routes the tick into the file-signal branch below.
        If MyCountDown > 0 Then
            ' While paused, the wall clock drives the countdown. While playing, media time (MSecs)
            ' drives it, so it freezes if the media stalls. Either way it moves at most 1000 ms
            ' per tick, and only after StartTime passes, or at once when a StartTime from the
            ' wall clock lies more than a second past the media time (playback resumed).
            If MyStatus = "paused" Then
                Dim tc As Long = Environment.TickCount
                If MyCountDown <> -5000 And tc > StartTime Then
                    MyCountDown = MyCountDown - 1000
                    ' mySeconds keeps its default of 0 once the count is negative. For example,
                    ' 3000 becomes 2000 and the label shows "2".
                    If MyCountDown > -1 Then mySeconds = CInt(MyCountDown / 1000)
                    CountDown.Text = CStr(mySeconds)
                    StartTime = tc + 1000
                End If
            ElseIf MyCountDown <> -5000 And (MSecs > StartTime Or StartTime > MSecs + 1000) Then
                MyCountDown = MyCountDown - 1000
                If MyCountDown > -1 Then mySeconds = CInt(MyCountDown / 1000)
                CountDown.Text = CStr(mySeconds)
                StartTime = MSecs + 1000
            End If
        ElseIf MyCountDown <> -5000 Then
            MyCountDown = -5000
            PausePlayer()
            Sleep(1000)
            CloseDoors()
            If Recording Then
                If Replay = False Then
                    LightOn.Show()
                    StartRecord()
                    ' The recording length is bounded by a tick-count deadline that the
                    ' StopActivityTime block further down handles on a later tick.
                    StopActivityTime = Environment.TickCount + TimeAllowed
                Else
                    PausePlayer()
                    Timer_Media2.Stop()
                    ' The replay recording number comes from column 4 of the current trigger when
                    ' Repetition is set, otherwise from the next trigger.
                    If Repetition Then
                        ReplayNumber = GetTrigger(Counter, 4)
                    Else
                        ReplayNumber = GetTrigger(Counter + 1, 4)
                    End If
                    ' The file name is the exercise folder, text 86, a space, the number and
                    ' ".mp3". The URL is only assigned when it differs, so the file already loaded
                    ' is not set again.
                    If Not SoundPlayer.URL = MyExerciseFolder & "\" & GetText(86, 0, True) & " " & ReplayNumber & ".mp3" Then
                        SoundPlayer.URL = MyExerciseFolder & "\" & GetText(86, 0, True) & " " & ReplayNumber & ".mp3"
                    End If
                    PlayResponse = 1
                    SoundPlayer.Ctlcontrols.play()
                End If
            Else
                If Replay = False Then
                    Dim WriteNumber As Byte
                    ' When column 2 of the current trigger is 5, that trigger's column 3 gives the
                    ' file number; otherwise the next trigger's does.
                    If GetTrigger(Counter, 2) = 5 Then
                        WriteNumber = GetTrigger(Counter, 3)
                    Else
                        WriteNumber = GetTrigger(Counter + 1, 3)
                    End If
                    ' This name pattern (text 116, a space, the number, ".rtf") is the same one
                    ' the replay branches load, so a replay opens the file written here.
                    Pad.FileToSave = MyExerciseFolder & "\" & GetText(116, 0, True) & " " & WriteNumber & ".rtf"
                    Pad.NoConfirmation = True
                    Pad.Button_ClosePad.Hide()
                    Pad.Height = ScaleUp(390, True)
                    Pad.Top = ScaleUp(250, True)
                    Pad.Opacity = 1
                    ' Milliseconds are truncated to whole seconds, so a TimeAllowed of 90500 gives
                    ' 90.
                    WritingTime = Fix(TimeAllowed / 1000)
                    Dim min_sec As String = SecondsToMinSec(WritingTime)
                    ShowWritingTime(min_sec)
                    ' The transport and position controls are disabled while the pad is open, so
                    ' the media position cannot be moved during writing.
                    Button_Play.Enabled = False
                    Button_GoEnd.Enabled = False
                    Button_GoStart.Enabled = False
                    Button_ChangePos.Enabled = False
                    Pad.Owner = Me
                    Pad.Show()
                    Sleep(500)
                    Timer_Writing.Enabled = True
                Else
                    Timer_Media2.Stop()
                    PausePlayer()
                    Dim ReadNumber As Byte
                    ' If reading the current trigger throws, the next trigger's number is used
                    ' instead.
                    Try
                        ReadNumber = GetTrigger(Counter, 3)
                    Catch ex As Exception
                        ReadNumber = GetTrigger(Counter + 1, 3)
                    End Try

                    Pad.RichTextBox_Pad.LoadFile(MyExerciseFolder & "\" & GetText(116, 0, True) & " " & ReadNumber & ".rtf")
                    Pad.RichTextBox_Pad.ReadOnly = True
                    Pad.Timer_Replay.Start()
                    Pad.Height = ScaleUp(390, True)
                    Pad.Top = ScaleUp(250, True)
                    Pad.Opacity = 1
                    Pad.Owner = Me
                    Pad.Show()
                End If
            End If
        Else
            ' While no countdown is running, files in this machine's folder act as commands:
            ' pause.ini pauses playing media and restart.ini resumes it. Each file is deleted
            ' before it is acted on, and delete errors are ignored.
            If File.Exists(saverep & "machines\" & ComputerName & "\pause.ini") Then
                Try
                    File.Delete(saverep & "machines\" & ComputerName & "\pause.ini")
                Catch ex As Exception
                End Try
                If MyStatus = "playing" Then
                    PausePlayer()
                End If
            End If

            If File.Exists(saverep & "machines\" & ComputerName & "\restart.ini") Then
                Try
                    File.Delete(saverep & "machines\" & ComputerName & "\restart.ini")
                Catch ex As Exception
                End Try
                ' A restart only happens when not already playing. Because FromStart is False,
                ' play resumes from the current position.
                If MyStatus <> "playing" Then
                    FromStart = False
                    StartPlayer()
                End If
            End If
        End If

        ' StartActivityTime is a tick-count deadline, and 0 means none. It is cleared before
        ' acting so the activity starts only once.
        If StartActivityTime > 0 AndAlso Environment.TickCount > StartActivityTime Then
            StartActivityTime = 0
            If Recording Then
                If Preview = False Then
                    If Replay = False Then
                        StartUnlimitedRecord()  '--> Will be overwritten below if TimesAllowed < 2
                    Else
                        PausePlayer()
                        If Repetition Then
                            ReplayNumber = GetTrigger(Counter, 4)
                        Else
                            ReplayNumber = GetTrigger(Counter + 1, 4)
                        End If
                        If Not SoundPlayer.URL = MyExerciseFolder & "\" & GetText(86, 0, True) & " " & ReplayNumber & ".mp3" Then
                            SoundPlayer.URL = MyExerciseFolder & "\" & GetText(86, 0, True) & " " & ReplayNumber & ".mp3"
                        End If
                        PlayResponse = 1
                        SoundPlayer.Ctlcontrols.play()
                    End If

                Else
                    ' Previews run only for Dtype below 3. TaskIsTimed selects the timed variant
                    ' and is cleared once used.
                    If Dtype < 3 Then
                        If TaskIsTimed = False Then
                            TaskPreview(1)  'Play audio
                        Else
                            TaskIsTimed = False
                            TaskPreview(2)  'Play text file
                        End If
                    End If
                End If
            Else
                If Preview = False Then
                    If Replay = False Then
                        StartUnlimitedWrite()
                    Else
                        Timer_Media.Enabled = False
                        PausePlayer()
                        ' This branch always takes the file number from the next trigger, unlike
                        ' the countdown replay branch above, which can use the current one.
                        Dim ReplayFileNumber As Byte = GetTrigger(Counter + 1, 3)
                        Pad.RichTextBox_Pad.LoadFile(MyExerciseFolder & "\" & GetText(116, 0, True) & " " & ReplayFileNumber & ".rtf")
                        Pad.RichTextBox_Pad.ReadOnly = True
                        Pad.Timer_Replay.Start()
                        Pad.Height = ScaleUp(390, True)
                        Pad.Top = ScaleUp(250, True)
                        Pad.Opacity = 1
                        Pad.WritingTime = Fix(TimeAllowed / 1000)
                        Pad.Timer_Writing.Start()
                        ' ShowDialog is modal, so this handler waits here until the pad closes.
                        Pad.ShowDialog()
                    End If

                Else
                    If Dtype < 3 Then
                        If TaskIsTimed = False Then
                            TaskPreview(3)  'Write
                        Else
                            TaskIsTimed = False
                            TaskPreview(4)  'Write Delay
                        End If
                    End If
                End If

            End If

        End If

        ' StopActivityTime works like the start deadline: tick-count based, 0 for none, and
        ' cleared before acting.
        If StopActivityTime > 0 AndAlso Environment.TickCount > StopActivityTime Then
            StopActivityTime = 0
            '------
            If Recording Then
                LightOn.Hide()
                Update()
                EndRecord() 'LightOn.Hide() is in EndRecord
                ' When TimesAllowed is not -1 and below 2, the recording is saved as a numbered
                ' MP3 and playback resumes. Any other value, including -1, hands off to the
                ' background worker with TaskNo 2 under a wait cursor.
                If TimesAllowed <> -1 And TimesAllowed < 2 Then    'it's random
                    Dim RecordNumber As Integer
                    ' When column 2 of the current trigger is 4, that trigger's column 4 numbers
                    ' the recording; otherwise the next trigger's does.
                    If GetTrigger(Counter, 2) = 4 Then
                        RecordNumber = GetTrigger(Counter, 4)
                    Else
                        RecordNumber = GetTrigger(Counter + 1, 4)
                    End If
                    RecordMP3(RecordNumber, False)
                    FromStart = False
                    StartPlayer()
                Else    'Unlimited
                    TaskNo = 2 'Write audio
                    Application.UseWaitCursor = True
                    BackgroundWorker_PlayRecord.RunWorkerAsync()
                End If
            Else
                Panel_TextDisplay.Hide()
                FromStart = False
                StartPlayer()
            End If
        End If

        ' On the first playing tick after a start, AMPlayerRun guards the one-time cleanup:
        ' progress ends, buttons are re-enabled and the instructions are hidden.
        If Started And MyStatus = "playing" Then
            If Label_ShowMessage.Visible Then
                Panel_ShowTask.Hide()
                Label_ShowMessage.Hide()
                Label_ShowMessage_Shadow.Hide()
                Update()
            End If
            If AMPlayerRun = False Then
                AMPlayerRun = True
                EndProgress2()
                EnableButtons()
                Instructions.Hide()
                Instructions_Shadow.Hide()
                Cursor = Cursors.Default
            End If
            If Cursor.Current = Cursors.WaitCursor Then
                Button_Start1.Cursor = Cursors.Hand
                Button_Start2.Cursor = Cursors.Hand
                Button_Play.Cursor = Cursors.Hand
                Cursor = Cursors.Default
            End If
        ElseIf MyStatus = "stopped" Then
            ResetToStart()
        End If

        ' Reaching EndPos or being stopped resets to the start and leaves before any trigger can
        ' fire.
        If MSecs >= EndPos Or Stopped = True Then
            ResetToStart()
            Exit Sub
        End If

        If MyStatus = "playing" Then
            ' GoEnd and SetMediaPositionToMarker set AutoStop and then play. The first playing
            ' tick pauses the media here and places Counter from the marker's time.
            If AutoStop = True Then
                AutoStop = False
                PausePlayer()
                Timer_Media2.Stop()
                FromStart = False
                Button_ChangePos.Left = Marker.Left - ScaleUp(30, False)
                Dim TimeNow As Long = CLng(TimeFromPosition(Marker.Left))
                If TimeNow > 0 Then Started = True
                ' Counter becomes the index before the first trigger later than TimeNow. With
                ' triggers at 1000, 5000 and 9000 (indexes 0 to 2) and TimeNow 6000, index 2
                ' matches and Counter is 1. When no trigger is later, Counter is TriggerTotal.
                Dim idx As Integer
                For idx = 0 To TriggerTotal
                    If GetTrigger(idx, 1) > TimeNow Then
                        Counter = idx - 1
                        FoundMatch = True
                        Exit For
                    End If
                Next idx
                If FoundMatch = False Then Counter = TriggerTotal
                Cursor = Cursors.Default
                Button_ChangePos.Cursor = Cursors.Hand
                ' The drag handle is only re-enabled for Dtype 2 or 4.
                If Dtype = 2 Or Dtype = 4 Then Button_ChangePos.Enabled = True
                Exit Sub
            End If
            Dim NextTriggerTime As Integer
            ' At most one trigger advances per tick, and only while Counter is within 0 to
            ' TriggerTotal-1. If MSecs passes two trigger times at once, the second fires on the
            ' next tick. TriggersDone keeps a trigger from running DoAction twice.
            If Counter >= 0 AndAlso Counter < TriggerTotal Then
                NextTriggerTime = GetTrigger(Counter + 1, 1)
                If MSecs > NextTriggerTime Then
                    Counter = Counter + 1
                    If TriggersDone(Counter) = False Then
                        TriggersDone(Counter) = True
                        DoAction()
                    End If
                End If
            End If

        End If
        ' The marker only moves while its pixel lies strictly between 69 and EndStop.
        Dim TargetPos As Integer = PositionFromTime(MSecs)
        If TargetPos < EndStop And TargetPos > 69 Then
            Marker.Left = TargetPos
            Button_ChangePos.Left = Marker.Left - ScaleUp(30, False)
        End If

    End Sub

    Private Sub Button_Play_Click(sender As Object, e As EventArgs) Handles Button_Play.Click
        ' The Preview flag is left True after the click.
        Preview = True ' this stops the 'MyStatus = "playing" section from running twice
        If FromStart Then
            Button_Start2.Enabled = False
            Button_Play.Cursor = Cursors.WaitCursor
            Cursor = Cursors.WaitCursor
        End If
        If Not Directory.Exists(MyExerciseFolder) Then
            Directory.CreateDirectory(MyExerciseFolder)
            Sleep(500)
        End If
        ' The volume starts at 50 when none is stored. This also restores the sound after GoEnd
        ' muted it, because GoEnd saved the prior volume in CurrentVolume.
        If CurrentVolume = Nothing Then CurrentVolume = 50
        MyPlayer.settings.volume = CurrentVolume
        StartPlayer()
    End Sub

    Private Sub Button_Pause_Click(sender As Object, e As EventArgs) Handles Button_Pause.Click
        PausePlayer()
        ' FromStart is cleared so the next Play resumes from the paused position rather than
        ' StartPos.
        FromStart = False
        Button_Pause.Enabled = False
        Button_Play.Enabled = True
    End Sub

    Private Sub Button_GoEnd_Click(sender As Object, e As EventArgs) Handles Button_GoEnd.Click
        GoEnd()
    End Sub

    ''' <summary>
    ''' Disables every control that could start, navigate or quit while the player loads, and shows
    ''' the please-wait text.
    ''' </summary>
    Private Sub DisableButtons()
        Button_Start1.Enabled = False
        Button_Start1.Image = My.Resources.start2
        Button_Start2.Enabled = False
        Button_Start2.Image = My.Resources.start2
        Button_Back.Enabled = False
        Button_Help2.Enabled = False
        Button_Volume.Enabled = False
        Button_Quit.Enabled = False
        Button_Play.Enabled = False
        Button_Pause.Enabled = False
        Button_GoStart.Enabled = False
        Button_GoEnd.Enabled = False
        ShowPleaseWait(GetText(81, 0, False))
    End Sub

    ''' <summary>
    ''' Start, Back, Help and Quit come back only before playback has started. Play and Pause are
    ''' set opposite to each other from either the Media Player state or MyStatus, since the browser
    ''' path only updates MyStatus.
    ''' </summary>
    Private Sub EnableButtons()
        If Not Started Then
            Button_Start1.Enabled = True
            Button_Start1.Image = My.Resources.start1
            Button_Start2.Enabled = True
            Button_Start2.Image = My.Resources.start1
            Button_Back.Enabled = True
            Button_Help2.Enabled = True
            Button_Quit.Enabled = True
        End If

        Button_Volume.Enabled = True
        If MyPlayer.playState = WMPPlayState.wmppsPlaying Or MyStatus = "playing" Then
            Button_Play.Enabled = False
            Button_Pause.Enabled = True
            Button_GoStart.Enabled = True
        Else
            Button_Play.Enabled = True
            Button_Pause.Enabled = False
            Button_GoStart.Enabled = False
        End If
        If AllowGoEnd Then
            Button_GoEnd.Enabled = True
        End If
        Instructions.Hide()
        Instructions_Shadow.Hide()
    End Sub

    ''' <summary>
    ''' Jumps near the end with the marker parked there and the media paused.
    ''' </summary>
    Private Sub GoEnd()
        Button_Hide.Hide()
        ClearAll()
        If Not IsYT Then
            Timer_Media.Start()
            ' On the Media Player path, the current volume is saved and the output muted. The
            ' media then plays briefly from 750 ms before EndPos, and AutoStop makes the next
            ' playing tick pause it. For example, an EndPos of 120000 seeks to 119.25 seconds and
            ' draws the marker at the pixel for 119000.
            CurrentVolume = MyPlayer.settings.volume
            MyPlayer.settings.volume = 0
            MyPos = EndPos - 750
            If FLV Then
                ' For FLV media the URL is cleared and set again before seeking.
                MyPlayer.URL = Nothing
                Sleep(100)
                MyPlayer.URL = MediaHome
            End If
            MyPlayer.Ctlcontrols.currentPosition = MyPos / 1000
            Marker.Left = PositionFromTime(EndPos - 1000)
            MyPlayer.Ctlcontrols.play()
            Sleep(100)
            AutoStop = True
        Else
            Stopped = False
            MyPos = EndPos - 2000
            Marker.Left = PositionFromTime(MyPos)
            Button_ChangePos.Left = Marker.Left - ScaleUp(30, False)
            ' The browser path seeks in milliseconds to 2000 ms before EndPos, then pauses.
            Browser.ExecuteScriptAsync("tbfunction_htmlVideoControl('screen', 'seek', " & CStr(MyPos) & ");tbfunction_htmlVideoControl('screen', 'pause')")
        End If


        ' MSecs must hold the new position before ResetCounter runs, because ResetCounter
        ' recomputes Counter from MSecs, replacing the TriggerTotal value set above.
        MSecs = MyPos
        Button_GoEnd.Enabled = False
        Button_GoStart.Enabled = True
        Button_Pause.Enabled = False

        Counter = TriggerTotal
        FromStart = False

        ResetCounter()
        If IsYT Then ResetDone(Counter)
    End Sub

    Private Sub Button_GoStart_Click(sender As Object, e As EventArgs) Handles Button_GoStart.Click
        GoStart()
    End Sub

    Private Sub GoStart()
        ResetToStart()
    End Sub

    ''' <summary>
    ''' Any pending activity start or stop deadline is cancelled. Dragging only begins when the
    ''' handle shows the hand cursor, that is, when no seek is in progress.
    ''' </summary>
    Private Sub Button_ChangePos_MouseDown(sender As Object, e As MouseEventArgs) Handles Button_ChangePos.MouseDown
        '*****************************************************************************************************
        'procedure
        '*****************************************************************************************************
        MakeFolder()
        StartActivityTime = 0
        StopActivityTime = 0   'cancels this
        Instructions_Shadow.Hide()
        Instructions.Hide()
        If Button_ChangePos.Cursor = Cursors.Hand Then
            ClearAll()
            Marker.BringToFront()
            If Panel_ShowTask.Visible Then
                Panel_ShowTask.Hide()
                Timer_TaskPreview.Stop()
            End If
            ' The mouse is moved to the handle's location plus the scaled (30, 15) offset, the
            ' same offset MouseMove subtracts, so the handle does not jump on the first move.
            Cursor.Position = PointToScreen(Button_ChangePos.Location + New Size(ScaleUp(30, False), ScaleUp(15, True)))
            Moving = True
        End If
    End Sub

    Private Sub Button_ChangePos_MouseMove(sender As Object, e As MouseEventArgs) Handles Button_ChangePos.MouseMove
        '*****************************************************************************************************
        'declarations
        '*****************************************************************************************************
        Dim OffsetX, OffsetY, MinStart, MaxStart, NewY As Integer
        Dim Mouse_Pos As Point
        Dim TargetPos As Integer
        '*****************************************************************************************************
        'procedure
        '*****************************************************************************************************
        If Moving Then
            ' The handle is pinned to a fixed scaled row, and its X is accepted only strictly
            ' between the scaled 39 and 704. The marker is drawn OffsetX to the right of the
            ' handle.
            NewY = ScaleUp(649, True)
            OffsetX = ScaleUp(30, False)
            OffsetY = ScaleUp(15, True)
            Mouse_Pos = Me.PointToClient(Cursor.Position - New Size(OffsetX, OffsetY))
            MinStart = ScaleUp(39, False)    '39
            MaxStart = ScaleUp(704, False)

            If Mouse_Pos.X > MinStart And Mouse_Pos.X < MaxStart Then
                Button_ChangePos.Location = New Point(Mouse_Pos.X, NewY)
                Button_ChangePos.Cursor = Cursors.Hand
                TargetPos = Mouse_Pos.X + OffsetX
                Marker.Left = TargetPos
            End If
        End If
    End Sub

    Private Sub Button_ChangePos_MouseUp(sender As Object, e As MouseEventArgs) Handles Button_ChangePos.MouseUp
        SetMediaPositionToMarker()
        Button_ChangePos.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Turns the marker's pixel into a media time and seeks there.
    ''' </summary>
    Private Sub SetMediaPositionToMarker()
        '*****************************************************************************************************
        'declarations
        '*****************************************************************************************************
        Dim newX As Integer
        '*****************************************************************************************************
        'procedure
        '*****************************************************************************************************
        Moving = False
        Button_ChangePos.Cursor = Cursors.WaitCursor
        newX = Marker.Left
        MSecs = TimeFromPosition(newX)
        ' A time at or before StartPos, or at or after EndPos, resets to the start instead of
        ' seeking.
        If MSecs <= StartPos Or MSecs >= EndPos Then
            GoStart()
            Exit Sub
        End If
        If FLV Then
            Dim MS As String = MyPlayer.URL
            MyPlayer.URL = Nothing
            Sleep(100)
            MyPlayer.URL = MS
        End If

        Try
            newX = newX - 100
        Catch ex As Exception

        End Try

        If Not IsYT Then
            ' The Media Player takes the position in seconds, while the browser script takes
            ' milliseconds.
            MyPlayer.Ctlcontrols.currentPosition = MSecs / 1000
            Timer_Media.Start()
        Else
            Browser.ExecuteScriptAsync("tbfunction_htmlVideoControl('screen', 'currentTime'," & CStr(MSecs) & ");")
        End If

        Timer_Media.Start()
        ' AutoStop lets the media play just long enough for the tick handler to pause it at the
        ' new position.
        AutoStop = True
        If Not IsYT Then
            MyPlayer.Ctlcontrols.play()
        End If

        ' Counter and the done flags are resynchronised to the new MSecs, so triggers after the
        ' new position can fire again.
        ResetCounter()
        Button_GoStart.Enabled = True
        If AllowGoEnd Then Button_GoEnd.Enabled = True
        Button_Pause.Enabled = False
        Button_Play.Enabled = True
    End Sub

    ''' <summary>
    ''' Counts triggers from index 1 upward whose time is before MSecs, stopping at the first one at
    ''' or after it. With triggers 1 to 3 at 2000, 4000 and 8000 and MSecs 5000, the count is 2, so
    ''' Counter is 2. NewCounter is a Byte, so the count can hold at most 255.
    ''' </summary>
    Private Sub ResetCounter()
        Dim idx As Integer
        Dim NewCounter As Byte
        For idx = 1 To TriggerTotal
            If GetTrigger(idx, 1) >= MSecs Then Exit For
            NewCounter += 1
        Next idx
        Counter = NewCounter
        ResetDone(Counter)
    End Sub

    Private Sub ResetDone(FirstIndex As Integer)
        Dim idx As Integer
        ' TriggersDone must hold indexes up to 99. Flags before FirstIndex are left as they are, so
        ' earlier triggers do not fire again.
        For idx = FirstIndex To 99
            TriggersDone(idx) = False
        Next idx
    End Sub

    Private Function PositionFromTime(ByVal Result As Long)

        ' Maps milliseconds to a pixel on the scale: the offset from StartPos times Unit, plus
        ' ScaleStart. For example, with StartPos 0, Unit 0.005 and ScaleStart 70, 10000 ms maps to
        ' 120. Assigning the result to the Long parameter rounds it.
        Result = (Result - StartPos) * Unit + ScaleStart

        Return Result

    End Function

    Private Function TimeFromPosition(ByVal Result As Double)
        ' This is the inverse of PositionFromTime, with Int rounding down. With the same values,
        ' pixel 120 gives 10000 ms.
        Result = (Result - ScaleStart) / Unit + StartPos
        Return Int(Result)
    End Function

    Public Sub StartPlayer()
        Stopped = False
        ' The -5000 sentinel stops any running countdown. AutoStop is cleared so the new play is
        ' not paused on the next tick.
        MyCountDown = -5000   'cancels it
        EndStop = ScaleUp(727, False)
        AutoStop = False
        Dim TargetPos As Double
        ' The first Media Player start shows a loading message, with a second text part appended
        ' when the OS version string contains "6.0". It then disables controls and starts
        ' Timer_PlayerLoading.
        If Not AMPlayerRun And Not IsYT Then
            Dim OS As String = Environment.OSVersion.ToString
            If InStr(OS, "6.0") > 0 Then
                Label_ShowMessage.Text = GetText(59, 0, False) & " " & GetText(59, 1, False)
            Else
                Label_ShowMessage.Text = GetText(59, 0, False)
            End If
            Label_ShowMessage_Shadow.Width = Label_ShowMessage.Width
            Label_ShowMessage_Shadow.Height = Label_ShowMessage.Height
            Label_ShowMessage.Show()
            Label_ShowMessage_Shadow.Show()
            Update()
            DisableButtons()
            ShowPleaseWait(GetText(81, 0, False))
            Timer_PlayerLoading.Start()
        End If
        LightOff.Hide()
        Label_Record.Hide()
        Label_Record_Shadow.Hide()
        Button_Replay.Hide()
        Button_StopRecord.Hide()
        Button_PauseRecord.Hide()
        If ActionCode < 1 Then Panel_TextDisplay.Hide()
        Button_ChangePos.BringToFront()
        Marker.BringToFront()

        ' For FLV media the URL is cleared and reassigned before seeking. The target is in seconds
        ' for the Media Player and in milliseconds on the browser path, and is either the current
        ' MSecs or StartPos depending on FromStart.
        If FLV Then
            If Not FromStart Then
                If Not IsYT Then
                    TargetPos = MSecs / 1000
                Else
                    TargetPos = MSecs
                End If
            Else
                If Not IsYT Then
                    TargetPos = StartPos / 1000
                Else
                    TargetPos = StartPos
                End If
            End If
            Dim MS As String = MyPlayer.URL
            MyPlayer.URL = Nothing
            Sleep(100)
            MyPlayer.URL = MS
            MyPlayer.Ctlcontrols.currentPosition = TargetPos
        Else
            ' Other media only seek when starting from the start. The browser path instead sets
            ' MSecs to StartPos and clears every done flag, so all triggers can fire again.
            If FromStart Then
                If Not IsYT Then
                    MyPlayer.Ctlcontrols.currentPosition = StartPos / 1000
                Else
                    MSecs = StartPos
                    ResetDone(0)
                End If
            End If
        End If
        If Not FromStart Then Sleep(100)
        Button_Play.Enabled = False
        Button_Pause.Enabled = True
        Button_GoStart.Enabled = True
        If AllowGoEnd Then Button_GoEnd.Enabled = True
        Button_Play.Cursor = Cursors.Hand
        Cursor = Cursors.Default

        Update()
        If Not IsYT Then
            MyPlayer.Ctlcontrols.play()
            Timer_Media.Start()
        Else
            ' And binds tighter than Or, so playBetween is used when a nonzero StartPos is played
            ' from the start, or whenever EndPos is before TotalLength. Otherwise the page plays
            ' normally.
            If StartPos > 0 And FromStart Or EndPos < TotalLength Then
                Browser.ExecuteScriptAsync("tbfunction_pgTBObjSet('isLoaded', 'user');tbfunction_htmlVideoControl('screen', 'playBetween', '" & StartPos & "," & EndPos & "');")
            Else
                Browser.ExecuteScriptAsync("tbfunction_pgTBObjSet('isLoaded', 'user');tbfunction_htmlVideoControl('screen', 'play');")
            End If
            Timer_Media2.Start()
        End If

        Button_Hide.Hide()
        Started = True
    End Sub

End Class
