' Drives one exercise screen on a repeating timer tick, stepping a pre-task countdown, polling
' teacher pause and restart files, and firing timed record, write, replay and preview steps, all
' while tracking Windows Media Player's position. A countdown that reaches zero is set to the
' -5000 sentinel, closes the doors and starts recording, writing or the replay of a saved answer.
' StartActivityTime and StopActivityTime hold tick-count deadlines that are cleared to 0 when they
' pass, so each fires once. The media position in MSecs is read late in each tick and is also what
' the countdown steps on at the start of the next tick. Counter indexes the trigger table, whose
' column 1 holds times in milliseconds; it advances as playback passes each trigger and is
' recomputed when the marker is dragged.
Imports System.IO
Imports System.Threading
Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles each tick of Timer_Media; several branches stop that timer, so later ticks depend on
    ''' whichever code starts it again.
    ''' </summary>
    Private Sub Timer_Media_Tick(sender As Object, e As EventArgs) Handles Timer_Media.Tick
        ' Starts at 0 on each tick and changes only while the countdown is still zero or above, so
        ' a countdown that drops below zero shows 0.
        Dim SecsCount As Integer
        If MyCountDown > 0 Then
            If MyPlayer.playState = WMPLib.WMPPlayState.wmppsPaused Then
                ' Milliseconds since system start, on the same clock as StartTime when the player
                ' is paused.
                Dim CurrentSecs As Long = Environment.TickCount
                ' While the player is paused the countdown steps on the system tick count,
                ' otherwise on the media position, so StartTime holds a value from whichever clock
                ' ran last. A StartTime more than a second past the position comes from the tick
                ' count, so a player resumed during the countdown steps on at once.
                If MyCountDown <> -5000 And CurrentSecs > StartTime Then
                    ' Each step removes one second: 5000 becomes 4000 and the label shows 4; 500
                    ' becomes -500, the next line is skipped and the label shows 0.
                    MyCountDown = MyCountDown - 1000
                    If MyCountDown > -1 Then
                        ' Division with "/" gives a Double that is rounded into the Integer, so
                        ' values that are not whole thousands round to the nearest second.
                        SecsCount = MyCountDown / 1000
                    End If
                    CountDown.Text = SecsCount 'show the countdown value
                    ' Sets the next step one second after this one on the tick clock.
                    StartTime = CurrentSecs + 1000
                End If
            Else
                ' MSecs is the position saved at the end of the last tick, so the countdown steps
                ' once the media has played a second past the previous step.
                If MyCountDown <> -5000 And (MSecs > StartTime Or StartTime > MSecs + 1000) Then
                    MyCountDown = MyCountDown - 1000
                    If MyCountDown > -1 Then
                        SecsCount = MyCountDown / 1000
                    End If
                    CountDown.Text = SecsCount 'show the countdown value
                    ' Ties the next step to the media clock one second ahead.
                    StartTime = MSecs + 1000
                End If
            End If
        ElseIf MyCountDown <> -5000 Then 'close shutters, start recording and initialize timer for stop recording, or start playing file for transcription (writing)
            ' Setting the sentinel first makes this branch run once; later ticks fall through to
            ' the teacher-file polling below.
            MyCountDown = -5000
            PausePlayer()
            Sleep(1000)
            CloseDoors()
            If Recording = True Then
                If Replay = False Then
                    LightOn.Show()
                    StartRecord()
                    ' TimeAllowed is in milliseconds, so a TimeAllowed of 30000 stops the
                    ' recording about 30 seconds after it starts.
                    StopActivityTime = Environment.TickCount + TimeAllowed 'timer for stop recording
                Else
                    PausePlayer()
                    Timer_Media.Stop()
                    If Repetition = True Then
                        ' With Repetition the answer number comes from the current trigger row,
                        ' otherwise from the next row.
                        ReplayNumber = GetTrigger(Counter, 4)
                    Else
                        ReplayNumber = GetTrigger(Counter + 1, 4) 'the column 4 contains the action if the column 2 contains 5!
                    End If
                    ' The URL is assigned only when it differs, so an answer already loaded is not
                    ' loaded again before play.
                    If SoundPlayer.URL <> MyExerciseFolder & "\" & GetText(86, 0, True) & " " & ReplayNumber & ".mp3" Then SoundPlayer.URL = MyExerciseFolder & "\" & GetText(86, 0, True) & " " & ReplayNumber & ".mp3"
                    PlayResponse = 1
                    SoundPlayer.Ctlcontrols.play()
                End If
            Else
                If Replay = False Then
                    Dim PadNo As Byte 'the same for all versions
                    ' Uses the current row's column 3 when its column 2 is 5, otherwise the next
                    ' row's column 3.
                    If GetTrigger(Counter, 2) = 5 Then PadNo = GetTrigger(Counter, 3) Else PadNo = GetTrigger(Counter + 1, 3)
                    ' The pad saves to an .rtf named from GetText(116, ...) text, a space and the
                    ' pad number, inside the exercise folder.
                    Pad.FileToSave = MyExerciseFolder & "\" & GetText(116, 0, True) & " " & PadNo & ".rtf"
                    Pad.NoConfirmation = True
                    Pad.Button_ClosePad.Hide()
                    Pad.Height = ScaleUp(390, True)
                    Pad.Top = ScaleUp(250, True)
                    Pad.Opacity = 1
                    'initialize writing activity
                    WritingTime = Fix(TimeAllowed / 1000) 'Time allowed for completing activity
                    Dim recTime As String = SecondsToMinSec(WritingTime)
                    ShowWritingTime(recTime)
                    ' Disables play and position buttons while the writing pad is open.
                    Button_Play.Enabled = False
                    Button_GoEnd.Enabled = False
                    Button_GoStart.Enabled = False
                    Button_ChangePos.Enabled = False
                    Pad.Owner = Me
                    Pad.Show()
                    Sleep(500)
                    ' Timer_Writing is started only after the pad is shown and half a second has
                    ' passed.
                    Timer_Writing.Start()
                Else 'in Replay
                    Timer_Media.Stop()
                    PausePlayer()
                    Dim PadNo As Byte 'the same for all versions
                    ' If reading the current row's column 3 throws, the next row's column 3 is
                    ' used.
                    Try
                        PadNo = GetTrigger(Counter, 3)
                    Catch ex As Exception
                        PadNo = GetTrigger(Counter + 1, 3)
                    End Try
                    ' Loads the answer saved under the same naming rule used at writing time,
                    ' read-only, and lets the pad's replay timer run it.
                    Pad.RichTextBox_Pad.LoadFile(MyExerciseFolder & "\" & GetText(116, 0, True) & " " & PadNo & ".rtf")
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
            ' The path is saverep followed directly by "machines\", so saverep is expected to end
            ' with a backslash.
            If File.Exists(saverep & "machines\" & ComputerName & "\pause.ini") Then 'pause called by teacher
                Try
                    ' The file is deleted so one request is acted on once; a failed delete is
                    ' ignored, and the file stays to be seen again on the next tick.
                    File.Delete(saverep & "machines\" & ComputerName & "\pause.ini")
                Catch ex As Exception
                End Try
                If MyPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying Then PausePlayer()
            End If
            If File.Exists(saverep & "machines\" & ComputerName & "\restart.ini") Then 'restart called by teacher
                Try
                    File.Delete(saverep & "machines\" & ComputerName & "\restart.ini")
                Catch ex As Exception
                End Try
                ' Restart resumes from the current position (FromStart False) and only when not
                ' already playing.
                If MyPlayer.playState <> WMPLib.WMPPlayState.wmppsPlaying Then
                    FromStart = False
                    StartPlayer()
                End If
            End If
        End If
        ' StartActivityTime is a tick-count deadline; clearing it to 0 first keeps the action from
        ' repeating.
        If StartActivityTime > 0 Then
            If Environment.TickCount > StartActivityTime Then
                StartActivityTime = 0
                If Recording = True Then
                    If Preview = False Then
                        If Replay = False Then
                            StartUnlimitedRecord() 'record for as long as desired
                        Else
                            PausePlayer()
                            If Repetition = True Then
                                ReplayNumber = GetTrigger(Counter, 4)
                            Else
                                ReplayNumber = GetTrigger(Counter + 1, 4) 'the column 4 contains the action if the column 2 contains 5!
                            End If
                            If SoundPlayer.URL <> MyExerciseFolder & "\" & GetText(86, 0, True) & " " & ReplayNumber & ".mp3" Then SoundPlayer.URL = MyExerciseFolder & "\" & GetText(86, 0, True) & " " & ReplayNumber & ".mp3"
                            PlayResponse = 1
                            SoundPlayer.Ctlcontrols.play()
                        End If
                    Else
                        If Dtype < 3 Then 'preview not possible for dictation from text
                            If TaskIsTimed = False Then
                                TaskPreview(1)
                            Else
                                ' Cleared here so only this preview takes the timed variant.
                                TaskIsTimed = False 'used for answering activities only
                                TaskPreview(2)
                            End If
                        End If
                    End If
                Else
                    If Preview = False Then ' Not in replay or in preview
                        If Replay = False Then
                            StartUnlimitedWrite()
                        Else ' in replay
                            Timer_Media.Stop()
                            PausePlayer()
                            ' This replay path always takes the pad number from the next trigger
                            ' row.
                            Dim PadNo As Byte = GetTrigger(Counter + 1, 3)
                            Pad.RichTextBox_Pad.LoadFile(MyExerciseFolder & "\" & GetText(116, 0, True) & " " & PadNo & ".rtf")
                            Pad.RichTextBox_Pad.ReadOnly = True
                            Pad.Timer_Replay.Start()
                            Pad.Height = ScaleUp(390, True)
                            Pad.Top = ScaleUp(250, True)
                            Pad.Opacity = 1
                            Pad.WritingTime = Fix(TimeAllowed / 1000) 'Time allowed for completing activity
                            Pad.Timer_Writing.Start()
                            ' ShowDialog keeps this handler waiting until the pad closes;
                            ' Timer_Media was stopped above.
                            Pad.ShowDialog()
                        End If
                    Else
                        If Dtype < 3 Then 'preview not possible for dictation from text
                            If TaskIsTimed = False Then
                                TaskPreview(3)
                            Else
                                TaskIsTimed = False 'used for answering activities only
                                TaskPreview(4)
                            End If
                        End If
                    End If
                End If
            End If
        End If
        If StopActivityTime > 0 Then
            If Environment.TickCount > StopActivityTime Then
                StopActivityTime = 0
                If Recording = True Then
                    LightOn.Hide()
                    Update()
                    EndRecord()
                    ' A TimesAllowed of 0 or 1 encodes the phrase as MP3 at once and resumes
                    ' playback; -1, or 2 and above, hands the work to the background worker with
                    ' TaskNo 2 and a wait cursor.
                    If TimesAllowed <> -1 And TimesAllowed < 2 Then
                        Dim PhraseNo As Integer
                        ' Uses the current row's column 4 when its column 2 is 4, otherwise the
                        ' next row's column 4.
                        If GetTrigger(Counter, 2) = 4 Then PhraseNo = GetTrigger(Counter, 4) Else PhraseNo = GetTrigger(Counter + 1, 4)
                        RecordMP3(PhraseNo, False)
                        FromStart = False
                        StartPlayer()
                    Else
                        TaskNo = 2
                        Application.UseWaitCursor = True
                        BackgroundWorker_PlayRecord.RunWorkerAsync()
                    End If
                Else
                    ' For writing tasks the time limit hides the text panel and resumes playback.
                    Panel_TextDisplay.Hide()
                    FromStart = False
                    StartPlayer()
                End If
            End If
        End If
        If Started = True And MyPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying Then 'see if media is playing and change cursor
            If Label_ShowMessage.Visible = True Then 'if we are not pausing or trying to replay it could be because a sequence is starting
                Panel_ShowTask.Hide()
                Label_ShowMessage.Hide()
                Label_ShowMessage_Shadow.Hide()
                Update()
            End If
            ' AMPlayerRun makes the first-playback setup run once: end the progress bar, enable
            ' buttons, hide instructions.
            If AMPlayerRun = False Then
                AMPlayerRun = True
                EndProgress2() 'stop the progress bar
                EnableButtons() 'enable all buttons
                Instructions.Hide()
                Instructions_Shadow.Hide()
                Cursor = Cursors.Default
            End If
            ' If the wait cursor is still showing, the start and play buttons get hand cursors
            ' back.
            If Cursor.Current Is Cursors.WaitCursor Then
                Button_Start1.Cursor = Cursors.Hand
                Button_Start2.Cursor = Cursors.Hand
                Button_Play.Cursor = Cursors.Hand
                Cursor = Cursors.Default
            End If
        ElseIf MyPlayer.playState = WMPLib.WMPPlayState.wmppsStopped Then
            ResetToStart()
        End If
        ' currentPosition is in seconds, so 12.345 becomes 12345 milliseconds.
        MSecs = MyPlayer.Ctlcontrols.currentPosition * 1000 'get current position marker
        ' Reaching EndPos or a set Stopped flag resets and ends the tick before any marker or
        ' trigger work.
        If MSecs >= EndPos Or Stopped = True Then 'in case end of file read
            ResetToStart()
            Exit Sub
        End If
        Dim PosFromTime As Integer
        If MyPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            ' A dragged marker pauses playback and stops the timer instead of firing actions.
            If AutoStop = True Then 'when the marker is dragged to a position
                AutoStop = False
                PausePlayer()
                Timer_Media.Stop()
                FromStart = False
                Button_ChangePos.Left = Marker.Left - ScaleUp(30, False)
                ' A volume of 0 is raised to 50 before being applied.
                If CurrentVolume = 0 Then CurrentVolume = 50
                MyPlayer.settings.volume = CurrentVolume
                Dim PosInMSecs As Long 'Time from position
                PosInMSecs = TimeFromPosition(Marker.Left)
                If PosInMSecs > 0 Then Started = True
                Dim ItemFound As Boolean
                ' Finds the first trigger whose column-1 time is after the marker's time and
                ' points Counter at the row before it; with times 0, 3000 and 8000 and a position
                ' of 5000, row 2 matches and Counter becomes 1.
                For ItemNo = 0 To TriggerTotal
                    If GetTrigger(ItemNo, 1) > PosInMSecs Then
                        ' If the first row already lies after the position, Counter becomes -1.
                        Counter = ItemNo - 1
                        ItemFound = True
                        Exit For
                    End If
                Next
                ' No later trigger means the position is past them all, so Counter takes the last
                ' row.
                If ItemFound = False Then Counter = TriggerTotal
                Cursor = Cursors.Default
                Button_ChangePos.Cursor = Cursors.Hand
                If Dtype = 2 Or Dtype = 4 Then Button_ChangePos.Enabled = True
                Exit Sub
            Else
                ' Advances at most one trigger per tick.
                If Counter < TriggerTotal Then
                    Dim MaxMSecs As Integer = GetTrigger(Counter + 1, 1)
                    If MSecs > MaxMSecs Then
                        Counter = Counter + 1
                        ' The action fires only within 100 ms after the trigger time: with the
                        ' next trigger at 8000, a position of 8050 fires DoAction, while 8200 only
                        ' advances Counter.
                        If MSecs < MaxMSecs + 100 Then
                            DoAction()
                        End If
                    End If
                End If
            End If
        End If
        PosFromTime = PositionFromTime(MSecs) 'show the cursor position
        ' The marker moves only for pixel positions above 69 and below EndStop.
        If PosFromTime < EndStop And PosFromTime > 69 Then 'hide the marker if the current position is not within the selected file
            Marker.Left = PosFromTime
            Button_ChangePos.Left = Marker.Left - ScaleUp(30, False)
        End If
        ' After playback ends, the marker, Counter and buttons go back to their start-of-file
        ' state and the timer stops.
        If Started = True And MyPlayer.playState = WMPLib.WMPPlayState.wmppsStopped Then 'when play completed, or trying to replay two numbers given and no status corresponding
            Timer_Media.Stop()
            Dim StartPosition As Integer = PositionFromTime(StartPos)
            Marker.Left = StartPosition
            Button_ChangePos.Left = StartPosition - ScaleUp(30, False)
            FromStart = True
            Counter = 0
            Cursor = Cursors.Default
            Button_ChangePos.Cursor = Cursors.Hand
            Button_Play.Enabled = True
            Button_Pause.Enabled = False
            Button_GoStart.Enabled = False
            Button_GoEnd.Enabled = True
            ' Only Dtype 2 and 4 enable the position-change button here, as after a drag above.
            If Dtype = 2 Or Dtype = 4 Then Button_ChangePos.Enabled = True
        End If
    End Sub

End Class
