' Runs an exercise over playing media. DoAction reads each trigger's numbered fields through
' GetTrigger and acts on its type: it shows text, pauses or nudges the player, plays a sound clip,
' starts or skips a recording or writing task, replays a saved answer, or announces a repetition.
' For the non-task types, CheckForTimedInput looks one trigger ahead. If that trigger is a timed
' task and the run is live, it starts a countdown and sets SkipTrigger, so DoAction only clears
' the flag when it reaches the task trigger. Flags such as Preview, Replay, SkipTrigger, Recording
' and Repetition carry state from one call to the next, so the look-ahead relies on the task
' trigger being the one run right after Counter. TaskPreview only shows a centred notice and
' starts its timer.
Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form


#Region "UNIQUE SUBS"
    ''' <summary>
    ''' Runs the trigger at index Counter. Field 1 is its time and field 2 its action type. Fields
    ''' 3–5 vary by type: the time limit is field 3 for a recording task but field 4 for a writing
    ''' task. An exception (a bad field, a missing answer file) is shown, and playback resumes.
    ''' </summary>
    Private Sub DoAction()

        ' In preview, a Dtype above 2 turns every trigger into a no-op, so not even the marker
        ' moves.
        If Preview And Dtype > 2 Then
            Exit Sub
        End If

        ' The marker is placed before the Try, so it moves even when the action below throws.
        Marker.Left = PositionFromTime(GetTrigger(Counter, 1))

        ' Counter is the number of the trigger acted on (GetTrigger counts from 1), so TriggerTotal is
        ' the last trigger.
        If ExerciseStarted And Counter = TriggerTotal Then
            ExerciseFinished = True
            'Should be at the last action now...
        End If

        Try
            Dim ActionType As Integer = GetTrigger(Counter, 2)

            ' SkipTrigger is set when the preceding action already started a timed task. Clearing
            ' it on any non-task action stops a stale flag from suppressing a later task trigger.
            ' Repetition likewise holds only for the task after its type-7 trigger.
            If Not ActionType = 4 And Not ActionType = 5 Then
                Repetition = False
                If Preview Then
                    TaskIsTimed = False

                Else
                    SkipTrigger = False
                End If
            End If


            ' For type 1, an empty field 3 hides the text panel rather than showing blank text;
            ' field 4 is read only by CheckForTimedInput, as the countdown delay.
            If ActionType = 1 Then
                If Not GetTrigger(Counter, 3) = Nothing Then
                    FitText(GetTrigger(Counter, 3))

                Else
                    Panel_TextDisplay.Hide()
                End If

                CheckForTimedInput(ActionType)
                Exit Sub


            ElseIf ActionType = 2 Then
                ' Type 2 pauses the media for field 3 milliseconds. Direction 4 or 5 records when
                ' that pause ends as StartActivityTime instead of waiting. Direction 0 repaints,
                ' blocks the UI thread with Sleep, then resumes. Direction 6 leaves the player
                ' paused for the countdown.
                PausePlayer()
                FitText(GetTrigger(Counter, 5))

                Dim Direction As Integer = CheckForTimedInput(ActionType)

                If Direction = 4 Or Direction = 5 Then
                    SkipTrigger = True
                    StartActivityTime = System.Environment.TickCount + GetTrigger(Counter, 3)
                    Exit Sub

                ElseIf Direction = 0 Then
                    Update()
                    Sleep(GetTrigger(Counter, 3))
                    FromStart = False
                    StartPlayer()
                    Exit Sub
                End If


            ElseIf ActionType = 3 Then

                ' Type 3 plays the clip named by field 3 over the running media, and
                ' Timer_SoundStopped fires after field 4 milliseconds.
                Dim TimeForWait As Integer = GetTrigger(Counter, 4)
                Timer_SoundStopped.Interval = TimeForWait
                Timer_SoundStopped.Start()

                FitText(GetTrigger(Counter, 5))

                SoundPlayer.URL = FilesHome & GetTrigger(Counter, 3) & ".mp3"
                SoundPlayer.Ctlcontrols.play()

                Dim Direction As Integer = CheckForTimedInput(ActionType)

                ' For directions 0, 4 and 5 the main media is paused and played again after 100
                ' ms, through the browser script when IsYT is set. After a countdown start (6) it
                ' is left alone.
                If Direction < 6 Then
                    If Not IsYT Then
                        MyPlayer.Ctlcontrols.pause()
                        Sleep(100)
                        MyPlayer.Ctlcontrols.play()
                    Else
                        Browser.ExecuteScriptAsync("tbfunction_htmlVideoControl('screen', 'pause')")
                        Sleep(100)
                        Browser.ExecuteScriptAsync("tbfunction_htmlVideoControl('screen', 'play')")
                    End If
                End If

            ElseIf ActionType = 4 Then
                ' Type 4 is the recording task. Live, it starts an unlimited recording unless the
                ' previous trigger already started a countdown for it. In preview, an empty field
                ' 3 (no time limit) gives notice 1 and a limit gives notice 2.
                If Not Replay Then
                    If Not Preview Then
                        If Not SkipTrigger Then
                            StartUnlimitedRecord()
                        Else
                            SkipTrigger = False
                        End If
                    ElseIf Preview Then
                        If Dtype < 3 Then
                            If GetTrigger(Counter, 3) = Nothing Then
                                TaskPreview(1)
                            Else
                                TaskPreview(2)
                            End If
                        End If
                    End If

                Else
                    PausePlayer()
                    ' Field 4 numbers the saved answer, and the file name is GetText(86), a space
                    ' and that number; number 3 gives "<text> 3.mp3". Since the number is held in
                    ' a Byte, a value above 255 throws and is reported by the Catch.
                    Dim CountertoPlay As Byte = GetTrigger(Counter, 4)
                    ' The URL is reassigned only when it differs, so an answer that is already
                    ' loaded is played again without being set anew.
                    If Not SoundPlayer.URL = MyExerciseFolder & "\" & GetText(86, 0, True) & " " & CountertoPlay & ".mp3" Then
                        SoundPlayer.URL = MyExerciseFolder & "\" & GetText(86, 0, True) & " " & CountertoPlay & ".mp3"
                    End If
                    PlayResponse = 1
                    SoundPlayer.Ctlcontrols.play()
                End If


            ElseIf ActionType = 5 Then

                ' Type 5 mirrors type 4 for writing. Its time limit is field 4, and the live path
                ' pauses the media itself before StartUnlimitedWrite.
                If Not Replay Then
                    If Not Preview Then
                        If Not SkipTrigger Then
                            MyPlayer.Ctlcontrols.pause()
                            StartUnlimitedWrite()
                        Else
                            SkipTrigger = False
                        End If
                    ElseIf Preview Then
                        If Dtype < 3 Then
                            If GetTrigger(Counter, 4) = Nothing Then
                                TaskPreview(3)
                            Else
                                TaskPreview(4)
                            End If
                        End If
                    End If

                Else
                    Timer_Media.Stop()
                    PausePlayer()
                    ' Field 3 numbers the RTF answer, which is loaded read-only into Pad.
                    ' Timer_Media is stopped first, and Pad is sized, owned by this form so it
                    ' stays above it, and shown.
                    Dim CountertoLoad As Byte = GetTrigger(Counter, 3)
                    Pad.RichTextBox_Pad.LoadFile(MyExerciseFolder & "\" & GetText(116, 0, True) & " " & CountertoLoad & ".rtf")
                    Pad.RichTextBox_Pad.ReadOnly = True
                    Pad.Timer_Replay.Start()
                    Pad.Height = ScaleUp(390, True)
                    Pad.Top = ScaleUp(250, True)
                    Pad.Owner = Me
                    Pad.Opacity = 1
                    Pad.Show()

                End If

                'any audio or audio/video action

            ElseIf ActionType = 6 Then
                ' Type 6 pauses the media and plays the clip from field 3. Each branch below sets
                ' a deadline of TickCount plus field 4 milliseconds instead of blocking:
                ' StartActivityTime before a task, StopActivityTime otherwise.
                PausePlayer()
                FitText(GetTrigger(Counter, 5))

                SoundPlayer.URL = FilesHome & GetTrigger(Counter, 3) & ".mp3"
                SoundPlayer.Ctlcontrols.play()

                Dim Direction As Integer = CheckForTimedInput(ActionType)

                If Direction = 4 Or Direction = 5 Then
                    SkipTrigger = True
                    StartActivityTime = System.Environment.TickCount + GetTrigger(Counter, 4)
                    Exit Sub

                ElseIf Direction = 0 Then
                    Recording = False
                    StopActivityTime = System.Environment.TickCount + GetTrigger(Counter, 4)
                    Exit Sub

                End If

            ElseIf ActionType = 7 Then
                ' Repetition is set after the reset above, so it holds until the next trigger
                ' whose type is neither 4 nor 5.
                Repetition = True

                Dim LabelText As String = GetText(88, 0, False)
                ' French takes a non-breaking space, ChrW(160), before the "!", and Spanish also
                ' gets the opening "¡", giving "¡" + text + "!".
                If InStr(DefaultLanguage, "FRANÇAIS") > 0 Then
                    LabelText &= ChrW(160) & "!"
                Else
                    LabelText &= "!"
                End If
                If DefaultLanguage = "ESPAÑOL" Then
                    LabelText = "¡" & LabelText
                End If

                ShowLabel_Record(LabelText)
                FitText(GetTrigger(Counter, 3))

                Dim Direction As Integer = CheckForTimedInput(ActionType)

            End If

        Catch ex As Exception
            ' A missing answer file or a bad field is reported, and the media goes on.
            ShowRequest(ex.Message, "&OK")
            ' Resumes through the same path as type 2's direction 0.
            FromStart = False
            StartPlayer()
        End Try

    End Sub
    ''' <summary>
    ''' Shows one of four notices chosen by text ids 125 to 128: 1 and 2 for a recording task
    ''' without and with a time limit, 3 and 4 for a writing task likewise. Any other value keeps
    ''' the label's earlier text.
    ''' </summary>
    Private Sub TaskPreview(MessageType As Byte)
        PausePlayer()

        If MessageType = 1 Then
            Label_ShowTask.Text = GetText(125, 0, False)

        ElseIf MessageType = 2 Then
            Label_ShowTask.Text = GetText(126, 0, False)

        ElseIf MessageType = 3 Then
            Label_ShowTask.Text = GetText(127, 0, False)

        ElseIf MessageType = 4 Then
            Label_ShowTask.Text = GetText(128, 0, False)
        End If

        ' Centres the label in the panel. With a panel 401 wide and a label 200 wide, 201 / 2 is
        ' 100.5, and storing that Double in an Integer rounds half to even, giving 100.
        Dim NewLeft As Integer = Panel_ShowTask.Width
        NewLeft = NewLeft - Label_ShowTask.Width
        NewLeft = NewLeft / 2
        Label_ShowTask.Left = NewLeft
        Panel_ShowTask.BringToFront()
        Panel_ShowTask.Show()
        ' Update repaints the notice now, before the timer starts.
        Update()

        Timer_TaskPreview.Start()

    End Sub
    ''' <summary>
    ''' Reports what follows Counter: 0 when there is no next trigger or it is not a task, 4 or 5
    ''' for a recording or writing task with no countdown started, and 6 when a countdown was
    ''' started here.
    ''' </summary>
    Private Function CheckForTimedInput(ActionType As Integer)
        Dim NextCounter As Integer = Counter + 1
        If NextCounter <= TriggerTotal Then
            If GetTrigger(NextCounter, 2) = 4 Then
                ' A next recording task sets TimesAllowed from field 5, or to -1 when that field
                ' is empty.
                Recording = True
                Dim TimesToGet As String = GetTrigger(NextCounter, 5)
                If TimesToGet = Nothing Then
                    TimesAllowed = -1
                Else
                    TimesAllowed = TimesToGet
                End If
                Dim TimeCheck As String = GetTrigger(NextCounter, 3)
                If Not TimeCheck = Nothing Then
                    If Not Preview And Not Replay Then
                        ' EndStop marks the task trigger's position and TimeAllowed its limit. The
                        ' countdown delay is the current action's own wait: field 3 for type 2,
                        ' field 4 otherwise. The second argument is True just for types 2 and 6,
                        ' which DoAction pauses the media for, and the third just for type 7.
                        EndStop = PositionFromTime(GetTrigger(NextCounter, 1))
                        TimeAllowed = TimeCheck
                        If ActionType = 1 Then
                            StartCountdown(GetTrigger(Counter, 4), False, False)

                        ElseIf ActionType = 2 Then
                            StartCountdown(GetTrigger(Counter, 3), True, False)

                        ElseIf ActionType = 3 Then
                            StartCountdown(GetTrigger(Counter, 4), False, False)

                        ElseIf ActionType = 6 Then
                            StartCountdown(GetTrigger(Counter, 4), True, False)

                        ElseIf ActionType = 7 Then
                            StartCountdown(GetTrigger(Counter, 4), False, True)
                        End If
                        ' This lets DoAction clear SkipTrigger, instead of starting the task
                        ' again, when the task trigger comes up.
                        SkipTrigger = True
                        Return 6
                    Else
                        ' In preview or replay no countdown starts, and TaskIsTimed only notes
                        ' that the task has a limit.
                        TaskIsTimed = True
                        Return 4
                    End If
                Else
                    Return 4
                End If


            ElseIf GetTrigger(NextCounter, 2) = 5 Then
                Recording = False
                ' A writing task keeps its time limit in field 4, and the pad is made editable
                ' before the countdown begins.
                Dim TimeCheck As String = GetTrigger(NextCounter, 4)
                If Not TimeCheck = Nothing Then
                    If Not Preview And Not Replay Then
                        Pad.RichTextBox_Pad.ReadOnly = False
                        EndStop = PositionFromTime(GetTrigger(NextCounter, 1))
                        TimeAllowed = TimeCheck
                        If ActionType = 1 Then
                            StartCountdown(GetTrigger(Counter, 4), False, False)

                        ElseIf ActionType = 2 Then
                            StartCountdown(GetTrigger(Counter, 3), True, False)

                        ElseIf ActionType = 3 Then
                            StartCountdown(GetTrigger(Counter, 4), False, False)

                        ElseIf ActionType = 6 Then
                            StartCountdown(GetTrigger(Counter, 4), True, False)

                        ElseIf ActionType = 7 Then
                            StartCountdown(GetTrigger(Counter, 4), False, True)
                        End If

                        SkipTrigger = True
                        Return 6
                    Else
                        TaskIsTimed = True
                        Return 5
                    End If

                Else
                    Return 5
                End If

            End If

        End If

        ' Also reached when Counter is the last trigger, since there is nothing to look ahead to.
        Return 0
    End Function
#End Region
End Class
