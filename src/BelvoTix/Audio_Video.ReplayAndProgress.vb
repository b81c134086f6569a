' Handles the replay, recording-to-MP3 and loading-progress side of the audio/video exercise form.
' Hover handlers build localized tooltips from GetText and place them with ShowInstructions3.
' Recordings become numbered MP3 files in MyExerciseFolder, either converted from the take's
' temporary WAV or copied from an imported MP3, and the SoundPlayer stop event chains replays by
' advancing ReplayNumber. A BackgroundWorker converts or plays a take; its completion handler
' dispatches on the shared TaskNo to offer recording, while Timer_Loading and Timer_PlayerLoading
' animate rows of blocks until conversion or media loading finishes. TaskNo, PlayResponse,
' FromStart, Loaded and MediaLoaded are class-wide flags that these handlers set and read in
' sequence.
Imports System.ComponentModel
Imports System.IO
Imports CefSharp
Imports System.Threading
Imports System.Drawing.Imaging
Imports NAudio.Wave

Partial Public Class Audio_Video
    Inherits Form

    ''' <summary>
    ''' The tooltip text is picked by substring of the sender's name, so any button whose name
    ''' contains none of "Pause", "Play" or "GoStart" (here GoEnd) gets text 38. The sender is
    ''' late-bound as Object, so Name and Top are resolved at run time. The tip sits 40 scaled units
    ''' above the button.
    ''' </summary>
    Private Sub Button_Pause_MouseEnter1(sender As Object, e As EventArgs) Handles Button_Play.MouseEnter, Button_Pause.MouseEnter, Button_GoStart.MouseEnter, Button_GoEnd.MouseEnter
        Dim mytext As String
        Dim mytop As Integer
        Dim myleft As Integer
        If InStr(sender.name, "Pause") > 0 Then
            mytext = GetText(75)
        ElseIf InStr(sender.name, "Play") > 0 Then
            mytext = GetText(76)
        ElseIf InStr(sender.name, "GoStart") > 0 Then
            mytext = GetText(98)
        Else
            mytext = GetText(38)
        End If
        mytop = sender.Top - ScaleUp(40)
        myleft = sender.left
        ShowInstructions3(mytext, mytop, myleft)
    End Sub
    Private Sub ShowHelp()
        Help.Buttons_AV2.Show()
        Help.Buttons_AV5.Show()
        Dim HelpText As String
        Dim MyArray As String()
        ' The help text holds one segment per language separated by "§", in the order French,
        ' English, Italian, Spanish, German. Any other language falls back to segment 1. If the
        ' text has fewer segments than the chosen index, the array access throws.
        Dim Separators() As Char = New Char(0) {"§"}
        HelpText = TextBox_Help.Text
        MyArray = HelpText.Split(Separators)
        If DefaultLanguage = "FRANÇAIS" Then
            HelpText = MyArray(0)
        ElseIf DefaultLanguage = "ITALIANO" Then
            HelpText = MyArray(2)
        ElseIf DefaultLanguage = "ESPAÑOL" Then
            HelpText = MyArray(3)
        ElseIf DefaultLanguage = "DEUTSCH" Then
            HelpText = MyArray(4)
        Else
            HelpText = MyArray(1)
        End If

        Help.Label_Txt.Text = HelpText
        ' The OK button, the docs label and the dialog height are all derived from the label's
        ' current height. For example, a 200-unit label puts OK at 200 + ScaleUp(30) and makes the
        ' form 200 + ScaleUp(130) tall.
        Help.Button_OK.Top = Help.Label_Txt.Height + ScaleUp(30)
        Help.Label_Docs.Top = Help.Label_Txt.Height + ScaleUp(45)
        Help.Height = Help.Label_Txt.Height + ScaleUp(130)
        Help.ShowDialog()
    End Sub
    ''' <summary>
    ''' Writes recording number RecordingNumber as "&lt;GetText(86)&gt; &lt;n&gt;.mp3" in
    ''' MyExerciseFolder. For example, 3 gives "... 3.mp3". The file is always rebuilt, not reused.
    ''' </summary>
    Private Sub RecordMP3(ByVal RecordingNumber As Byte, Optional ByVal IsMP3 As Boolean = False)
        Me.Cursor = Cursors.WaitCursor
        Button_StopRecord.Cursor = Cursors.WaitCursor
        Label_ShowMessage.Text = GetText(29)
        Label_ShowMessage_Shadow.Width = Label_ShowMessage.Width
        Label_ShowMessage_Shadow.Height = Label_ShowMessage.Height
        Label_ShowMessage.Show()
        Label_ShowMessage_Shadow.Show()
        ' Forces a repaint so the wait message shows before the conversion or copy, which runs on
        ' the UI thread and blocks it.
        Me.Update()
        If File.Exists(MyExerciseFolder & "\" & GetText(86, 0, True) & " " & RecordingNumber & ".mp3") Then
            'delete existing file
            SoundPlayer.URL = Nothing
            ' The player's URL is cleared above so it no longer points at the file. Attributes are
            ' then reset so that a read-only file can still be deleted.
            File.SetAttributes(MyExerciseFolder & "\" & GetText(86, 0, True) & " " & RecordingNumber & ".mp3", FileAttributes.Normal)
            File.Delete(MyExerciseFolder & "\" & GetText(86, 0, True) & " " & RecordingNumber & ".mp3")
        End If
        If IsMP3 = False Then 'not an imported file. Convert to MP3 but it must be recreated every time
            ' Source is the current take's WAV under
            ' saverep\machines\<ComputerName>\<TakeNumber>.wav.
            ConvertToMP3(saverep & "machines\" & ComputerName & "\" & TakeNumber & ".wav", MyExerciseFolder & "\" & GetText(86, 0, True) & " " & RecordingNumber & ".mp3")
            Label_ShowMessage.Hide()
            Label_ShowMessage_Shadow.Hide()
        Else 'imported MP3. Copy it to the MP3 file
            ' Overwrites the target with the imported take's MP3, then removes that take's WAV.
            File.Copy(saverep & "machines\" & ComputerName & "\" & TakeNumber & ".mp3", MyExerciseFolder & "\" & GetText(86, 0, True) & " " & RecordingNumber & ".mp3", True)
            File.Delete(saverep & "machines\" & ComputerName & "\" & TakeNumber & ".wav")
            Label_ShowMessage.Hide()
            Label_ShowMessage_Shadow.Hide()
        End If
        Me.Cursor = Cursors.Default
        Button_StopRecord.Cursor = Cursors.Hand
    End Sub
    ''' <summary>
    ''' A sender whose name contains "1" shows the preview count (Previews); any other sender shows
    ''' the attempt count (Attempts). The count replaces the "$" placeholder.
    ''' </summary>
    Private Sub Button_Start_MouseEnter1(sender As Object, e As EventArgs) Handles Button_Start1.MouseEnter, Button_Start2.MouseEnter
        Dim mylanguage As String
        Dim extratext As String
        If UseLanguage Then mylanguage = language Else mylanguage = DefaultLanguage
        If InStr(sender.name, "1") > 0 Then
            extratext = GetText(16)
            extratext = extratext.Replace("$", CStr(Previews))
        Else
            extratext = GetText(15)
            extratext = extratext.Replace("$", CStr(Attempts))
        End If
        ' The singular form is used when the count shown is 1. Replace does nothing if the exact
        ' phrase isn't in the text. French and German are left unchanged.
        If (InStr(sender.name, "1") > 0 And Previews = 1) Or (InStr(sender.name, "1") = 0 And Attempts = 1) Then
            If InStr(mylanguage, "ENGLISH") > 0 Then
                extratext = extratext.Replace("1 times", "once")
            ElseIf mylanguage = "ITALIANO" Then
                extratext = extratext.Replace("volte", "volta")
            ElseIf mylanguage = "ESPAÑOL" Then
                extratext = extratext.Replace("veces", "vez")
            End If
        End If
        ' In VB, And binds tighter than Or, so this reads Attempts = 2 Or (Previews = 2 And
        ' English). The replacement only changes text that contains the exact phrase "2 times".
        If Attempts = 2 Or Previews = 2 And InStr(mylanguage, "ENGLISH") > 0 Then
            extratext = extratext.Replace("2 times", "twice")
        End If
        ToLeft = False
        ' The tip goes 20 scaled units above the button and ScaleUp(70, False) to its right.
        ' ToLeft is cleared just before the call.
        ShowInstructions3(extratext, sender.Top - ScaleUp(20), sender.Left + ScaleUp(70, False))
    End Sub
    ''' <summary>
    ''' Hides Replay, locks both start buttons, and sets Replay, Preview and FromStart before
    ''' StartPlayer is called.
    ''' </summary>
    Private Sub Button_Replay_Click(sender As Object, e As EventArgs) Handles Button_Replay.Click
        Button_Replay.Hide()
        Button_Start1.Enabled = False
        Button_Start2.Enabled = False
        Button_Start1.Image = My.Resources.start2
        Button_Start2.Image = My.Resources.start2
        PrepButtons()
        Replay = True
        Preview = False
        FromStart = True
        StartPlayer()
    End Sub
    ''' <summary>
    ''' PlayResponse steps through three states. At 1, it becomes 2 once the player leaves the
    ''' stopped state. When the player then stops while it is 2, it drops back to 0 and the next
    ''' numbered recording is queued. For example, ReplayNumber 1 becomes 2 and "&lt;GetText(86)&gt;
    ''' 2.mp3" is loaded if it exists; StartPlayer runs either way.
    ''' </summary>
    Private Sub SoundPlayer_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles SoundPlayer.PlayStateChange
        If PlayResponse = 1 And SoundPlayer.playState <> WMPLib.WMPPlayState.wmppsStopped Then
            PlayResponse = 2
        ElseIf SoundPlayer.playState = WMPLib.WMPPlayState.wmppsStopped Then
            Dim StoppedUrl As String
            StoppedUrl = SoundPlayer.URL
            ' Hides the text panel when the sound that stopped was not defaultA and the main
            ' player is not paused.
            If InStr(StoppedUrl, "defaultA") = 0 AndAlso SoundPlayer.playState = WMPLib.WMPPlayState.wmppsStopped AndAlso MyPlayer.playState <> WMPLib.WMPPlayState.wmppsPaused AndAlso Panel_TextDisplay.Visible Then Panel_TextDisplay.Hide()
            If PlayResponse = 2 Then
                PlayResponse = 0
                FromStart = False
                ReplayNumber = ReplayNumber + 1
                If File.Exists(MyExerciseFolder & "\" & GetText(86, 0, True) & " " & ReplayNumber & ".mp3") Then SoundPlayer.URL = MyExerciseFolder & "\" & GetText(86, 0, True) & " " & ReplayNumber & ".mp3"
                StartPlayer()
            End If
        End If
    End Sub
    Private Sub Audio_Video_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Repaints the whole form after every resize.
        Me.Refresh()
    End Sub
    Private Sub BackgroundWorker_PlayRecord_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker_PlayRecord.DoWork
        ' TaskNo 3 only converts the temporary WAV on the worker thread, while Timer_Loading shows
        ' the progress and then plays the result.
        If TaskNo = 3 Then
            ConvertToMP3(saverep & "machines\" & ComputerName & "\" & TakeNumber & ".wav", saverep & "machines\" & ComputerName & "\" & TakeNumber & ".mp3")
        Else
            ' Any TaskNo other than 3 runs PlayRecord on the worker thread. Only TaskNo 1 and 2
            ' get follow-up in the completion handler.
            PlayRecord()
        End If
    End Sub
    ''' <summary>
    ''' RunWorkerCompleted is raised on the UI thread, so the dialogs and controls here are used
    ''' from that thread. TaskNo 1 shows the remaining count only when TimesAllowed &gt; 0. TaskNo 2
    ''' treats -1 as unlimited and otherwise decrements first, so 3 is shown as 2.
    ''' </summary>
    Private Sub BackgroundWorker_PlayRecord_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker_PlayRecord.RunWorkerCompleted
        Dim txt As String
        If TaskNo = 1 Then
            Application.UseWaitCursor = False
            txt = ""
            If TimesAllowed > 0 Then
                txt = ShowRequest(GetText(35) & " " & GetText(121) & " " & TimesAllowed & " " & GetText(6), GetText(117),
                            GetText(70))
            Else
                txt = ShowRequest(GetText(35), GetText(117),
                            GetText(70))
            End If

            ' ShowRequest returns the caption of the chosen button, so the choice is detected by
            ' comparing against text 70.
            If txt = GetText(70) Then ''record
                Button_StopRecord.Show()
                Button_PauseRecord.Show()
                Me.Update()
                ShowRequest(GetText(18), "&OK")
                Sleep(500)
                Button_PauseRecord.Enabled = True
                LightOn.Show()
                ' RecStart marks the recording's start in milliseconds, using
                ' Environment.TickCount.
                RecStart = Environment.TickCount
                StartRecord()
            Else
                ' When ActionCode is not 0, declining does nothing further here.
                If ActionCode = 0 Then 'skip to next action
                    Dim RecordNumber As Integer
                    ' If GetTrigger(Counter, 2) is 4, the current trigger supplies the recording
                    ' number from column 4; otherwise the next trigger (Counter + 1) does.
                    If GetTrigger(Counter, 2) = 4 Then
                        RecordNumber = GetTrigger(Counter, 4)
                    Else
                        RecordNumber = GetTrigger(Counter + 1, 4)
                    End If
                    RecordMP3(RecordNumber)

                    FromStart = False
                    StartPlayer()
                End If
            End If
        ElseIf TaskNo = 2 Then
            Application.UseWaitCursor = False

            If TimesAllowed = -1 Then
                txt = ShowRequest(GetText(35), GetText(117),
                            GetText(70))
            Else
                TimesAllowed -= 1
                txt = ShowRequest(GetText(35) & " " & GetText(121) & " " & TimesAllowed & " " & GetText(6), GetText(117),
                            GetText(70))
            End If
            If txt = GetText(70) Then ''record
                ShowRequest(GetText(18), "&OK")
                Sleep(500)
                ' Sets the deadline as the current tick count plus TimeAllowed milliseconds. For
                ' example, 30000 ends the activity 30 s after this line.
                StopActivityTime = Environment.TickCount + TimeAllowed
                LightOn.Show()
                StartRecord()
            Else
                Dim RecordNumber As Integer
                If GetTrigger(Counter, 2) = 4 Then
                    RecordNumber = GetTrigger(Counter, 4)
                Else
                    RecordNumber = GetTrigger(Counter + 1, 4)
                End If
                RecordMP3(RecordNumber)
                FromStart = False
                StartPlayer()
            End If
        End If
        ' Resets the dispatch value so that a later completion does not repeat the task 1 or task
        ' 2 branch.
        TaskNo = 0
        Exit Sub
    End Sub
    ''' <summary>
    ''' Each tick adds one block until PercentDone reaches 100. After that the converted take MP3
    ''' from TaskNo 3 is loaded and played, and the timer is stopped first so that this happens
    ''' once.
    ''' </summary>
    Private Sub Timer_Loading_Tick(sender As Object, e As EventArgs) Handles Timer_Loading.Tick
        If PercentDone < 100 Then
            GetProgress()
        Else
            Timer_Loading.Stop()
            EndProgress()
            Label_ShowMessage.Hide()
            Label_ShowMessage_Shadow.Hide()
            SoundPlayer.URL = saverep & "machines\" & ComputerName & "\" & TakeNumber & ".mp3"
            Panel_Player.Show()
            Button_PlayerShadow.Show()
            ' Blocks the UI for 100 ms before playback starts.
            Sleep(100)
            SoundPlayer.Ctlcontrols.play()
            Application.UseWaitCursor = False
        End If
    End Sub
    ''' <summary>
    ''' Shows the first hidden block in order from 1 to 10. When all ten are visible, the next call
    ''' hides them all, so ten calls fill the row and the eleventh clears it. The animation cycles
    ''' and does not track PercentDone.
    ''' </summary>
    Private Sub GetProgress()
        If block1.Visible = False Then
            block1.Show()
            Me.Update()
        ElseIf block2.Visible = False Then
            block2.Show()
            Me.Update()
        ElseIf block3.Visible = False Then
            block3.Show()
            Me.Update()
        ElseIf block4.Visible = False Then
            block4.Show()
            Me.Update()
        ElseIf block5.Visible = False Then
            block5.Show()
            Me.Update()
        ElseIf block6.Visible = False Then
            block6.Show()
            Me.Update()
        ElseIf block7.Visible = False Then
            block7.Show()
            Me.Update()
        ElseIf block8.Visible = False Then
            block8.Show()
            Me.Update()
        ElseIf block9.Visible = False Then
            block9.Show()
            Me.Update()
        ElseIf block10.Visible = False Then
            block10.Show()
            Me.Update()
        Else
            block1.Hide()
            block2.Hide()
            block3.Hide()
            block4.Hide()
            block5.Hide()
            block6.Hide()
            block7.Hide()
            block8.Hide()
            block9.Hide()
            block10.Hide()
            Me.Update()
        End If
    End Sub
    ''' <summary>
    ''' Hides all ten blocks without forcing a repaint.
    ''' </summary>
    Private Sub EndProgress()
        block1.Visible = False
        block2.Visible = False
        block3.Visible = False
        block4.Visible = False
        block5.Visible = False
        block6.Visible = False
        block7.Visible = False
        block8.Visible = False
        block9.Visible = False
        block10.Visible = False
    End Sub
    Private Sub Timer_RunSoundPlayer_Tick(sender As Object, e As EventArgs) Handles Timer_RunSoundPlayer.Tick
        ' Stops itself first so that defaultA.mp3 from the startup folder is played only once per
        ' start of the timer.
        Timer_RunSoundPlayer.Stop()
        SoundPlayer.URL = Application.StartupPath & "\defaultA.mp3"
        SoundPlayer.Ctlcontrols.play()
    End Sub
    Private Sub RichTextBox_DisplayText_GotFocus(sender As Object, e As EventArgs)
        ' Passes focus straight to Button_Base, so the text box does not keep focus.
        Button_Base.Focus()
    End Sub
    Private Sub Timer_TaskPreview_Tick(sender As Object, e As EventArgs) Handles Timer_TaskPreview.Tick
        ' A one-shot timer: it hides the task panel and resumes playback without starting over.
        Timer_TaskPreview.Stop()
        Panel_ShowTask.Hide()
        FromStart = False
        StartPlayer()
    End Sub
    Private Sub Timer_SoundStopped_Tick(sender As Object, e As EventArgs) Handles Timer_SoundStopped.Tick
        Panel_TextDisplay.Hide()
        Timer_SoundStopped.Stop()
    End Sub
    Private Sub Timer_BrowserInit_Tick(sender As Object, e As EventArgs) Handles Timer_BrowserInit.Tick
        ' Polls until CEF is initialized and MyTitle reads "Ready", then marks the player ready
        ' and stops polling.
        If CefInit AndAlso MyTitle = "Ready" Then
            PlayerReady = True
            Timer_BrowserInit.Stop()
        End If
    End Sub
    Public Sub SetNetVolume(ByVal Vol As Object)
        ' Vol is concatenated into the script as the third argument, so its string form must be a
        ' valid JavaScript value. For example, 50 yields "...'setVolume',50);".
        Browser.ExecuteScriptAsync("tbfunction_pgTBObjSet('sharedActions', 'setVolume'," & Vol & ");")
    End Sub
    Private Sub Timer_PlayerLoading_Tick(sender As Object, e As EventArgs) Handles Timer_PlayerLoading.Tick
        ' The interval is set back to 100 ms on every tick, so the 1000 ms set on timeout lasts
        ' for only one wait.
        Timer_PlayerLoading.Interval = 100
        Panel_Progress.Show()
        GetProgress2()
        If IsYT Then
            ' Start time is stored as seconds since midnight and captured only once per loading
            ' cycle, while MyStartTime is 0.
            If MyStartTime = 0 Then MyStartTime = TimeOfDay.Ticks \ TimeSpan.TicksPerSecond
            If PlayerReady Then
                If Loaded = False Then
                    If Not Browser.IsLoading Then Loaded = True
                Else
                    Dim ElapsedSeconds As Long
                    ElapsedSeconds = TimeOfDay.Ticks \ TimeSpan.TicksPerSecond - MyStartTime
                    ' Within 20 s of the start, the load script is sent once, guarded by
                    ' MediaLoaded. It passes "MediaHome|StartPos|EndPos" to the page. After 20 s,
                    ' the flags and start time are reset so that the whole sequence retries.
                    If ElapsedSeconds < 20 Then
                        If MediaLoaded = False Then
                            MediaLoaded = True
                            Sleep(1000)
                            Browser.ExecuteScriptAsync("tbfunction_htmlVideoControl('screen', 'unload');tbfunction_pgTBObjSet('sharedActions', 'user', '" & MediaHome & "|" & CStr(StartPos) & "|" & EndPos & "');")
                            Timer_EndLoad.Start()
                        End If
                    Else
                        'TimeOut
                        MediaLoaded = False
                        Loaded = False
                        MyStartTime = 0
                        Timer_PlayerLoading.Interval = 1000
                        Exit Sub
                    End If
                End If
            End If
        Else
            Try
                ' For the local player, a media item that reports attributes counts as loaded.
                ' Exceptions are swallowed because currentMedia may not be available yet, and the
                ' next tick simply tries again.
                If MyPlayer.currentMedia.attributeCount > 0 And Not MediaLoaded Then 'LOADING COMPLETE
                    MediaLoaded = True
                    Timer_EndLoad.Start()
                    ShowButtonHide(True)
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub GetProgress2()
        ' Same fill-then-clear animation as GetProgress, but over 28 blocks. At 100 ms per tick,
        ' one cycle fills in about 2.8 s. On the 29th call the panel is hidden, all blocks are
        ' cleared, and the UI blocks for 500 ms before the panel is shown again.
        If B1.Visible = False Then
            B1.Show()
            Me.Update()
        ElseIf B2.Visible = False Then
            B2.Show()
            Me.Update()
        ElseIf B3.Visible = False Then
            B3.Show()
            Me.Update()
        ElseIf B4.Visible = False Then
            B4.Show()
            Me.Update()
        ElseIf B5.Visible = False Then
            B5.Show()
            Me.Update()
        ElseIf B6.Visible = False Then
            B6.Show()
            Me.Update()
        ElseIf B7.Visible = False Then
            B7.Show()
            Me.Update()
        ElseIf B8.Visible = False Then
            B8.Show()
            Me.Update()
        ElseIf B9.Visible = False Then
            B9.Show()
            Me.Update()
        ElseIf B10.Visible = False Then
            B10.Show()
            Me.Update()
        ElseIf B11.Visible = False Then
            B11.Show()
            Me.Update()
        ElseIf B12.Visible = False Then
            B12.Show()
            Me.Update()
        ElseIf B13.Visible = False Then
            B13.Show()
            Me.Update()
        ElseIf B14.Visible = False Then
            B14.Show()
            Me.Update()
        ElseIf B15.Visible = False Then
            B15.Show()
            Me.Update()
        ElseIf B16.Visible = False Then
            B16.Show()
            Me.Update()
        ElseIf B17.Visible = False Then
            B17.Show()
            Me.Update()
        ElseIf B17.Visible = False Then
            B17.Show()
            Me.Update()
        ElseIf B18.Visible = False Then
            B18.Show()
            Me.Update()
        ElseIf B19.Visible = False Then
            B19.Show()
            Me.Update()
        ElseIf B20.Visible = False Then
            B20.Show()
            Me.Update()
        ElseIf B21.Visible = False Then
            B21.Show()
            Me.Update()
        ElseIf B22.Visible = False Then
            B22.Show()
            Me.Update()
        ElseIf B23.Visible = False Then
            B23.Show()
            Me.Update()
        ElseIf B24.Visible = False Then
            B24.Show()
            Me.Update()
        ElseIf B25.Visible = False Then
            B25.Show()
            Me.Update()
        ElseIf B26.Visible = False Then
            B26.Show()
            Me.Update()
        ElseIf B27.Visible = False Then
            B27.Show()
            Me.Update()
        ElseIf B28.Visible = False Then
            B28.Show()
            Me.Update()
        Else
            Panel_Progress.Hide()
            B1.Hide()
            B2.Hide()
            B3.Hide()
            B4.Hide()
            B5.Hide()
            B6.Hide()
            B7.Hide()
            B8.Hide()
            B9.Hide()
            B10.Hide()
            B11.Hide()
            B12.Hide()
            B13.Hide()
            B14.Hide()
            B15.Hide()
            B16.Hide()
            B17.Hide()
            B18.Hide()
            B19.Hide()
            B20.Hide()
            B21.Hide()
            B22.Hide()
            B23.Hide()
            B24.Hide()
            B25.Hide()
            B26.Hide()
            B27.Hide()
            B28.Hide()
            Sleep(500)
            Panel_Progress.Show()
        End If
    End Sub
    Private Sub EndProgress2()
        ' Also stops Timer_PlayerLoading, so calling this ends the loading animation for good, not
        ' just the current cycle.
        Panel_Progress.Hide()
        Timer_PlayerLoading.Stop()
        B1.Hide()
        B2.Hide()
        B3.Hide()
        B4.Hide()
        B5.Hide()
        B6.Hide()
        B7.Hide()
        B8.Hide()
        B9.Hide()
        B10.Hide()
        B11.Hide()
        B12.Hide()
        B13.Hide()
        B14.Hide()
        B15.Hide()
        B16.Hide()
        B17.Hide()
        B18.Hide()
        B19.Hide()
        B20.Hide()
        B21.Hide()
        B22.Hide()
        B23.Hide()
        B24.Hide()
        B25.Hide()
        B26.Hide()
        B27.Hide()
        B28.Hide()

    End Sub
End Class
