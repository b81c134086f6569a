''' <summary>
''' The image exercise window (issue 9, jobs 9–13 for Images; issue 6's WebTool): exercises written
''' in the teacher's folder with a small picture and short prompt sounds, opened as Start opens
''' them, then run through the form's own buttons and timers.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ImagesTests
    ''' <summary>
    ''' Folder is the shared folder that NewSchool makes for each test, and OpenExercise sets Home
    ''' to the exercise's own folder under the teacher's folder, where its picture and sounds are
    ''' written.
    ''' </summary>
    Private Folder, Home As String
    ''' <summary>The media the players of Images and Images2 started, in order.</summary>
    Private Played As New List(Of String)
    ''' <summary>The door titles, time displays and time-left labels shown, in order.</summary>
    Private Seen As New List(Of String)

    <SetUp>
    Public Sub SetUp()
        ' Each test gets a new shared folder, and the module's flags are reset so that a test that
        ' quit or finished an exercise does not change how the next one starts.
        Folder = NewSchool()
        ISPlayerRun = False : QuitExercise = False : ShutDown = False : Transitioning = False
        ExerciseStarted = False : ExerciseFinished = False : Replay = False
        ' The handlers that OpenExercise adds only ever append to these lists, so they must start
        ' empty for the order checks to hold.
        Played.Clear() : Seen.Clear()
    End Sub

    <TearDown>
    Public Sub TearDown()
        ' The forms are copied to a list first because disposing a form changes
        ' Application.OpenForms while it is being walked. Dialogue is spared, since School's
        ' answer timer reads it on each tick.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot Dialogue Then f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Writes the exercise "Pics" (header lines 0–8 as Images.LoadFile reads them, line 8 giving
    ''' its folder, then the items), a 40×30 house.png and the named prompt sounds beside it, and
    ''' opens it as Start.ListBox_Subjects_Click does.
    ''' </summary>
    Private Sub OpenExercise(Attempts As String, Dtype As Integer, Sounds() As String, ParamArray Items() As String)
        Dim Im = Forms.Images
        Home = Folder & "ENGLISH/teachers/SMITH/Pics/"
        Directory.CreateDirectory(Home)
        File.WriteAllText(Home & "Pics.jrd", String.Join(vbCrLf,
            {"Exercise 4.0.0.0 ENGLISH", "images", "", "Pics", "", Attempts, "1", CStr(Dtype), "files,SMITH\Pics\"}.Concat(Items)))
        ' The picture is 40×30 so that the timed run can check PictureBox1 shows it at its own
        ' size.
        Using Picture As New Bitmap(40, 30)
            Picture.Save(Home & "house.png", Imaging.ImageFormat.Png)
        End Using
        ' Every prompt is a copy of the same half-second MP3, so only the file names tell the
        ' prompts apart in Played.
        For Each s As String In Sounds
            File.Copy(Mp3, Home & s)
        Next
        ' This is the student's attempt folder as Start would set it. The timed run later expects
        ' this variable to hold a name with "Pics-02_" in it.
        MyExerciseFolder = saverep & "ENGLISH\" & CurrentYear & "\classes\3A\MARTIN Paul\Pics-¤¤_2026-12-14_20-00"
        CurrentFolderName = "Pics-¤¤_2026-12-14_20-00"
        Im.LoadFile(ReadThisFile(Home & "Pics.jrd"))
        ' A preview shows each phase's time for 4 s; 1 s here.
        Im.Timer_Restart.Interval = 1000
        ' PlayStateChange state 3 is the Windows Media Player "playing" state. Backslashes are
        ' turned into slashes so that GetFileName takes the last part of the URL whichever
        ' separator it uses.
        For Each p As AxWMPLib.AxWindowsMediaPlayer In {Im.SoundPlayer, Im.SoundPlayer2, Forms.Images2.SoundPlayer}
            Dim Player = p
            AddHandler Player.PlayStateChange, Sub(s, e) If e.newState = 3 Then Played.Add(Path.GetFileName(Player.URL.Replace("\", "/")))
        Next
        ' Every text change is recorded, so the tests check the whole order of door titles, times
        ' and time-left labels, not just the last one.
        For Each c As Label In {Im.PhaseDisplay, Im.TimeDisplay, Im.TimeLeft_Phase}
            Dim Shows = c
            AddHandler Shows.TextChanged, Sub() Seen.Add(Shows.Text)
        Next
        ' This opens the exercise as Start does and then waits, for up to the default 10 s, for
        ' Images to appear.
        Forms.Start.Transition(1)
        Assert.That(WaitFor(Function() Im.Visible), [Is].True)
    End Sub

    ''' <summary>A half-second MP3, made once with the encoder.</summary>
    Private Shared ReadOnly Property Mp3 As String
        Get
            ' Made is static, so the MP3 is encoded once and its temp path is reused by every
            ' later exercise.
            Static Made As String
            If Made Is Nothing Then
                Made = Path.Combine(Path.GetTempPath(), "images-prompt.mp3")
                Dim Wav As String = Path.ChangeExtension(Made, ".wav")
                Using w As New NAudio.Wave.WaveFileWriter(Wav, New NAudio.Wave.WaveFormat(44100, 16, 1))
                    ' At 44100 Hz, 16-bit mono, 44100 zero bytes make 22050 samples, which is half
                    ' a second of silence.
                    w.Write(New Byte(44099) {}, 0, 44100)
                End Using
                ' The test waits for lame to exit so the MP3 exists before OpenExercise copies it.
                Process.Start("lame", "--quiet """ & Wav & """ """ & Made & """").WaitForExit()
            End If
            Return Made
        End Get
    End Property

    ''' <summary>Presses a Start button as the student does: mouse down, then click.</summary>
    Private Sub Press(b As Button)
        ' The mouse-down handler runs before the click, as it would for a real press, so any state
        ' it sets is in place when the click handler reads it.
        CallPrivate(Forms.Images, "Button_Start1_2_MouseDown", b, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        b.PerformClick()
    End Sub

    Private Function Answer86(N As Integer) As String
        ' The name uses text 86 in the answer-file language (third argument True), not the
        ' exercise language. For example, the first recording is "<text 86> 1.mp3" in the attempt
        ' folder.
        Return MyExerciseFolder & "\" & GetText(86, 0, True) & " " & N & ".mp3"
    End Function

    Private Function Answer116(N As Integer) As String
        Return MyExerciseFolder & "\" & GetText(116, 0, True) & " " & N & ".rtf"
    End Function

    Private Shared Function IsReadOnlyWith(RtfFile As String, Text As String) As Boolean
        ' RTF markup wraps the text but leaves a plain sentence such as "A red house." intact, so
        ' a substring check on the raw file is enough.
        Return File.GetAttributes(RtfFile).HasFlag(FileAttributes.ReadOnly) And File.ReadAllText(RtfFile).Contains(Text)
    End Function

    Private Shared Function Door(N As Integer, Phase As Integer) As String
        ' For example, Door(1, 71) gives text 36, then " 1 - ", then text 71.
        Return GetText(36) & " " & N & " - " & GetText(Phase)
    End Function

    <Test>
    Public Sub ATimedRunShowsThePicturePlaysThePromptsRecordsSavesTheWrittenAnswerAndEndsBackAtStart()
        ' Inside one field, "‚" stands where a comma would split the line, so "40‚30" stays a
        ' single field.
        OpenExercise("1", 1, {"house1.mp3", "house2.mp3", "house3.mp3"},
                     "house.png,40‚30,,1,1,1,Look.,Describe.,Write.")
        Dim Im = Forms.Images
        Press(Im.Button_Start2)
        Assert.That(WaitFor(Function() Im.PictureBox1.Visible), [Is].True)
        Assert.That(Im.PictureBox1.Image.Size, [Is].EqualTo(New Size(40, 30)))
        Assert.That(Im.Label1.Text, [Is].EqualTo("Look."))
        Assert.That(WaitFor(Function() Forms.Pad.Visible, 20), [Is].True)
        Forms.Pad.RichTextBox_Pad.Text = "A red house."
        ' No attempt left: Start opens again; here its start-up ends at the licence refusal.
        Answer("&OK")
        Assert.That(WaitFor(Function() Im.IsDisposed, 20), [Is].True)
        ' Only one dialog is shown before Images is disposed.
        Assert.That(Shown, [Is].EqualTo({":-("}))
        Assert.That(ExerciseFinished, [Is].True)
        ' This reloads the texts so the GetText calls in the checks below work again.
        LoadXML() ' the texts went with the Start that closed
        Assert.That(Played, [Is].EqualTo({"house1.mp3", "house2.mp3", "house3.mp3"}))
        ' Each phase first changes the door title and then the time-left label, and the label
        ' names the phase that comes next.
        Assert.That(Seen, [Is].EqualTo({Door(1, 71), GetText(86) & " " & GetText(47), Door(1, 86), GetText(115) & " " & GetText(47),
                                        Door(1, 115), GetText(38) & " " & GetText(47)}))
        Assert.That(MyExerciseFolder, Does.Contain("Pics-02_"))
        Assert.That(Mp3Seconds(Answer86(1)), [Is].GreaterThan(0.5))
        Assert.That(IsReadOnlyWith(Answer116(1), "A red house."), [Is].True)
    End Sub

    <Test>
    Public Sub APreviewShowsEachPhaseWithItsTimeAndRecordsNothing()
        ' The phase times are 1, 2 and xxxx. The preview shows text 49 with $ set to 1 and then 2,
        ' and text 68 for the xxxx field. Only house2.mp3 exists, and it is the only prompt that
        ' plays.
        OpenExercise("2", 1, {"house2.mp3"}, "house.png,40‚30,,1,2,xxxx,Look.,Describe.,Write.")
        Dim Im = Forms.Images
        Press(Im.Button_Start1)
        Assert.That(WaitFor(Function() Im.Buttons1.Visible, 30), [Is].True)
        Assert.That(Seen, [Is].EqualTo({Door(1, 71), GetText(71) & " - " & GetText(49).Replace("$", "1"),
                                        Door(1, 86), GetText(86) & " - " & GetText(49).Replace("$", "2"),
                                        Door(1, 115), GetText(115) & " - " & GetText(68)}))
        Assert.That(Played, [Is].EqualTo({"house2.mp3"}))
        ' A preview writes no answer into the attempt folder.
        Assert.That(Directory.GetFiles(MyExerciseFolder), [Is].Empty)
        ' The Start buttons are back, the preview used up.
        Assert.That(Im.Button_Start1.Enabled, [Is].False)
        Assert.That(Im.Button_Start2.Enabled And Im.Button_Start2.Visible, [Is].True)
    End Sub

    <Test>
    Public Sub WithDtype2APreviewRunsPhase1OnlyThenBackAsksAndQuitEndsTheProgram()
        ' With Dtype 2, no prompts and Attempts "2", the preview stops after phase 1, as the
        ' single door title in Seen shows.
        OpenExercise("2", 2, {}, "house.png,40‚30,,1,1,1,Look.,Describe.,Write.")
        Dim Im = Forms.Images
        Press(Im.Button_Start1)
        Assert.That(WaitFor(Function() Im.Buttons1.Visible, 15), [Is].True)
        Assert.That(Seen, [Is].EqualTo({Door(1, 71)}))
        ' The attempt folder is there and the exercise is not finished.
        Answer(GetText(13))
        Im.Button_Back.PerformClick()
        Assert.That(Shown, [Is].EqualTo({GetText(11)}))
        Assert.That(Im.Visible And Not QuitExercise, [Is].True)
        ' Quit's question is text 5. Text 70 leaves QuitExercise false, while text 117 (the "Yes"
        ' of ModuleTests) sets both QuitExercise and CloseStart.
        Answer(GetText(70))
        Im.Button_Quit.PerformClick()
        Assert.That(Shown, [Is].EqualTo({GetText(5)}))
        Assert.That(QuitExercise, [Is].False)
        Answer(GetText(117))
        Im.Button_Quit.PerformClick()
        Assert.That(QuitExercise And CloseStart, [Is].True)
    End Sub

    <Test>
    Public Sub UntimedStepsGoOnWithNextAndTheStudentsOwnRecording()
        ' All three time fields are xxxx, so no phase is timed. TimeDisplay shows text 23 before
        ' Next and text 19 once recording is allowed.
        OpenExercise("2", 1, {"house1.mp3"}, "house.png,40‚30,,xxxx,xxxx,xxxx,Look.,Describe.,Write.")
        Dim Im = Forms.Images
        Press(Im.Button_Start2)
        Assert.That(WaitFor(Function() Im.Button_Next.Enabled), [Is].True)
        Assert.That(Im.TimeDisplay.Text, [Is].EqualTo(GetText(23)))
        Im.Button_Next.PerformClick()
        Assert.That(WaitFor(Function() Im.Button_Record.Enabled), [Is].True)
        Assert.That(Im.TimeDisplay.Text, [Is].EqualTo(GetText(19)))
        ' A short take is played back; the student records it again.
        Im.Button_Record.PerformClick()
        ' The first Pause changes the button's caption to text 90, and the second Pause resumes
        ' the take.
        Im.Button_Pause.PerformClick()
        Assert.That(Im.Button_Pause.Text, [Is].EqualTo(GetText(90)))
        Im.Button_Pause.PerformClick()
        ' The answers are used in order: the short take's first dialog (text 35) gets text 70, and
        ' the second (text 18) gets OK.
        Answer(GetText(70), "&OK")
        Im.Button_Record.PerformClick()
        Assert.That(WaitFor(Function() Shown.Count = 2), [Is].True)
        Assert.That(Shown, [Is].EqualTo({GetText(35), GetText(18)}))
        ' A take of 15 s or more is converted in the background and played in the window's player.
        WaitFor(Function() False, 1)
        ' Moving RecStart 15000 back makes the take count as 15 s or more, which sends it to the
        ' background conversion path.
        RecStart -= 15000
        Im.Button_Record.PerformClick()
        Assert.That(WaitFor(Function() Im.Panel_Player.Visible), [Is].True)
        Assert.That(Played.Last, [Is].EqualTo(TakeNumber & ".mp3"))
        ' The dialog that Next raises is answered with text 117, so the exercise moves on to
        ' writing.
        Answer(GetText(117))
        Im.Button_Next.PerformClick()
        Assert.That(WaitFor(Function() Forms.Pad.Visible), [Is].True)
        Assert.That(Mp3Seconds(Answer86(1)), [Is].GreaterThan(0.5))
        Forms.Pad.RichTextBox_Pad.Text = "It is big."
        ' Closing the pad saves the text as a read-only RTF answer, which is checked once Buttons1
        ' is back.
        Forms.Pad.Button_ClosePad.PerformClick()
        Assert.That(WaitFor(Function() Im.Buttons1.Visible), [Is].True)
        Assert.That(IsReadOnlyWith(Answer116(1), "It is big."), [Is].True)
    End Sub

    <Test>
    Public Sub AWebItemIsShownInWebToolAndCarriedOnToItsNextPhase()
        ' A "web" item shows its address in WebTool instead of a picture, and Images2 carries the
        ' prompt text.
        OpenExercise("2", 1, {"lesson1.mp3"}, "https://www.example.org/lesson.html,web,,1,xxxx,,Read.,Say.,")
        Dim Im = Forms.Images
        ' Images is narrowed to 500 while WebTool shows, and this width is kept so the test can
        ' check it is restored when the item ends.
        Dim Wide As Integer = Im.Width
        Dim Clock As New List(Of String)
        AddHandler Im.CounterDisplay.TextChanged, Sub() Clock.Add(Im.CounterDisplay.Text)
        Press(Im.Button_Start2)
        Dim Web = Forms.WebTool
        Assert.That(WaitFor(Function() Web.Visible), [Is].True)
        Assert.That(Web.Text, Does.EndWith(" - www.example.org/lesson.html"))
        Assert.That(Im.Width, [Is].EqualTo(500))
        Assert.That(Forms.Images2.Visible And Forms.Images2.Label1.Text = "Read.", [Is].True)
        Assert.That(WaitFor(Function() Im.Button_Record.Enabled, 10), [Is].True)
        Assert.That(Played, [Is].EqualTo({"lesson1.mp3"}))
        Assert.That(Im.Button_Volume3.Enabled, [Is].True)
        Assert.That(Web.Text, [Is].EqualTo("DOCUMENT 1 - " & GetText(86) & " - www.example.org/lesson.html"))
        Assert.That(Forms.Images2.Label1.Text, [Is].EqualTo("Say."))
        ' A phase-1 time of 1 counts from "00:01" to "00:00" on CounterDisplay before recording is
        ' allowed.
        Assert.That(Clock, [Is].EqualTo({"00:01", "00:00"}), "the 1 s observation clock")
        Im.Button_Record.PerformClick()
        WaitFor(Function() False, 1)
        RecStart -= 15000
        Im.Button_Record.PerformClick()
        ' For a web item, the take is played in Images2's player panel instead of Images'.
        Assert.That(WaitFor(Function() Forms.Images2.Panel_ShowPlayer.Visible), [Is].True)
        Assert.That(WaitFor(Function() Played.Last = TakeNumber & ".mp3"), [Is].True)
        Answer(GetText(117))
        Im.Button_Next.PerformClick()
        Assert.That(WaitFor(Function() Im.Buttons1.Visible), [Is].True)
        Assert.That(Web.Visible, [Is].False)
        Assert.That(Im.Width, [Is].EqualTo(Wide))
        Assert.That(Mp3Seconds(Answer86(1)), [Is].GreaterThan(0.5))
    End Sub

    <Test>
    Public Sub HelpHintsAndVolume()
        ' Docs is set before opening, so a dialog showing the first line of text 20 comes up while
        ' the exercise loads. That is why the OK answer is queued first.
        Forms.Images.Docs = True
        Answer("&OK")
        OpenExercise("2", 1, {}, "house.png,40‚30,,1,,,Look.,,")
        Assert.That(Shown, [Is].EqualTo({GetText(20, 1)}))
        Dim Im = Forms.Images
        Dim HelpText As String = Nothing
        ' The timer reads Help's text and closes it from the message loop, so the check works
        ' whether Button_Help shows Help modally or not.
        Dim Closer As New Timer With {.Interval = 50}
        AddHandler Closer.Tick, Sub()
                                    If Forms.Help.Visible Then HelpText = Forms.Help.Label_Txt.Text : Forms.Help.Close()
                                End Sub
        Closer.Start()
        Im.Button_Help.PerformClick()
        Closer.Dispose()
        ' The help window shows the second §-separated part of TextBox_Help.
        Assert.That(HelpText, [Is].EqualTo(Im.TextBox_Help.Text.Split("§"c)(1)))
        CallPrivate(Im, "Shared_MouseEnter2", Im.Button_Record, EventArgs.Empty)
        Assert.That(Im.Instructions.Visible And Im.Instructions.Text = GetText(86, 1), [Is].True)
        CallPrivate(Im, "Shared_MouseLeave", Im.Button_Record, EventArgs.Empty)
        Assert.That(Im.Instructions.Visible, [Is].False)
        CallPrivate(Im, "Button_Start_MouseEnter1", Im.Button_Start2, EventArgs.Empty)
        ' Attempts is "2", so the "$ times" in the Start2 hint reads "twice".
        Assert.That(Im.Instructions.Text, [Is].EqualTo(GetText(15).Replace("$ times", "twice")))
        Im.Button_Volume.PerformClick()
        Assert.That(Forms.Volume_Controls.Visible And Forms.Volume_Controls.Owner Is Im, [Is].True)
    End Sub

    <Test>
    Public Sub TheTeachersPauseAndRestartHoldAndFreeThePhaseClock()
        ' The times are 2, empty and 1: phase 1 is timed, phase 2 has no time, and phase 3 is
        ' timed.
        OpenExercise("2", 1, {"house1.mp3"}, "house.png,40‚30,,2,,1,Look.,,Write.")
        Dim Im = Forms.Images
        ' This is the folder for this computer, PC1. The program takes pause.ini and restart.ini
        ' from it and deletes them.
        Dim Machine As String = Folder & "machines/PC1/"
        Press(Im.Button_Start2)
        Assert.That(WaitFor(Function() Im.TimeLeft.Visible, 5), [Is].True)
        ' Phase 1 is followed by writing: its time-left label names phase 3.
        Assert.That(Im.TimeLeft_Phase.Text, [Is].EqualTo(GetText(115) & " " & GetText(47)))
        File.WriteAllText(Machine & "pause.ini", "")
        Assert.That(WaitFor(Function() Not File.Exists(Machine & "pause.ini")), [Is].True)
        Dim Held As String = Im.CounterDisplay.Text
        ' While paused, the counter keeps its value for 1.5 s and the picture stays shown.
        WaitFor(Function() False, 1.5)
        Assert.That(Im.CounterDisplay.Text, [Is].EqualTo(Held))
        Assert.That(Im.PictureBox1.Visible, [Is].True)
        File.WriteAllText(Machine & "restart.ini", "")
        Assert.That(WaitFor(Function() Not File.Exists(Machine & "restart.ini")), [Is].True)
        ' After restart.ini, the phase clock runs out and the exercise returns to Buttons1.
        Assert.That(WaitFor(Function() Im.Buttons1.Visible, 15), [Is].True)
    End Sub
End Class
