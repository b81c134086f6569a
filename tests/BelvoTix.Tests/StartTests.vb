''' <summary>
''' The student's way through Start (issue 8), behind the licence check: each test lays out a
''' school with one class opened for this computer and shows Start as Start_Load leaves it once
''' the check has passed (its Load handler, which holds the check, is taken off in this copy).
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class StartTests
    Private Folder As String
    Private TheStart As Start

    Private ReadOnly Property ClassFolder As String
        Get
            Return Folder & "ENGLISH/" & CurrentYear & "/classes/3A/"
        End Get
    End Property

    <SetUp>
    Public Sub ShowStart()
        ' Each test gets a fresh school folder: this computer, PC1, names M1 in master.dat, and
        ' the empty .opn under machines2/M1 lists class ENGLISH_3A as open for that master.
        Folder = NewSchool()
        File.WriteAllText(Folder & "machines/PC1/master.dat", "M1")
        Directory.CreateDirectory(Folder & "machines2/M1")
        File.WriteAllText(Folder & "machines2/M1/ENGLISH_3A.opn", "")
        OpenPersoFolder = Folder & "documents"
        ' False means a student who gives a password is sent to the microphone test before any
        ' exercise is listed. ChooseStudent sets it to True to skip that step.
        Tested = False
        TheStart = Forms.Start
        ' StartLoaded and SetButtons put Start in the state its Load handler leaves it in, without
        ' the Load handler running.
        StartLoaded()
        CallPrivate(TheStart, "SetButtons")
        TheStart.Show()
    End Sub

    <TearDown>
    Public Sub CloseAll()
        ' An empty Answer leaves no reply queued, so the closing below cannot go on to ask
        ' something.
        Answer()
        CloseStart = True
        ' The forms are closed newest first. Transitioning is set before each close so that
        ' closing an exercise window does not bring Start back. Start and the shared dialog are
        ' left to the steps below.
        For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse.ToList
            If f IsNot TheStart And f IsNot Dialogue Then Transitioning = True : f.Close()
        Next
        If Not TheStart.IsDisposed Then TheStart.Close()
        ' Application.Exit (a different microphone, no master, the end of the session) closes
        ' every form, the program's shared dialog too: the next test starts as a new program.
        If Dialogue.IsDisposed Then Dialogue = New Request
        ' The condition is never true, so this only waits out its 0.1 seconds before the flags are
        ' reset.
        WaitFor(Function() False, 0.1)
        ' Tests set these flags, and the next test's Start must not find them still set.
        ShutDown = False : Transitioning = False : QuitExercise = False
    End Sub

    ''' <summary>What the host stand-ins (stubs/bin) have logged since the log was last cleared.</summary>
    Private Function HostLog() As String
        Dim TheLog As String = Environment.GetEnvironmentVariable("STANDIN_LOG")
        ' A missing log reads as empty, so a WaitFor on HostLog keeps polling until the first
        ' entry is written rather than throwing.
        If Not File.Exists(TheLog) Then Return ""
        Return File.ReadAllText(TheLog)
    End Function

    Private Sub ClearHostLog()
        ' Tests clear the log before acting, so a Contains check can only match what that test
        ' caused.
        File.Delete(Environment.GetEnvironmentVariable("STANDIN_LOG"))
    End Sub

    ''' <summary>Clicks the list's item as the student does.</summary>
    Private Sub Choose(Item As String)
        ' Setting SelectedItem alone runs no program code. The click handler is called by hand
        ' with the list as sender, as a real click would.
        TheStart.ListBox_Subjects.SelectedItem = Item
        CallPrivate(TheStart, "ListBox_Subjects_Click", TheStart.ListBox_Subjects, EventArgs.Empty)
    End Sub

    ''' <summary>The open classes listed, class 3A chosen: its students are listed.</summary>
    Private Sub ChooseClass(ParamArray Students() As String)
        ' With no names given, the class folder is not created here, and the class is listed with
        ' no students.
        For Each s As String In Students
            Directory.CreateDirectory(ClassFolder & s)
        Next
        ' A timer tick lists the open classes, so the class can only be chosen after it.
        CallPrivate(TheStart, "Timer_GetSubjects_Tick", Nothing, EventArgs.Empty)
        Choose("ENGLISH_3A")
    End Sub

    Private Sub WritePassword(Student As String, Password As String)
        Directory.CreateDirectory(Folder & CurrentYear & "/classes/3A/" & Student)
        ' The password file sits in the student's folder under the year's classes/3A folder. It is
        ' written with psEncrypt under the name-based key below, so PasswordOf can read it back.
        File.WriteAllText(Folder & CurrentYear & "/classes/3A/" & Student & "/user.dat", psEncrypt(Password, Key(Student)))
    End Sub

    Private Function Key(Student As String) As String
        ' The key is five letters of the name in the order 1, 0, 4, 2, 3; for a name starting
        ' ABCDE it is BAECD. A name shorter than five characters throws.
        Return Student(1) & Student(0) & Student(4) & Student(2) & Student(3)
    End Function

    Private Function PasswordOf(Student As String) As String
        Return psDecrypt(File.ReadAllText(Folder & CurrentYear & "/classes/3A/" & Student & "/user.dat"), Key(Student))
    End Function

    <Test>
    Public Sub TheSplashClickSetsTheMicrophoneLevelAndListsTheOpenClasses()
        ' Renaming .opn to .opc changes how the class is opened: it is listed with "_c" and Start
        ' maximises.
        File.Move(Folder & "machines2/M1/ENGLISH_3A.opn", Folder & "machines2/M1/ENGLISH_3A.opc")
        File.WriteAllText(Folder & "machines2/M1/FRANÇAIS_5B.opc", "")
        ' Starting the microphone at 10 means a reading of 70 can only come from the click.
        dmm_SetVolume(1, 10)
        CallPrivate(TheStart, "ClickToStart_Click", TheStart.Label_ClickToStart, EventArgs.Empty)
        Assert.That(WaitFor(Function() TheStart.ListBox_Subjects.Items.Count > 0), [Is].True)
        Assert.That(dmm_GetVolume(1), [Is].EqualTo(70))
        Assert.That(Application.OpenForms.OfType(Of Volume_Controls).Any, [Is].False)
        Assert.That(TheStart.ListBox_Subjects.Items, [Is].EqualTo({"ENGLISH_3A_c", "FRANÇAIS_5B_c"}))
        Assert.That(TheStart.Panel_SubjectList.Visible, [Is].True)
        ' .opc maximises: on Xvfb, with no window manager, Mono reads WindowState back as Normal,
        ' so the box it takes away is what is checked.
        Assert.That(TheStart.MaximizeBox, [Is].False)
    End Sub

    <Test>
    Public Sub AnotherMicrophoneOpensTheSoundPanelAndCloses()
        ' MWA_vol.ini names a microphone, Headset, that is not the one present. The click must
        ' then point the student to the sound window named in the file and close Start.
        File.WriteAllText(Path.Combine(ProgramFolder, "MWA_vol.ini"), "[Volume]" & vbLf & "InputVol=70" & vbLf & "DeviceMic=Headset" & vbLf & "VolWindowName=Sound" & vbLf)
        ClearHostLog()
        ' In text 187, $ takes the device name followed by "..." and £ takes the window title.
        ' Expected is built before Answer because each Answer call starts Shown afresh.
        Dim Expected As String = GetText(187).Replace("$", "Headset...").Replace("£", "Sound")
        Answer("&OK")
        CallPrivate(TheStart, "ClickToStart_Click", TheStart.Panel_Splash, EventArgs.Empty)
        Assert.That(WaitFor(Function() TheStart.IsDisposed), [Is].True)
        Assert.That(Shown, [Is].EqualTo({Expected}))
        Assert.That(WaitFor(Function() HostLog().Contains("rundll32.exe shell32.dll,Control_RunDLL mmsys.cpl,,1")), [Is].True)
    End Sub

    <Test>
    Public Sub WithoutAnyMicrophoneTheSoundPanelOpensToo()
        ClearHostLog()
        Dim Expected As String = GetText(187).Replace("$", MicName & "...").Replace("£", "Sound")
        ' With no microphone present, the message names MicName instead. The variable is cleared
        ' in Finally so later tests see a microphone again.
        Environment.SetEnvironmentVariable("STANDIN_MICS", "0")
        Try
            Answer("&OK")
            CallPrivate(TheStart, "ClickToStart_Click", TheStart.Panel_Splash, EventArgs.Empty)
            Assert.That(WaitFor(Function() TheStart.IsDisposed), [Is].True)
        Finally
            Environment.SetEnvironmentVariable("STANDIN_MICS", Nothing)
        End Try
        Assert.That(Shown, [Is].EqualTo({Expected}))
        Assert.That(WaitFor(Function() HostLog().Contains("rundll32.exe")), [Is].True)
    End Sub

    <Test>
    Public Sub WithoutAMasterOrAnOpenClassStartSaysSo()
        File.Delete(Folder & "machines2/M1/ENGLISH_3A.opn")
        ' With the class's .opn gone, the tick finds a master but no open class. It shows text 67
        ' in the label and hides the list; no dialog appears.
        CallPrivate(TheStart, "Timer_GetSubjects_Tick", Nothing, EventArgs.Empty)
        Assert.That(TheStart.Label_Message.Text, [Is].EqualTo(GetText(67)))
        Assert.That(TheStart.Label_Message.Visible And Not TheStart.Panel_SubjectList.Visible, [Is].True)
        ' Without master.dat the next tick shows text 178 in a dialog and closes Start.
        File.Delete(Folder & "machines/PC1/master.dat")
        Dim Expected As String = GetText(178)
        Answer("&OK")
        CallPrivate(TheStart, "Timer_GetSubjects_Tick", Nothing, EventArgs.Empty)
        Assert.That(Shown, [Is].EqualTo({Expected}))
        Assert.That(TheStart.IsDisposed And CloseStart, [Is].True)
    End Sub

    <Test>
    Public Sub ChoosingAClassListsItsStudents()
        ChooseClass("DUPONT Jean", "MARTIN Alice")
        Assert.That(TheStart.ListBox_Subjects.Items, [Is].EqualTo({"DUPONT Jean", "MARTIN Alice"}))
        ' Choosing "ENGLISH_3A" splits the item at its underscore into the language and the class
        ' name.
        Assert.That(language & " " & ClassName, [Is].EqualTo("ENGLISH 3A"))
        Assert.That(TheStart.Button_AddName.Visible And Not TheStart.Button_Quit.Visible, [Is].True)
    End Sub

    <Test>
    Public Sub AddingANameWritesTheStudentAndTheirPassword()
        ChooseClass()
        ' Replies go in the order the dialogs come. Entries starting with "=" are typed into the
        ' box; the others are the button pressed. The first surname is refused with text 70, so
        ' the surname is asked again. Both passwords come last.
        Answer("=dupond", GetText(70), "=  dupont ", GetText(117), "=jEAN-pierre MARIE", GetText(117), "=secret", "=secret")
        TheStart.Button_AddName.PerformClick()
        ' The surname comes out trimmed and in capitals. Each part of the first names, across
        ' hyphen and space, is capitalised.
        Assert.That(Student, [Is].EqualTo("DUPONT Jean-Pierre Marie"))
        Assert.That(Shown, [Is].EqualTo({GetText(124), "DUPOND " & GetText(52), GetText(124), "DUPONT " & GetText(52),
                                         GetText(109), "Jean-Pierre Marie " & GetText(52), GetText(78), GetText(79)}))
        ' ChrW(9679), a black circle, shows that the password was typed into a masked box.
        Assert.That(Dialogue.TextBox1.PasswordChar, [Is].EqualTo(ChrW(9679)))
        Assert.That(Directory.Exists(ClassFolder & Student), [Is].True)
        Assert.That(PasswordOf(Student), [Is].EqualTo("secret"))
        Assert.That(TheStart.Button_Record.Visible, [Is].True)
    End Sub

    <Test>
    Public Sub AddingANameRefusesAnExistingNameAndUnequalPasswords()
        ChooseClass("DUPONT Jean")
        ' The name given matches a student folder already present, so after both confirmations the
        ' addition ends on text 105.
        Answer("=Dupont", GetText(117), "=Jean", GetText(117), "&OK")
        TheStart.Button_AddName.PerformClick()
        Assert.That(Shown.Last, [Is].EqualTo(GetText(105)))
        Answer("=Durand", GetText(117), "=Paul", GetText(117), "=one", "=two", "&OK", "=two", "=two")
        TheStart.Button_AddName.PerformClick()
        ' Skip(4) passes over the two name questions and their two confirmations. Passwords that
        ' differ bring text 123 and the pair of password questions again. Only the matching pair
        ' is stored.
        Assert.That(Shown.Skip(4), [Is].EqualTo({GetText(78), GetText(79), GetText(123), GetText(78), GetText(79)}))
        Assert.That(PasswordOf("DURAND Paul"), [Is].EqualTo("two"))
    End Sub

    <Test>
    Public Sub AnExistingNameAsksItsPassword()
        WritePassword("DUPONT Jean", "secret")
        ChooseClass("DUPONT Jean", "MARTIN Alice")
        ' A wrong password brings text 106, and the list goes back to the open classes. The class
        ' has to be chosen again before a name can be picked.
        Answer("=wrong", "&OK")
        Choose("DUPONT Jean")
        Assert.That(Shown, [Is].EqualTo({GetText(80), GetText(106)}))
        Assert.That(TheStart.ListBox_Subjects.Items, [Is].EqualTo({"ENGLISH_3A"}))
        Choose("ENGLISH_3A")
        Answer("=secret")
        Choose("DUPONT Jean")
        Assert.That(Shown, [Is].EqualTo({GetText(80)}))
        Assert.That(TheStart.Button_Record.Visible, [Is].True)
        ' A name without user.dat gets a password made.
        CallPrivate(TheStart, "Timer_GetSubjects_Tick", Nothing, EventArgs.Empty)
        Choose("ENGLISH_3A")
        ' This student has no user.dat, so the password is asked twice, as for a new name, and
        ' then written.
        Answer("=pw", "=pw")
        Choose("MARTIN Alice")
        Assert.That(Shown, [Is].EqualTo({GetText(78), GetText(79)}))
        Assert.That(File.Exists(Folder & CurrentYear & "/classes/3A/MARTIN Alice/user.dat"), [Is].True)
    End Sub

    <Test>
    Public Sub TheMicrophoneTestRecordsPlaysBackAndListsTheExercises()
        File.WriteAllText(ClassFolder & "House.mdc", "")
        File.WriteAllText(ClassFolder & "Greetings.mdc", "")
        WritePassword("DUPONT Jean", "secret")
        ChooseClass("DUPONT Jean")
        ' The hint blinks twenty times, again once the name is given.
        Assert.That(WaitFor(Function() Not TheStart.Timer_Label_Click.Enabled, 6), [Is].True)
        Answer("=secret")
        Choose("DUPONT Jean")
        Assert.That(TheStart.Timer_Label_Click.Enabled, [Is].True)
        Assert.That(WaitFor(Function() Not TheStart.Timer_Label_Click.Enabled, 6), [Is].True)
        TheStart.Button_Record.PerformClick()
        Assert.That(TheStart.LightOn.Visible, [Is].True)
        ' About a second passes before the stop tick is called by hand, so the recording holds a
        ' known length of sound.
        WaitFor(Function() False, 1)
        CallPrivate(TheStart, "Timer_StopRecording_Tick", Nothing, EventArgs.Empty)
        Dim Recording As New FileInfo(Folder & "machines/PC1/" & TakeNumber & ".wav")
        Assert.That(Recording.Exists, [Is].True)
        ' The range allows one to two seconds of sound after a 44-byte WAV header, at 88200 bytes
        ' a second (44100 samples of 2 bytes, one channel, as in WriteExercise).
        Assert.That(Recording.Length, [Is].InRange(44 + 88200, 44 + 88200 * 2))
        Assert.That(Tested And Not TheStart.LightOn.Visible, [Is].True)
        ' The test writes House first, but the exercises are expected in alphabetical order,
        ' without the .mdc extension.
        Assert.That(TheStart.ListBox_Subjects.Items, [Is].EqualTo({"Greetings", "House"}))
        Assert.That(TheStart.Button_OpenExercises.Visible, [Is].True)
    End Sub

    <Test>
    Public Sub QuittingAsksFirstAndClearsThisComputersMarker()
        ' Markers are named after the computer, the class and the student. Quitting may remove
        ' only this computer's marker, PC1's, and must leave PC2's.
        File.WriteAllText(Folder & "users/PC1-3A,DUPONT Jean.nin", "")
        File.WriteAllText(Folder & "users/PC2-3A,MARTIN Alice.nin", "")
        CloseStart = False
        ' Text 70 refuses the question asked by Quit, so Start stays open. The second click is
        ' confirmed with text 117.
        Answer(GetText(70))
        TheStart.Button_Quit.PerformClick()
        Assert.That(Shown, [Is].EqualTo({GetText(5)}))
        Assert.That(TheStart.IsDisposed, [Is].False)
        Dim Yes As String = GetText(117)
        Answer(Yes)
        TheStart.Button_Quit.PerformClick()
        Assert.That(TheStart.IsDisposed, [Is].True)
        Assert.That(Directory.GetFiles(Folder & "users").Select(Function(f) Path.GetFileName(f)), [Is].EqualTo({"PC2-3A,MARTIN Alice.nin"}))
    End Sub

    <Test>
    Public Sub TheEndOfTheSessionClosesWithoutAsking()
        CloseStart = False
        Answer()
        ' &H11 is the Windows WM_QUERYENDSESSION message. Start must close on it with no dialog,
        ' since Answer was left empty.
        CallPrivate(TheStart, "WndProc", Message.Create(TheStart.Handle, &H11, IntPtr.Zero, IntPtr.Zero))
        Assert.That(Shown, [Is].Empty)
        Assert.That(TheStart.IsDisposed, [Is].True)
    End Sub

    <Test>
    Public Sub TheTeachersShutdownFileShutsTheComputerDown()
        ClearHostLog()
        ' Writing this file is all the teacher does. Start's shutdown timer picks it up, deletes
        ' it and runs the shutdown command, so the test only waits on the host log.
        File.WriteAllText(Folder & "machines/PC1/shutdown.ini", "")
        Assert.That(WaitFor(Function() HostLog().Contains("shutdown.exe -p -f")), [Is].True)
        Assert.That(File.Exists(Folder & "machines/PC1/shutdown.ini"), [Is].False)
        Assert.That(CloseStart And Not TheStart.Timer_Shutdown.Enabled, [Is].True)
    End Sub

    ''' <summary>
    ''' Writes an exercise of class 3A as the teacher's program does: its .mdc naming the teacher,
    ''' its .jrd (an image exercise with two tasks, or an audio one on a second of silence).
    ''' </summary>
    Private Function WriteExercise(Name As String, Kind As String) As String
        ' The .mdc holds the teacher's name made with psEncrypt. The exercise is then looked for
        ' under teachers/<that name>. Lost.mdc in a later test has no such folder.
        File.WriteAllText(ClassFolder & Name & ".mdc", psEncrypt("SMITH", "DECRYPTION_KEY_PLACEHOLDER"))
        Dim Home As String = Folder & "ENGLISH/teachers/SMITH/" & Name & "/"
        Directory.CreateDirectory(Home)
        If Kind = "images" Then
            File.WriteAllText(Home & Name & ".jrd", String.Join(vbCrLf, {"Exercise 4.0.0.0 ENGLISH", "images", "", Name, "", "2,0", "2", "1",
                "files,SMITH\" & Name & "\", "house.png,40‚30,,10,8,20,Look.,Describe.,Write."}))
        Else
            File.WriteAllText(Home & Name & ".jrd", String.Join(vbCrLf, {"Exercise 4.0.0.0 ENGLISH Stretch=1", "audio", Name, "", "3,0", "2", "2",
                "media,SMITH\" & Name & "\audio.wav", "files,SMITH\" & Name & "\", "", "", "", "", "", "1000", "", "", "1", "AUDIO", "", "", "0", "1000",
                "Objects", "500,1,Listen.,,", "#Objects"}))
            Using w As New NAudio.Wave.WaveFileWriter(Home & "audio.wav", New NAudio.Wave.WaveFormat(44100, 16, 1))
                ' 88200 zero bytes are one second of silence at 44100 Hz, 16-bit, mono.
                w.Write(New Byte(88199) {}, 0, 88200)
            End Using
        End If
        Return Home
    End Function

    ''' <summary>DUPONT Jean, password given, microphone tested: the exercises are listed.</summary>
    Private Sub ChooseStudent()
        WritePassword("DUPONT Jean", "pw")
        ChooseClass("DUPONT Jean")
        ' Tested set to True skips the microphone test, so the password alone leads to the
        ' exercise list.
        Tested = True
        Answer("=pw")
        Choose("DUPONT Jean")
    End Sub

    <Test>
    Public Sub ChoosingAnImageExerciseOpensImagesWithItAndHidesStart()
        WriteExercise("House", "images")
        Dim OldAttempt As String = ClassFolder & "DUPONT Jean/House-02_2026-01-05_10-00"
        Directory.CreateDirectory(OldAttempt)
        ' The older attempt is dated an hour back, which is outside the ten-minute case refused in
        ' a later test. The new attempt is allowed, and its folder must come out as a new one.
        Directory.SetCreationTime(OldAttempt, Now.AddHours(-1)) : Directory.SetLastWriteTime(OldAttempt, Now.AddHours(-1))
        ChooseStudent()
        Choose("House")
        Assert.That(File.Exists(Folder & "users/PC1-3A,DUPONT Jean.nin"), [Is].True)
        ' The exercise folder is built on saverep with backslashes. Regex.Escape keeps those and
        ' the dots literal, and only the hour and minute are left open.
        Dim Attempt As String = saverep & "ENGLISH\" & CurrentYear & "\classes\3A\DUPONT Jean\House-02_" & Now.ToString("yyyy-MM-dd_")
        Assert.That(MyExerciseFolder, [Does].Match("^" & Text.RegularExpressions.Regex.Escape(Attempt) & "\d\d-\d\d$"))
        Assert.That(Forms.Images.Visible And Forms.Images.Text = "Médiacours - House", [Is].True)
        Assert.That(TheStart.Visible, [Is].False)
        ' Back must bring Start back and close the image window.
        CallPrivate(Forms.Images, "Button_Back_Click", Nothing, EventArgs.Empty)
        Assert.That(WaitFor(Function() TheStart.Visible And Not Application.OpenForms.OfType(Of Images).Any), [Is].True)
    End Sub

    <Test>
    Public Sub ChoosingAnAudioExerciseCopiesItsDocumentsAndOpensAudioVideo()
        Dim Home As String = WriteExercise("Greetings", "audio")
        Directory.CreateDirectory(Home & "docs")
        File.WriteAllText(Home & "docs/words.txt", "hello")
        ChooseStudent()
        Answer("&OK")
        Choose("Greetings")
        ' The exercise's docs folder is copied into a folder named after the exercise in the
        ' student's documents.
        Assert.That(WaitFor(Function() File.Exists(OpenPersoFolder & "/Branelio Documents/Greetings/words.txt")), [Is].True)
        Assert.That(Forms.Audio_Video.Visible And Forms.Audio_Video.Text = "Médiacours - Greetings", [Is].True)
        Assert.That(TheStart.Visible, [Is].False)
        ' Nor is it on the display: no window mapped there under its title (from after "Médiacours - ",
        ' as xdotool matches ASCII names here).
        Dim Title As String = TheStart.Text.Substring(TheStart.Text.IndexOf("- ") + 2)
        Dim Mapped = Process.Start(New ProcessStartInfo("xdotool", "search --onlyvisible --name """ & Title & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Empty output means no visible window has that title, which shows Start is hidden, not
        ' only marked invisible.
        Assert.That(Mapped.StandardOutput.ReadToEnd, [Is].Empty)
        CallPrivate(Forms.Audio_Video, "Button_Back_Click", Nothing, EventArgs.Empty)
        Assert.That(WaitFor(Function() TheStart.Visible And Not Application.OpenForms.OfType(Of Audio_Video).Any), [Is].True)
    End Sub

    <Test>
    Public Sub AnExerciseIsRefusedWhenHeldElsewhereJustAttemptedOrMissing()
        WriteExercise("House", "images")
        File.WriteAllText(ClassFolder & "Lost.mdc", psEncrypt("SMITH", "DECRYPTION_KEY_PLACEHOLDER"))
        ChooseStudent()
        ' This marker says the same student is working on PC2, so the first choice is refused,
        ' with $ in text 119 replaced by that computer.
        File.WriteAllText(Folder & "users/PC2-3A,DUPONT Jean.nin", "")
        Dim Held As String = GetText(119).Replace("$", "PC2")
        Answer("&OK")
        Choose("House")
        Assert.That(Shown, [Is].EqualTo({Held}))
        File.Delete(Folder & "users/PC2-3A,DUPONT Jean.nin")
        ' An attempt folder ten minutes old makes the next choice of House too soon: text 120
        ' names the exercise.
        Dim Recent As String = ClassFolder & "DUPONT Jean/House-02_" & Now.AddMinutes(-10).ToString("yyyy-MM-dd_HH-mm")
        Directory.CreateDirectory(Recent)
        Directory.SetCreationTime(Recent, Now.AddMinutes(-10)) : Directory.SetLastWriteTime(Recent, Now.AddMinutes(-10))
        Dim TooSoon As String = GetText(120).Replace("$", "House")
        Answer("&OK")
        Choose("House")
        Assert.That(Shown, [Is].EqualTo({TooSoon}))
        ' Two replies are queued: one for Lost, which has no teacher folder, and one for House
        ' after its .mdc is deleted. Both give text 39, and no image window opens.
        Answer("&OK", "&OK")
        Choose("Lost")
        File.Delete(ClassFolder & "House.mdc")
        Choose("House")
        Assert.That(Shown, [Is].EqualTo({GetText(39), GetText(39)}))
        Assert.That(TheStart.Visible And Not Application.OpenForms.OfType(Of Images).Any, [Is].True)
    End Sub

    <Test>
    Public Sub ViewMyResultsListsTheAttemptsWithTheirMarks()
        WriteExercise("House", "images")
        Directory.CreateDirectory(ClassFolder & "DUPONT Jean/House-02_2026-12-01_10-00")
        Directory.CreateDirectory(ClassFolder & "DUPONT Jean/House-02_2026-12-02_10-00")
        ' Only the first attempt gets a sol.hen, holding its mark 14.5 encrypted on its first
        ' line. The second attempt has no file.
        File.WriteAllText(ClassFolder & "DUPONT Jean/House-02_2026-12-01_10-00/sol.hen", psEncrypt("14.5", "X1DUPON") & vbCrLf)
        ChooseStudent()
        TheStart.Button_OpenExercises.PerformClick()
        Assert.That(Forms.Exercise_Viewer.Visible, [Is].True)
        Dim Rows = Forms.Exercise_Viewer.ListView_Exercises.Items.Cast(Of ListViewItem).Select(Function(r) r.Text & " " & r.SubItems(1).Text)
        ' The viewer writes 14.5 with the culture's separator held in TheSeparator. An attempt
        ' without marks shows 00. EquivalentTo ignores the row order.
        Assert.That(Rows, [Is].EquivalentTo({"House-02_2026-12-01_10-00 14" & TheSeparator & "5", "House-02_2026-12-02_10-00 00"}))
    End Sub

    ''' <summary>
    ''' Mono 6.8 looks up xdg-open but never runs it: Process.Start(url) only tries the address as a
    ''' program's path (from the current folder, then PATH) and throws when none is there. So the
    ''' test puts there, under the address's own name, a script that hands its name to xdg-open.
    ''' </summary>
    Private Sub MakeOpenerBridge(Address As String)
        ' The address is used as a relative path, so its slashes become folders under the current
        ' folder, starting at "https:".
        Dim Bridge As String = Path.Combine(Environment.CurrentDirectory, Address)
        Directory.CreateDirectory(Path.GetDirectoryName(Bridge))
        ' The script strips the current folder from its own path with ${0#$PWD/} and passes what
        ' is left, the address, to xdg-open.
        File.WriteAllText(Bridge, "#!/bin/sh" & vbLf & "exec xdg-open ""${0#$PWD/}""" & vbLf)
        Process.Start(New ProcessStartInfo("chmod", "+x """ & Bridge & """") With {.UseShellExecute = False}).WaitForExit()
    End Sub

    <Test>
    Public Sub HelpHandsTheAddressForTheDefaultLanguageToTheOpener()
        ClearHostLog()
        ' One bridge is made for each language the test expects: FR for F1 and DE for the video
        ' link.
        MakeOpenerBridge("https://help.example/Help/MDCS_FR.html#start")
        MakeOpenerBridge("https://help.example/Help/MDCS_DE.html#start")
        Try
            DefaultLanguage = "FRANÇAIS"
            CallPrivate(TheStart, "Start_KeyDown", TheStart, New KeyEventArgs(Keys.F1))
            DefaultLanguage = "DEUTSCH"
            CallPrivate(TheStart, "LinkLabel_Video_LinkClicked", TheStart.LinkLabel_Video, Nothing)
            ' The two log lines each end in a line feed, so a split at line feeds gives three
            ' parts once both are written.
            Assert.That(WaitFor(Function() HostLog().Split(vbLf).Length = 3), [Is].True)
            Assert.That(HostLog, [Is].EqualTo("xdg-open https://help.example/Help/MDCS_FR.html#start" & vbLf & "xdg-open https://help.example/Help/MDCS_DE.html#start" & vbLf))
        Finally
            ' Deleting the "https:" folder removes both bridges, even when an assertion fails.
            Directory.Delete(Path.Combine(Environment.CurrentDirectory, "https:"), True)
        End Try
    End Sub
End Class
