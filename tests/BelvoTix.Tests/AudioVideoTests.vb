''' <summary>
''' The audio / video exercise window (Audio_Video) on exercises the tests write, opened as Start
''' opens them (ListBox_Subjects_Click), driven through its own buttons and timers, with the
''' player, browser and recording stand-ins.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class AudioVideoTests
    ''' <summary>
    ''' Share is the fresh school share that NewShare makes for each test. Home is the teacher's
    ''' exercise folder inside it, where Open writes the media, the cue sound and the .jrd file.
    ''' </summary>
    Private Share, Home As String
    ''' <summary>What the window did, in order, as its controls and players reported it.</summary>
    Private Log As New List(Of String)
    ''' <summary>
    ''' A Tick event means this is a Windows Forms timer, so it ticks on the UI thread. Its ticks
    ''' therefore keep arriving while a modal window runs its own message loop. That lets queued
    ''' actions close a modal Pad or Help window that is blocking the test.
    ''' </summary>
    Private WithEvents Helper As New Timer With {.Interval = 50}
    ''' <summary>
    ''' Each pair is a condition and an action. Helper_Tick tests every condition every 50 ms and
    ''' runs an action once, on the first tick its condition returns True.
    ''' </summary>
    Private Pending As New List(Of KeyValuePair(Of Func(Of Boolean), Action))

    <SetUp>
    Public Sub NewShare()
        ' Every test gets a new share, so files, attempt folders and settings written by an
        ' earlier test are not seen.
        Share = NewSchool()
        Home = Share & "ENGLISH/teachers/SMITH/Ex/"
        Directory.CreateDirectory(Home)
        ' The Help test expects the exercise documents to be copied under this folder.
        OpenPersoFolder = Share & "home"
        ' These flags are shared state that the window sets and reads. Clearing them keeps a
        ' replay or quit from an earlier test from changing how the next window behaves.
        AMPlayerRun = False : Replay = False : QuitExercise = False : Transitioning = False
        Log.Clear() : Pending.Clear()
    End Sub

    <TearDown>
    Public Sub CloseAll()
        ' The timer is stopped first, so no pending action fires on the forms disposed below.
        Helper.Stop()
        ' ToList takes a copy, because disposing a form changes Application.OpenForms while the
        ' loop runs. Dialogue is the one form left open.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot Dialogue Then f.Dispose()
        Next
        Forms.Start.Dispose()
        WriteSettings(Share)
    End Sub

    Private Sub Tone(FileName As String, Seconds As Double)
        ' Mono, 16-bit, 8000 samples per second. A 2000 ms exercise gets 16000 samples.
        Using w As New NAudio.Wave.WaveFileWriter(FileName, New NAudio.Wave.WaveFormat(8000, 16, 1))
            For i As Integer = 0 To CInt(8000 * Seconds) - 1
                ' A sine at 0.3 of full scale that steps 0.3 radians per sample, about 382 Hz at
                ' 8000 Hz.
                w.WriteSample(CSng(0.3 * Math.Sin(i * 0.3)))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Lays out exercise "Ex" as the teacher's program does (.mdc, .jrd, the media as a WAV of the
    ''' given length, an MP3 cue sound "cue") and opens it from Start's exercise list.
    ''' </summary>
    Private Function Open(Kind As String, Media As String, LengthMs As Integer, Dtype As Integer, Attempts As String, Previews As Integer, ParamArray Triggers() As String) As Audio_Video
        ' Media with "//" is a web address, so no file is written and the .jrd line carries the
        ' address as it is. Otherwise the tone lasts LengthMs / 1000 seconds, e.g. 2000 gives 2 s.
        If Not Media.Contains("//") Then Tone(Home & Media, LengthMs / 1000)
        Tone(Home & "cue.wav", 0.3)
        ' The cue WAV is converted by the lame encoder. WaitForExit ensures cue.mp3 exists before
        ' the exercise loads, since trigger types 3 and 6 name "cue" and the log expects "sound
        ' cue.mp3".
        Process.Start(New ProcessStartInfo("lame", "--quiet """ & Home & "cue.wav"" """ & Home & "cue.mp3""") With {.UseShellExecute = False}).WaitForExit()
        ' Fixed .jrd lines in order: header, kind, name, attempts, previews, Dtype, media, files
        ' folder, the length in ms twice, then the trigger count. The first test shows how the
        ' window reads them: "3,1" gives Attempts 3 and R2L 1, and 2000 gives MediaLength and
        ' EndPos of 2000.
        Dim Lines As New List(Of String) From {"Exercise 4.0.0.0 ENGLISH Stretch=1", Kind, "Ex", "", Attempts, CStr(Previews), CStr(Dtype),
            If(Media.Contains("//"), Media, "media,SMITH\Ex\" & Media), "files,SMITH\Ex\", "", "", "", "", "", CStr(LengthMs), "", "",
            CStr(Triggers.Length), If(Kind = "audio", "AUDIO", "VIDEO"), "", "", "0", CStr(LengthMs), "Objects"}
        ' One trigger per line after the count. Fields are comma-separated, with the position in
        ' ms first and the type second.
        Lines.AddRange(Triggers)
        Lines.Add("#Objects")
        ' Lines are joined with CRLF.
        File.WriteAllText(Home & "Ex.jrd", String.Join(vbCrLf, Lines))
        Dim ClassFolder As String = Share & "ENGLISH/" & CurrentYear & "/classes/3A/"
        ' The class's .mdc file holds the teacher name of the Home folder, encrypted with
        ' psEncrypt.
        File.WriteAllText(ClassFolder & "Ex.mdc", psEncrypt("SMITH", "DECRYPTION_KEY_PLACEHOLDER"))
        ' A student folder without attempts (Start refuses an exercise tried less than 50 min ago).
        If Directory.Exists(ClassFolder & "MARTIN Paul") Then Directory.Delete(ClassFolder & "MARTIN Paul", True)
        ' The student folder is recreated empty. AttemptFolder later expects exactly one attempt
        ' folder inside it.
        Directory.CreateDirectory(ClassFolder & "MARTIN Paul")
        ' Start works for this student, so the attempt is written into the folder just made.
        Student = "MARTIN Paul"
        Dim TheStart = Forms.Start
        ' ListDisplay is a private Byte field of Start. It is set through reflection before the
        ' click handler, which reads it, runs.
        TheStart.GetType().GetField("ListDisplay", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(TheStart, CByte(2))
        TheStart.ListBox_Subjects.Items.Add("Ex")
        TheStart.ListBox_Subjects.SelectedIndex = 0
        ' The private click handler is called directly, so the exercise opens the way a click in
        ' the list opens it.
        CallPrivate(TheStart, "ListBox_Subjects_Click", TheStart.ListBox_Subjects, EventArgs.Empty)
        Dim av = Forms.Audio_Video
        Assert.That(av.Visible, "Start opened the exercise")
        ' The handlers are attached before anything is driven, so the log starts just after
        ' loading.
        Watch(av)
        Return av
    End Function

    ''' <summary>Logs, as they happen, the texts, doors, countdown, lights, tasks and players.</summary>
    Private Sub Watch(av As Audio_Video)
        ' Substring(5) drops the "wmpps" prefix of the state name. wmppsPlaying gives "text Hello
        ' Playing" when Label1 shows Hello during play.
        AddHandler av.Label1.TextChanged, Sub() Log.Add("text " & av.Label1.Text & " " & av.MyPlayer.playState.ToString.Substring(5))
        ' Only appearances are logged, not hiding. The entry carries the Ready label's text at
        ' that moment, e.g. "doors Get ready to speak.".
        AddHandler av.Doors_Panel.VisibleChanged, Sub() If av.Doors_Panel.Visible Then Log.Add("doors " & av.Ready.Text)
        AddHandler av.CountDown.TextChanged, Sub() Log.Add("count " & av.CountDown.Text)
        AddHandler av.LightOn.VisibleChanged, Sub() If av.LightOn.Visible Then Log.Add("light")
        AddHandler av.Label_Record.VisibleChanged, Sub() If av.Label_Record.Visible Then Log.Add("label " & av.Label_Record.Text)
        AddHandler av.Panel_ShowTask.VisibleChanged, Sub() If av.Panel_ShowTask.Visible Then Log.Add("task " & av.Label_ShowTask.Text)
        AddHandler av.block1.VisibleChanged, Sub() If av.block1.Visible Then Log.Add("blocks")
        AddHandler av.Writing_Counter.TextChanged, Sub() Log.Add("writing " & av.Writing_Counter.Text)
        ' newState is converted to WMPPlayState so the entry shows a name such as "Paused" rather
        ' than a number.
        AddHandler av.MyPlayer.PlayStateChange, Sub(s, e) Log.Add("player " & CType(e.newState, WMPLib.WMPPlayState).ToString.Substring(5))
        AddHandler av.SoundPlayer.PlayStateChange,
            Sub(s, e) If e.newState = WMPLib.WMPPlayState.wmppsPlaying Then Log.Add("sound " & Path.GetFileName(av.SoundPlayer.URL.Replace("\", "/")))
        ' Forms.Pad is the shared pad window. Its appearance is logged as "pad".
        AddHandler Forms.Pad.VisibleChanged, Sub() If Forms.Pad.Visible Then Log.Add("pad")
    End Sub

    ''' <summary>Does Action once Condition holds, from a timer (so also under a modal window).</summary>
    Private Sub Later(Condition As Func(Of Boolean), Action As Action)
        ' The pair waits in Pending until a tick finds its condition True.
        Pending.Add(New KeyValuePair(Of Func(Of Boolean), Action)(Condition, Action))
        ' Starting the timer when it is already running has no effect. It keeps ticking until
        ' CloseAll stops it.
        Helper.Start()
    End Sub

    Private Sub Helper_Tick(sender As Object, e As EventArgs) Handles Helper.Tick
        ' The loop runs over a copy, so Pending can be changed inside it.
        For Each p In Pending.ToList()
            ' The entry is removed before its action runs. An action that opens or closes a modal
            ' window lets ticks run again inside it, and those ticks must not run the same action
            ' a second time.
            If p.Key.Invoke() Then Pending.Remove(p) : p.Value.Invoke()
        Next
    End Sub

    ''' <summary>Checks that the log holds these entries in this order (others may come between).</summary>
    Private Sub InOrder(ParamArray Entries() As String)
        ' From is the index just after the last match, so each entry must come later in the log
        ' than the one before it.
        Dim From As Integer = 0
        For Each Entry As String In Entries
            ' With the log a, b, a and the entries b, a: b is found at 1, then the search for a
            ' starts at 2 and finds it there.
            Dim i As Integer = Log.IndexOf(Entry, From)
            ' The failure message gives the missing entry, the index where the search began and
            ' the whole log.
            Assert.That(i, [Is].GreaterThanOrEqualTo(0), Entry & " after entry " & From & " in:" & vbLf & String.Join(vbLf, Log))
            From = i + 1
        Next
    End Sub

    Private Function AttemptFolder() As String
        ' Single fails the test unless exactly one attempt folder exists.
        Return Directory.GetDirectories(Share & "ENGLISH/" & CurrentYear & "/classes/3A/MARTIN Paul").Single()
    End Function

    Private Function Ready(av As Audio_Video) As Boolean
        ' Loading is over once the graded start button is enabled and the progress panel is
        ' hidden. The wait lasts up to 10 s. And evaluates both sides every time.
        Return WaitFor(Function() av.Button_Start2.Enabled And Not av.Panel_Progress.Visible, 10)
    End Function

    <Test>
    Public Sub LoadingEndsWithTheStartButtonsForAudioVideoAndWebMedia()
        ' Four triggers, 3 attempts with R2L 1, 2 previews and Dtype 1. Trigger 3, "900,5,2,", has
        ' "2" as its third field.
        Dim av = Open("audio", "audio.wav", 2000, 1, "3,1", 2, "300,1,Hello,,", "500,4,1000,1,1", "900,5,2,", "1500,1,End,,")
        Assert.That(av.Visible And Not Forms.Start.Visible)
        Assert.That(av.Panel_Progress.Visible And av.Instructions.Text = GetText(81))
        Assert.That(Ready(av))
        Assert.That(av.Text, Does.EndWith(" - Ex"))
        ' TriggerTotal equals the count written to the .jrd. MediaLength and EndPos equal the 2000
        ' ms length line.
        Assert.That({Attempts, R2L, Previews, Dtype, GetPrivate(av, "TriggerTotal"), GetPrivate(av, "MediaLength"), GetPrivate(av, "EndPos")},
                    [Is].EqualTo({3, 1, 2, 1, 4, 2000, 2000}))
        ' GetTrigger counts triggers and fields from 1. Field 3 of "300,1,Hello,," is "Hello".
        Assert.That(av.GetTrigger(1, 3), [Is].EqualTo("Hello"))
        Assert.That(av.GetTrigger(3, 3), [Is].EqualTo("2"))
        Assert.That(av.MyPlayer.URL.Replace("\", "/"), [Is].EqualTo(Home & "audio.wav"))
        ' The exercise folder name is the exercise name, its two-digit ordinal and part of
        ' CurrentFolderName.
        Assert.That(MyExerciseFolder, Does.EndWith("\Ex-02_" & CurrentFolderName.Substring(6)))
        Assert.That(av.Button_Start1.Visible And av.Button_Start1.Enabled And Not av.Button_Play.Visible)
        Assert.That(av.Panel_RoundShape.Visible And Not av.VideoBase.Visible)
        av.Dispose()

        ' A video file with Dtype 2 shows the free Play button beside the graded start button
        ' instead of the preview button.
        av = Open("video", "video.wav", 2000, 2, "1", 1, "300,1,Hello,,")
        Assert.That(Ready(av))
        Assert.That(IsVideo And av.VideoBase.Visible And av.MyPlayer.Visible And Not av.Panel_RoundShape.Visible)
        Assert.That(av.Button_Play.Visible And av.Button_Start2.Visible And Not av.Button_Start1.Visible)
        Assert.That(av.MyPlayer.playState, [Is].EqualTo(WMPLib.WMPPlayState.wmppsStopped))
        av.Dispose()

        ' For a web address the browser panel is used. The player gets no URL, and PlayerReady is
        ' set.
        av = Open("video", "https://youtu.be/abc", 2000, 1, "1", 1, "300,1,Hello,,")
        Assert.That(Ready(av))
        Assert.That(av.IsYT And av.Panel_Browser.Left = 13 And PlayerReady)
        Assert.That(av.MyPlayer.URL, [Is].Empty)
    End Sub

    <Test>
    Public Sub PreviewShowsTheTaskPanelsAndTheFreeControlsMoveThePlayer()
        ' Types 4 and 5 are a recording and a writing task. During a preview each only shows its
        ' task panel.
        Dim av = Open("audio", "audio.wav", 1200, 1, "1", 1, "300,1,Say,,", "400,4,,1,", "700,1,Write,,", "800,5,1,3000")
        Assert.That(Ready(av))
        ' Calling the preview timer's tick directly ends each task panel at once instead of
        ' waiting for its time.
        Later(Function() Log.Contains("task " & GetText(125)), Sub() CallPrivate(av, "Timer_TaskPreview_Tick", Nothing, EventArgs.Empty))
        Later(Function() Log.Contains("task " & GetText(128)), Sub() CallPrivate(av, "Timer_TaskPreview_Tick", Nothing, EventArgs.Empty))
        av.Button_Start1.PerformClick()
        ' The preview uses up the only preview (1 becomes 0) and disables its button as soon as it
        ' is clicked.
        Assert.That(Previews = 0 And Not av.Button_Start1.Enabled)
        Assert.That(WaitFor(Function() av.Button_Start2.Enabled, 15))
        InOrder("text Say Playing", "player Paused", "task " & GetText(125), "player Playing", "text Write Playing", "player Paused", "task " & GetText(128), "player Playing", "player Stopped")
        ' A preview turns on no light, opens no pad and shows no recording label.
        Assert.That(Log, Has.No.Member("light").And.No.Member("pad").And.No.Member("label " & GetText(86)))
        ' Nothing is saved during a preview.
        Assert.That(Directory.GetFiles(AttemptFolder()), [Is].Empty)
        ' Attempts stays at 1 and the exercise is not finished.
        Assert.That(Not av.Button_Start1.Enabled And Attempts = 1 And Not ExerciseFinished)
        av.Dispose()

        ' Free listening (Dtype 2): Play, Pause, Play again, to start, to end, the position knob.
        av = Open("audio", "audio.wav", 3000, 2, "1", 1, "2500,1,End,,")
        ' Dtype 2 is free listening. The Play, Pause, GoStart and GoEnd buttons move the player
        ' directly.
        Assert.That(Ready(av))
        av.Button_Play.PerformClick()
        ' MSecs is the window's position in ms. Waiting past 700 ensures playback has really
        ' started.
        Assert.That(WaitFor(Function() av.MSecs > 700, 5))
        av.Button_Pause.PerformClick()
        Dim At As Double = av.MyPlayer.Ctlcontrols.currentPosition
        WaitFor(Function() False, 0.3)
        ' After 0.3 s paused, the position has not moved from At.
        Assert.That(av.MyPlayer.playState = WMPLib.WMPPlayState.wmppsPaused And av.MyPlayer.Ctlcontrols.currentPosition = At And av.Button_Play.Enabled)
        av.Button_Play.PerformClick()
        Assert.That(av.MyPlayer.playState, [Is].EqualTo(WMPLib.WMPPlayState.wmppsPlaying))
        ' Play resumes from the paused position, not from the start.
        Assert.That(av.MyPlayer.Ctlcontrols.currentPosition, [Is].InRange(At, At + 0.3))
        av.Button_GoStart.PerformClick()
        ' GoStart stops the player and sets MSecs to 0. The marker goes back to 70, the left end
        ' of the scale.
        Assert.That(av.MyPlayer.playState = WMPLib.WMPPlayState.wmppsStopped And av.MSecs = 0 And av.Marker.Left = 70)
        av.Button_GoEnd.PerformClick()
        Assert.That(WaitFor(Function() av.MyPlayer.playState = WMPLib.WMPPlayState.wmppsPaused, 2))
        ' GoEnd leaves the 3 s media paused between 2.25 and 2.5 s.
        Assert.That(av.MyPlayer.Ctlcontrols.currentPosition, [Is].InRange(2.25, 2.5))
        ' The knob dragged to a third of the scale (657 pixels from 70 for the 3 s) sets the player there.
        DragKnobTo(av, 70 + 219)
        Assert.That(av.Counter, [Is].EqualTo(0))
        av.Button_Play.PerformClick()
        ' Play from the dragged position goes on to the End trigger at 2500 ms.
        Assert.That(WaitFor(Function() Log.Contains("text End Playing"), 3))
        av.Dispose()

        ' On a display 1.25 times as wide, the scale starts at 88 and is 821 pixels long.
        ScaleW = 1.25
        ' With ScaleW 1.25 the scale starts at 87.5, rounded to 88, and is 657 × 1.25 = 821.25
        ' pixels long, so 821. A third of it is 273.67, rounded to 274.
        av = Open("audio", "audio.wav", 3000, 2, "1", 1, "2500,1,End,,")
        Assert.That(Ready(av))
        DragKnobTo(av, 88 + 274)
    End Sub

    ''' <summary>Drags the position knob to X: the marker stands there and the player pauses near 1 s.</summary>
    Private Sub DragKnobTo(av As Audio_Video, X As Integer)
        ' The knob is driven through its private mouse handlers: down on the knob, then the screen
        ' cursor is moved to X at the knob's row, then move and up.
        CallPrivate(av, "Button_ChangePos_MouseDown", av.Button_ChangePos, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Cursor.Position = av.PointToScreen(New Point(X, av.Button_ChangePos.Top + 15))
        CallPrivate(av, "Button_ChangePos_MouseMove", av.Button_ChangePos, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        CallPrivate(av, "Button_ChangePos_MouseUp", av.Button_ChangePos, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.That(av.Marker.Left, [Is].EqualTo(X))
        Assert.That(WaitFor(Function() av.MyPlayer.playState = WMPLib.WMPPlayState.wmppsPaused, 2))
        ' X is a third of the scale for 3 s of media, so the player stops about 1 s in.
        Assert.That(av.MyPlayer.Ctlcontrols.currentPosition, [Is].InRange(1.0, 1.2))
    End Sub

    <Test>
    Public Sub GradedAttemptRunsEachTriggerTypeAsThePositionPassesIt()
        ' Trigger types used here: 1 text, 2 a pause of the given ms with a text, 3 a cue sound
        ' with a text, 6 a question with a cue, 4 a recording, 7 a repetition, 5 a writing task.
        Dim av = Open("audio", "audio.wav", 6000, 1, "2", 1, "300,1,Hello,,", "800,3,cue,600,Cue text", "1400,2,500,,Pause text",
                      "2000,6,cue,1000,Answer after the beep", "2100,4,1000,1,1", "2600,7,Repeat,1000", "2700,4,1000,2,1",
                      "3500,1,Write,1000", "3600,5,3,2000", "4500,7,Again,1000", "4600,5,4,1000", "5500,1,End,,")
        Assert.That(Ready(av))
        Log.Clear()
        ' The pad text is filled in as soon as the pad appears, so the timed writing task saves
        ' it.
        Later(Function() Forms.Pad.Visible, Sub() Forms.Pad.RichTextBox_Pad.Text = "My answer")
        av.Button_Start2.PerformClick()
        ' Every trigger has to be passed, with countdowns, recordings and writing times, so the
        ' wait allows up to 40 s.
        Assert.That(WaitFor(Function() av.Button_Start2.Enabled, 40))
        InOrder("player Playing", "text Hello Playing", "text Cue text Playing", "sound cue.mp3",
                "player Paused", "text Pause text Paused", "player Playing",
                "player Paused", "text Answer after the beep Paused", "sound cue.mp3", "label Recording", "doors Get ready to speak.", "count 0", "light", "player Playing",
                "label Repeat!", "text Repeat Playing", "doors Get ready to speak.", "count 0", "player Paused", "light", "player Playing",
                "text Write Playing", "label Writing", "doors Get ready to write.", "count 0", "player Paused", "writing 00:02", "pad", "writing 00:00", "player Playing",
                "label Repeat!", "text Again Playing", "doors Get ready to write.", "count 0", "player Paused", "writing 00:01", "writing 00:00", "player Playing",
                "text End Playing", "player Stopped")
        Dim Answers As String = AttemptFolder() & "/"
        ' A recording is numbered by its fourth field ("2100,4,1000,1,1" gives 1). A written
        ' answer is numbered by its third field ("3600,5,3,2000" gives 3).
        Assert.That(Directory.GetFiles(Answers).Select(Function(f) Path.GetFileName(f)),
                    [Is].EquivalentTo({GetText(86, 0, True) & " 1.mp3", GetText(86, 0, True) & " 2.mp3", GetText(116, 0, True) & " 3.rtf", GetText(116, 0, True) & " 4.rtf"}))
        ' A recording of 1000 ms gives an MP3 of 0.9 to 2 s.
        Assert.That(Mp3Seconds(Answers & GetText(86, 0, True) & " 1.mp3"), [Is].InRange(0.9, 2))
        Assert.That(Mp3Seconds(Answers & GetText(86, 0, True) & " 2.mp3"), [Is].InRange(0.9, 2))
        Assert.That(File.ReadAllText(Answers & GetText(116, 0, True) & " 3.rtf"), Does.StartWith("{\rtf").And.Contains("My answer"))
        ' The saved written answer is read-only.
        Assert.That(File.GetAttributes(Answers & GetText(116, 0, True) & " 3.rtf") And FileAttributes.ReadOnly, [Is].EqualTo(FileAttributes.ReadOnly))
        ' The graded run used one attempt (2 becomes 1), finished the exercise and offers the
        ' replay.
        Assert.That(ExerciseFinished And av.Button_Replay.Visible And Attempts = 1 And Not Forms.Pad.Visible)
    End Sub

    ''' <summary>Records 0.3 s, pauses 0.6 s, records 0.3 s more and stops.</summary>
    Private Sub PausedTake(av As Audio_Video)
        WaitFor(Function() False, 0.3)
        ' While paused, the pause button shows text 90 and the stop button is disabled.
        av.Button_PauseRecord.PerformClick()
        Assert.That(av.Button_PauseRecord.Text = GetText(90) And Not av.Button_StopRecord.Enabled)
        WaitFor(Function() False, 0.6)
        av.Button_PauseRecord.PerformClick()
        ' Resuming brings back text 75 and the stop button.
        Assert.That(av.Button_PauseRecord.Text = GetText(75) And av.Button_StopRecord.Enabled)
        WaitFor(Function() False, 0.3)
        av.Button_StopRecord.PerformClick()
    End Sub

    <Test>
    Public Sub OralAnswerIsPausedPlayedBackRedoneConvertedAndKept()
        ' An encoder that takes half a second, so that the conversion's progress shows.
        File.WriteAllText(Share & "slowlame", "#!/bin/sh" & vbLf & "sleep 0.5" & vbLf & "exec lame ""$@""" & vbLf)
        ' The script has to be executable before the program can run it as its encoder.
        Process.Start("chmod", "+x """ & Share & "slowlame""").WaitForExit()
        ' The Encoder line of the program's ini now points to the slow script, so the conversion's
        ' progress panel shows.
        File.WriteAllText(Path.Combine(ProgramFolder, "Branelio.ini"), File.ReadAllText(Path.Combine(ProgramFolder, "Branelio.ini")).Replace("Encoder=lame", "Encoder=" & Share & "slowlame"))
        ' The fifth field of each type 4 trigger is the number of takes allowed: 3, 2 and 1. The
        ' dialogs checked later mention three times and twice.
        Dim av = Open("audio", "audio.wav", 2000, 1, "2", 1, "300,1,Say one,,", "400,4,,1,3", "800,1,Say two,,", "900,4,,2,2", "1100,1,Say three,,", "1200,4,,3,1", "1500,1,End,,")
        Assert.That(Ready(av))
        ' TakeNumber goes up by one each time a take starts, so T + n is the n-th take of this
        ' run.
        Dim T As Integer = TakeNumber
        ' Takes are written here as the take number followed by .mp3.
        Dim Takes As String = Share & "machines/PC1/"
        ' The replies are consumed in order, one by each dialog the window shows. Their texts are
        ' collected in Shown and checked at the end.
        Answer("&OK", "&No", "&OK", "&Yes", "&OK", "&Yes", "&OK")
        av.Button_Start2.PerformClick()
        Assert.That(WaitFor(Function() TakeNumber = T + 1, 5))
        PausedTake(av)
        ' The short take is played back, then recorded again (No).
        Assert.That(WaitFor(Function() TakeNumber = T + 2, 10))
        ' A take of 15 s or more (the last take's pause not counted) is converted, then played in
        ' the panel and kept through Next.
        RecStart -= 15000
        ' Moving RecStart 15000 ms earlier makes this take appear 15 s longer when it stops.
        av.Button_StopRecord.PerformClick()
        Assert.That(WaitFor(Function() av.Panel_Player.Visible, 10))
        Assert.That(Log, Has.Member("blocks"))
        ' The kept take, the second of the first task, is played from the machine folder in the
        ' panel's sound player.
        Assert.That(av.SoundPlayer.URL.Replace("\", "/"), [Is].EqualTo(Takes & (T + 2) & ".mp3"))
        Assert.That(av.SoundPlayer.playState, [Is].EqualTo(WMPLib.WMPPlayState.wmppsPlaying))
        ' Its bytes are kept, so the saved answer 1 can be compared against them.
        Dim Kept() As Byte = File.ReadAllBytes(Takes & (T + 2) & ".mp3")
        av.Button_Next.PerformClick()
        ' The second task: a take paused then resumed, kept (Yes) after it is played back.
        Assert.That(WaitFor(Function() TakeNumber = T + 3, 10))
        PausedTake(av)
        ' The third task allows one take: kept as soon as it stops.
        Assert.That(WaitFor(Function() TakeNumber = T + 4, 10))
        WaitFor(Function() False, 0.3)
        av.Button_StopRecord.PerformClick()
        Assert.That(WaitFor(Function() av.Button_Start2.Enabled, 10))
        ' In order: the limit of three takes, playback and No, playback and Yes for the second
        ' task, then the two-take limit, and so on up to the one-take task.
        Assert.That(Shown, [Is].EqualTo({GetText(96) & " " & GetText(20) & " " & GetText(118).Replace("$", "3"), GetText(35) & " " & GetText(121) & " 2 " & GetText(6),
                                         GetText(18), GetText(35) & " " & GetText(121) & " 1 " & GetText(6), GetText(96) & " " & GetText(20) & " " & GetText(118).Replace("$ times", "twice"),
                                         GetText(35) & " " & GetText(121) & " 1 " & GetText(6), GetText(96) & " " & GetText(20)}))
        Dim Answers As String = AttemptFolder() & "/" & GetText(86, 0, True)
        Assert.That(File.ReadAllBytes(Answers & " 1.mp3"), [Is].EqualTo(Kept))
        ' A paused take counts 0.3 s recorded, 0.6 s paused and 0.3 s recorded, so its MP3 lasts
        ' about 0.6 s.
        Assert.That(Mp3Seconds(Answers & " 2.mp3"), [Is].InRange(0.5, 0.9))
        ' The one-take task recorded about 0.3 s.
        Assert.That(Mp3Seconds(Answers & " 3.mp3"), [Is].InRange(0.2, 0.6))
    End Sub

    <Test>
    Public Sub UntimedWrittenAnswerOpensThePadAndIsSavedReadOnly()
        ' "400,5,4," gives no time, so the writing is untimed. The pad is modal, and it is answer
        ' 4 from the third field.
        Dim av = Open("audio", "audio.wav", 1500, 1, "2", 1, "300,1,Write,,", "400,5,4,", "800,1,End,,")
        Assert.That(Ready(av))
        ' The pad is modal, so only the timer can fill it in and close it while the click is still
        ' running.
        Later(Function() Forms.Pad.Visible And Forms.Pad.Modal,
              Sub()
                  Forms.Pad.RichTextBox_Pad.Text = "Untimed answer"
                  Forms.Pad.Button_ClosePad.PerformClick()
              End Sub)
        av.Button_Start2.PerformClick()
        Assert.That(WaitFor(Function() av.Button_Start2.Enabled, 10))
        InOrder("text Write Playing", "player Paused", "label Writing", "pad", "player Playing", "text End Playing", "player Stopped")
        Dim Written As String = AttemptFolder() & "/" & GetText(116, 0, True) & " 4.rtf"
        Assert.That(File.ReadAllText(Written), Does.Contain("Untimed answer"))
        Assert.That(File.GetAttributes(Written) And FileAttributes.ReadOnly, [Is].EqualTo(FileAttributes.ReadOnly))
    End Sub

    <Test>
    Public Sub ReplayPlaysTheRecordingsAndShowsTheWrittenAnswersInTheirPlaces()
        ' A question (type 6) after a repetition (type 7) is answered in the next trigger's recording.
        Dim av = Open("audio", "audio.wav", 3000, 1, "2", 1, "300,7,Speak,1000", "400,4,1000,1,1", "1800,6,cue,500,Answer", "1900,4,1000,2,1",
                      "2200,1,Write,,", "2300,5,3,", "2700,1,End,,")
        ' With two attempts, the replay can still be checked after the first attempt is over.
        Assert.That(Ready(av))
        Later(Function() Forms.Pad.Visible And Forms.Pad.Modal,
              Sub()
                  Forms.Pad.RichTextBox_Pad.Text = "Replay me"
                  Forms.Pad.Button_ClosePad.PerformClick()
              End Sub)
        av.Button_Start2.PerformClick()
        ' The replay button appears once the graded attempt has ended.
        Assert.That(WaitFor(Function() av.Button_Replay.Visible And av.Button_Start2.Enabled, 20))
        Log.Clear()
        Dim PadText As String = Nothing
        Later(Function() Forms.Pad.Visible,
              Sub()
                  ' During the replay the pad shows the saved answer and is read-only, giving
                  ' "Replay me True".
                  PadText = Forms.Pad.RichTextBox_Pad.Text.Trim & " " & Forms.Pad.RichTextBox_Pad.ReadOnly
                  ' The replay timer's tick is called directly, so the pad closes at once.
                  CallPrivate(Forms.Pad, "Timer_Replay_Tick", Nothing, EventArgs.Empty)
              End Sub)
        av.Button_Replay.PerformClick()
        Assert.That(Replay And Not av.Button_Start2.Enabled)
        Assert.That(WaitFor(Function() Not Replay And av.Button_Start2.Enabled, 15))
        ' Each recording plays at the place of its trigger, the cue sound included, while the main
        ' player waits.
        InOrder("text Speak Playing", "player Paused", "sound " & GetText(86, 0, True) & " 1.mp3", "player Playing", "text Answer Paused", "sound cue.mp3",
                "sound " & GetText(86, 0, True) & " 2.mp3", "player Playing", "text Write Playing", "player Paused", "pad", "player Playing", "player Stopped")
        Assert.That(PadText, [Is].EqualTo("Replay me True"))
        ' A replay records nothing, so no light and no speaking countdown appear.
        Assert.That(Log, Has.No.Member("light").And.No.Member("doors Get ready to speak."))
        ' Two recordings and one written answer.
        Assert.That(Directory.GetFiles(AttemptFolder()).Length, [Is].EqualTo(3))
        ' A written answer gone from the attempt is reported, and the replay goes on to its end.
        File.Delete(AttemptFolder() & "/" & GetText(116, 0, True) & " 3.rtf")
        ' The log is cleared, so InOrder checks only the second replay.
        Log.Clear()
        ' One OK answers the single dialog that reports the missing answer file.
        Answer("&OK")
        av.Button_Replay.PerformClick()
        Assert.That(WaitFor(Function() Not Replay And av.Button_Start2.Enabled, 15))
        Assert.That(Shown, Has.Count.EqualTo(1))
        InOrder("text Write Playing", "player Paused", "player Playing", "player Stopped")
    End Sub

    <Test>
    Public Sub BackAsksWhenUnfinishedAndQuitAsksBeforeEndingTheProgram()
        ' The last attempt of a one-trigger exercise, run to its end: back to Start without asking.
        Dim av = Open("audio", "audio.wav", 1000, 1, "1", 1, "300,1,Only,,")
        StartLoaded()
        Assert.That(Ready(av))
        ' No reply is queued. Shown being empty afterwards proves that no dialog was opened.
        Answer()
        av.Button_Start2.PerformClick()
        ' After the last attempt the window closes itself and Start is shown again.
        Assert.That(WaitFor(Function() av.IsDisposed, 10))
        Assert.That(Shown, [Is].Empty)
        ' Attempts goes from 1 to 0.
        Assert.That(ExerciseFinished And Attempts = 0 And Forms.Start.Visible)

        ' After a preview, Back asks text 11: Cancel stays, Quit goes back to Start.
        av = Open("audio", "audio.wav", 1000, 1, "1", 1, "300,1,Only,,")
        Assert.That(Ready(av) And Not Forms.Start.Visible)
        av.Button_Start1.PerformClick()
        Assert.That(WaitFor(Function() av.Button_Start2.Enabled, 10))
        ' Cancel leaves the window open and Start hidden.
        Answer("&Cancel")
        av.Button_Back.PerformClick()
        Assert.That(Shown, [Is].EqualTo({GetText(11)}))
        Assert.That(av.Visible And Not Forms.Start.Visible)
        Answer("&Quit")
        av.Button_Back.PerformClick()
        Assert.That(Shown, [Is].EqualTo({GetText(11)}))
        ' Quit goes back to Start without setting QuitExercise.
        Assert.That(av.IsDisposed And Forms.Start.Visible And Not QuitExercise)

        ' Quit asks text 5: No stays, Yes ends the program (Start closes).
        av = Open("audio", "audio.wav", 1000, 1, "1", 1, "300,1,Only,,")
        Assert.That(Ready(av))
        ' Start is held here so its disposal can be checked after the program ends.
        Dim TheStart As Start = Forms.Start, Question As String = GetText(5)
        Answer("&No")
        av.Button_Quit.PerformClick()
        Assert.That(Shown, [Is].EqualTo({Question}))
        Assert.That(av.Visible And Not QuitExercise)
        Answer("&Yes")
        av.Button_Quit.PerformClick()
        Assert.That(Shown, [Is].EqualTo({Question}))
        ' Yes sets QuitExercise and CloseStart and disposes Start.
        Assert.That(QuitExercise And CloseStart And TheStart.IsDisposed)
        ' The share's users folder has no file left after quitting.
        Assert.That(Directory.GetFiles(Share & "users"), [Is].Empty)
    End Sub

    <Test>
    Public Sub HelpShowsTheTextOfTheDefaultLanguageWithTheDocumentsHintsAndVolume()
        ' Files in the exercise's docs folder are copied for the student when the exercise loads.
        Directory.CreateDirectory(Home & "docs")
        File.WriteAllText(Home & "docs/vocabulary.txt", "words")
        ' OK is queued before Open, because loading shows a dialog with GetText(20, 1).
        Answer("&OK")
        Dim av = Open("audio", "audio.wav", 1000, 1, "2", 1, "300,1,Only,,")
        Assert.That(Ready(av))
        Assert.That(WaitFor(Function() Shown.Count = 1, 5) And Shown(0) = GetText(20, 1))
        ' The copy lands in the exercise's folder under OpenPersoFolder.
        Assert.That(File.Exists(OpenPersoFolder & "/Branelio Documents/Ex/vocabulary.txt"))
        Dim Seen As String = Nothing
        Later(Function() Forms.Help.Visible,
              Sub()
                  ' The Help window is modal, so its contents are read and it is closed from the
                  ' timer.
                  Seen = Forms.Help.Label_Txt.Text & "|" & Forms.Help.Buttons_AV2.Visible & Forms.Help.Label_Docs.Visible & Forms.Help.Label_Docs.Text
                  Forms.Help.Button_OK.PerformClick()
              End Sub)
        av.Button_Help2.PerformClick()
        ' The help text is the second part, after the first § sign, of TextBox_Help.
        Assert.That(Seen, [Is].EqualTo(av.TextBox_Help.Text.Split("§"c)(1) & "|TrueTrue" & GetText(22, 1)))

        CallPrivate(av, "Shared_MouseEnter2", av.Button_Volume, EventArgs.Empty)
        Assert.That(av.Instructions.Visible And av.Instructions.Text = GetText(111, 1))
        CallPrivate(av, "Shared_MouseLeave", av.Button_Volume, EventArgs.Empty)
        Assert.That(Not av.Instructions.Visible)
        CallPrivate(av, "Button_Start_MouseEnter1", av.Button_Start1, EventArgs.Empty)
        ' The preview button's hint fills in "once" for the one preview left.
        Assert.That(av.Instructions.Text, [Is].EqualTo(GetText(16).Replace("$ times", "once")))
        CallPrivate(av, "Button_Start_MouseEnter1", av.Button_Start2, EventArgs.Empty)
        ' The graded start button's hint fills in "twice" for the two attempts.
        Assert.That(av.Instructions.Text, [Is].EqualTo(GetText(15).Replace("$ times", "twice")))
        CallPrivate(av, "Button_Pause_MouseEnter1", av.Button_GoEnd, EventArgs.Empty)
        Assert.That(av.Instructions.Text, [Is].EqualTo(GetText(38)))

        av.Button_Volume.PerformClick()
        Assert.That(WaitFor(Function() Forms.Volume_Controls.Visible, 5))
        ' The volume window is owned by the exercise window.
        Assert.That(Forms.Volume_Controls.Owner Is av And av.Button_Volume.Cursor Is Cursors.Hand)
    End Sub

    <Test>
    Public Sub TheTeachersPauseAndRestartFilesPauseAndResumeTheExercise()
        Dim av = Open("audio", "audio.wav", 3000, 1, "2", 1, "2500,1,End,,")
        Assert.That(Ready(av))
        ' The window watches this machine folder for the teacher's pause.ini and restart.ini
        ' files.
        Dim Machine As String = Share & "machines/PC1/"
        av.Button_Start2.PerformClick()
        Assert.That(WaitFor(Function() av.MSecs > 300, 5))
        File.WriteAllText(Machine & "pause.ini", "")
        ' The file is deleted once it is read, and the player pauses.
        Assert.That(WaitFor(Function() Not File.Exists(Machine & "pause.ini"), 2))
        Assert.That(av.MyPlayer.playState, [Is].EqualTo(WMPLib.WMPPlayState.wmppsPaused))
        Dim At As Double = av.MyPlayer.Ctlcontrols.currentPosition
        WaitFor(Function() False, 0.4)
        ' The position has not moved after 0.4 s paused.
        Assert.That(av.MyPlayer.Ctlcontrols.currentPosition, [Is].EqualTo(At))
        File.WriteAllText(Machine & "restart.ini", "")
        Assert.That(WaitFor(Function() Not File.Exists(Machine & "restart.ini"), 2))
        ' restart.ini, also deleted once read, resumes play near where it stopped.
        Assert.That(av.MyPlayer.playState, [Is].EqualTo(WMPLib.WMPPlayState.wmppsPlaying))
        Assert.That(av.MyPlayer.Ctlcontrols.currentPosition, [Is].InRange(At, At + 0.3))
        av.Dispose()

        ' Paused and played again from the player's own controls, a countdown goes on to its task.
        av = Open("audio", "audio.wav", 6000, 1, "2", 1, "500,1,Speak,3000", "600,4,1000,1,1", "5500,1,End,,")
        Assert.That(Ready(av))
        ' Pausing and playing from the player's own controls during the countdown does not stop
        ' the countdown.
        Later(Function() Log.Contains("count 2"), Sub() av.MyPlayer.Ctlcontrols.pause())
        Later(Function() Log.Contains("count 1"), Sub() av.MyPlayer.Ctlcontrols.play())
        av.Button_Start2.PerformClick()
        ' The light of the recording task appears once the countdown reaches 0.
        Assert.That(WaitFor(Function() Log.Contains("light"), 8))
        InOrder("doors Get ready to speak.", "count 2", "player Paused", "count 1", "player Playing", "count 0", "light")
        Assert.That(WaitFor(Function() av.Button_Start2.Enabled, 15))
    End Sub

    <Test>
    Public Sub VideoAndWebVideoPlayToTheirEndWithTheirTriggers()
        ' A video file follows the same path as audio, text then pause, to its end.
        Dim av = Open("video", "video.wav", 1500, 1, "2", 1, "300,1,Look,,", "800,2,300,,Wait")
        Assert.That(Ready(av))
        Log.Clear()
        av.Button_Start2.PerformClick()
        Assert.That(WaitFor(Function() av.Button_Start2.Enabled, 10))
        InOrder("player Playing", "text Look Playing", "player Paused", "text Wait Paused", "player Playing", "player Stopped")
        Assert.That(ExerciseFinished And av.Button_Replay.Visible)
        av.Dispose()

        av = Open("video", "https://youtu.be/abc", 2500, 1, "2", 1, "300,1,Look,,", "800,2,300,,Wait")
        Assert.That(Ready(av))
        Log.Clear()
        Dim Positions As New List(Of Long)
        ' A second handler records MSecs each time Label1 changes, so the trigger times can be
        ' checked.
        AddHandler av.Label1.TextChanged, Sub() Positions.Add(av.MSecs)
        av.Button_Start2.PerformClick()
        Assert.That(WaitFor(Function() av.Button_Start2.Enabled, 10))
        ' The web video does not use MyPlayer, so its state stays Undefined.
        InOrder("text Look Undefined", "text Wait Undefined")
        ' Each text shows within 150 ms after its trigger, at 300 and 800 ms.
        Assert.That(Positions(0), [Is].InRange(300, 450))
        Assert.That(Positions(1), [Is].InRange(800, 950))
        Assert.That(ExerciseFinished And av.Button_Replay.Visible And av.MSecs = 0)
        ' To the end: 2 s before it, the knob under the marker.
        CallPrivate(av, "Button_GoEnd_Click", av.Button_GoEnd, EventArgs.Empty)
        ' 2 s before the 2500 ms end is 500. The marker is at 70 + 500 × 657 / 2500 = 70 + 131.4,
        ' rounded to 201, and the knob is 30 pixels left of it, at 171.
        Assert.That(av.MSecs = 500 And av.Marker.Left = CInt(70 + 500 * 657 / 2500) And av.Button_ChangePos.Left = av.Marker.Left - 30)
    End Sub
End Class
