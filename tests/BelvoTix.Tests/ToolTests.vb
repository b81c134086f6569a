''' <summary>
''' The tool windows around the exercises (issue 10) and the volume, results and language tools
''' windows (issue 6), through the program's own code: Pad, Keyboards, LangTool, Help,
''' RecordingHelp, UserSelectList in mixer mode, the Request dialogs, Volume_Controls,
''' Teacher_Console and Exercise_Viewer.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ToolTests
    Private School As String
    ''' <summary>
    ''' This list is shared and holds every WhenShown timer, so CloseWindows can dispose of those
    ''' whose window never appeared.
    ''' </summary>
    Private Shared Waiting As New List(Of Timer)

    <SetUp>
    Public Sub NewDay()
        School = NewSchool()
    End Sub

    <TearDown>
    Public Sub CloseWindows()
        ' Closes what a test left open, quietly: no pad question, no return to Start.
        Transitioning = True : Replay = False : MyExerciseFolder = Nothing : QuitExercise = False
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            ' ShutDown is True only while a Pad is being closed. That closes the pad without
            ' asking and, as the save test shows, without saving.
            ShutDown = TypeOf f Is Pad
            If f.Visible AndAlso Not TypeOf f Is Start Then f.Close()
        Next
        ' Tests change UseLanguage and WinVerNo (the XP pages set 5), so both are put back for the
        ' next test.
        ShutDown = False : Transitioning = False : UseLanguage = False : WinVerNo = 8
        ' Under Mono, once a web browser is gone, one made before it fails: the pad and the
        ' exercise windows make LangTool and WebTool unseen, so they go with the test.
        Forms.LangTool = Nothing : Forms.WebTool = Nothing
        For Each T In Waiting : T.Dispose() : Next
        Waiting.Clear()
    End Sub

    ''' <summary>
    ''' Runs Act once the form Find returns is on screen: the test's hand on a modal window that
    ''' the code under test waits on.
    ''' </summary>
    Private Shared Sub WhenShown(Find As Func(Of Form), Act As Action(Of Form))
        ' The code under test blocks in a modal window. Timer ticks still come inside that modal
        ' loop, so a 50 ms poll can act on the window from there.
        Dim T As New Timer With {.Interval = 50}
        Waiting.Add(T)
        AddHandler T.Tick, Sub()
                               Dim f As Form = Find()
                               If f Is Nothing OrElse Not f.Visible Then Exit Sub
                               ' The timer is disposed before Act runs, so Act runs once even if
                               ' the window stays open.
                               T.Dispose()
                               Act(f)
                           End Sub
        T.Start()
    End Sub

    ''' <summary>A common dialog (font, file) open on screen.</summary>
    Private Shared Function CommonDialog() As Form
        ' The framework's own font and file dialogs are the visible modal forms whose type lives
        ' in the WinForms assembly. The program's own forms are not.
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.Modal AndAlso f.GetType.Assembly Is GetType(Form).Assembly)
    End Function

    Private Shared Function NoArgs() As Object()
        ' These are the sender and arguments passed to event handlers called through CallPrivate.
        Return {Nothing, EventArgs.Empty}
    End Function

    ''' <summary>The section of a §-separated help text for a language, in the code's order.</summary>
    Private Shared Function Section(Text As String, Index As Integer) As String
        ' The index picks a part of the text; an index past the last § throws.
        Return Text.Split("§"c)(Index)
    End Function

    Private Shared Function LastStandIn() As String
        ' This reads the last line the host log holds. It throws if no entry has been written yet.
        Return File.ReadAllLines(Environment.GetEnvironmentVariable("STANDIN_LOG")).Last
    End Function

    ' ---- Pad ----

    <Test>
    Public Sub PadEditMenuCutsCopiesPastesDeletesAndSelectsAll()
        Dim P = Forms.Pad
        P.Show()
        Dim Box = P.RichTextBox_Pad
        Box.Text = "Hello world"
        P.SelectAllText.PerformClick()
        Assert.That(Box.SelectedText, [Is].EqualTo("Hello world"))
        ' Cutting "Hello " leaves "world". Pasting at 5 gives "worldHello ". Copying and deleting
        ' "world" leaves "Hello ", and pasting at 6 rebuilds "Hello world".
        Box.Select(0, 6) : P.Cutter.PerformClick()
        Assert.That(Box.Text, [Is].EqualTo("world"))
        Box.Select(5, 0) : P.Paster.PerformClick()
        Assert.That(Box.Text, Does.StartWith("worldHello "))
        Box.Select(0, 5) : P.Copier.PerformClick() : P.Deleter.PerformClick()
        Assert.That(Box.Text, Does.StartWith("Hello "))
        Box.Select(6, 0) : P.Paster.PerformClick()
        Assert.That(Box.Text, Does.StartWith("Hello world"))
    End Sub

    <Test>
    Public Sub PadFontMenuServesOnlyUnderTheConsoleAndSetsTheWholeTextOrTheSelection()
        Forms.Images.Show()
        Forms.Pad.Show()
        ' Under an exercise window the Font menu is off. CloseWindows is called mid-test so the
        ' console case starts with no Images open.
        Assert.That(Forms.Pad.Police.Enabled, [Is].False)
        CloseWindows()
        Forms.Teacher_Console.Show()
        Dim P = Forms.Pad
        P.Show()
        Assert.That({P.Police.Enabled, P.CompleteText.Text = GetText(14)}, [Is].EqualTo({True, True}))
        P.RichTextBox_Pad.Text = "Marked work"
        ' The handler sets the font while the dialog is still modal and closes it with OK, so the
        ' Pad applies size 20 to the whole text.
        WhenShown(AddressOf CommonDialog, Sub(f)
                                               P.FontDialog1.Font = New Font(FontFamily.GenericSerif, 20)
                                               f.DialogResult = DialogResult.OK
                                           End Sub)
        P.CompleteText.PerformClick()
        Assert.That(P.RichTextBox_Pad.Font.Size, [Is].EqualTo(20))
        P.RichTextBox_Pad.Select(0, 6)
        WhenShown(AddressOf CommonDialog, Sub(f)
                                               P.FontDialog1.Font = New Font(FontFamily.GenericSerif, 12)
                                               f.DialogResult = DialogResult.OK
                                           End Sub)
        P.SelectionOnly.PerformClick()
        Assert.That(P.RichTextBox_Pad.SelectionFont.Size, [Is].EqualTo(12))
        ' Only the first six characters took 12; characters 8 and 9 keep the 20 set for the whole
        ' text.
        P.RichTextBox_Pad.Select(8, 2)
        Assert.That(P.RichTextBox_Pad.SelectionFont.Size, [Is].EqualTo(20))
    End Sub

    <Test>
    Public Sub PadWritesLeftToRightOrRightToLeft()
        Dim P = Forms.Pad
        P.Show()
        P.RightLeft.PerformClick()
        Assert.That(P.RichTextBox_Pad.RightToLeft, [Is].EqualTo(RightToLeft.Yes))
        Assert.That({P.RightLeft.Checked, P.LeftRight.Checked}, [Is].EqualTo({True, False}))
        P.LeftRight.PerformClick()
        Assert.That(P.RichTextBox_Pad.RightToLeft, [Is].EqualTo(RightToLeft.No))
        Assert.That({P.RightLeft.Checked, P.LeftRight.Checked}, [Is].EqualTo({False, True}))
    End Sub

    <Test>
    Public Sub PadHelpShowsTheLanguageSectionWithTheMenuNames()
        Dim P = Forms.Pad
        P.Show()
        For Each Lang In {"ENGLISH", "FRANÇAIS"}
            UseLanguage = Lang <> "ENGLISH" : language = Lang
            Answer("&OK")
            P.Help.PerformClick()
            Dim Text As String = Shown.Single
            ' English reads section 1 of the help text and other languages read section 0. Only
            ' the first 12 characters are compared, because the text further on has its
            ' placeholders filled in.
            Assert.That(Text, Does.StartWith(Section(P.TextBox_Help1.Text, If(UseLanguage, 0, 1)).Substring(0, 12)))
            ' The placeholders give the names the pad's menus take (SetButtons): its two directions
            ' and the Font menu's whole-text item.
            For Each Name In {GetText(53).Replace("&", ""), GetText(92), GetText(14)}
                ' English quotes the menu names in double quotes. French uses guillemets with
                ' no-break spaces, ChrW(160), inside them.
                Assert.That(Text.Contains("""" & Name & """") Or Text.Contains("«" & ChrW(160) & Name & ChrW(160) & "»"), Name)
            Next
            Assert.That(Text, Does.Not.Contain("$").And.Not.Contain("£").And.Not.Contain("€"))
        Next
    End Sub

    <Test>
    Public Sub PadIsHandedInWithItsButtonAndSavedReadOnly()
        Dim Answer1 As String = School & "answer 1.rtf"
        Dim P = Forms.Pad
        P.FileToSave = Answer1
        P.Show()
        ' An empty pad asks first; "No" keeps it open.
        Answer(GetText(70))
        P.Button_ClosePad.PerformClick()
        Assert.That(Shown, [Is].EqualTo({GetText(122)}))
        Assert.That(P.Visible And Not File.Exists(Answer1), [Is].True)
        P.RichTextBox_Pad.Text = "My answer"
        P.Button_ClosePad.PerformClick()
        ' The pad's button restarted the exercise's player, which has nothing loaded here.
        Forms.Audio_Video = Nothing
        Assert.That(P.IsDisposed, [Is].True)
        Assert.That(File.GetAttributes(Answer1) And FileAttributes.ReadOnly, [Is].EqualTo(FileAttributes.ReadOnly))
        Using Box As New RichTextBox
            Box.LoadFile(Answer1)
            ' TrimEnd drops whatever line end the save and reload leave after the text.
            Assert.That(Box.Text.TrimEnd, [Is].EqualTo("My answer"))
        End Using
    End Sub

    <Test>
    Public Sub PadSavesNothingInReplayUnderTheConsoleOrAtTheEndOfTheSession()
        Dim Answer1 As String = School & "answer 1.rtf"
        For Each Situation In {"replay", "console", "end of session"}
            ' Replay and ShutDown are set from the situation. CloseWindows at the end of each pass
            ' resets them.
            Replay = Situation = "replay"
            ShutDown = Situation = "end of session"
            If Situation = "console" Then Forms.Teacher_Console.Show()
            Dim P = Forms.Pad
            P.FileToSave = Answer1
            P.Show()
            P.RichTextBox_Pad.Text = "My answer"
            P.Close()
            Assert.That(File.Exists(Answer1), [Is].False, Situation)
            CloseWindows()
        Next
    End Sub

    <Test>
    Public Sub PadLanguageToolsMenuOpensLangToolWithItsProgressBlocks()
        Forms.Pad.Show()
        Forms.Pad.OpenDefaultPage.PerformClick()
        Dim L = Forms.LangTool
        Assert.That(L.Visible, [Is].True)
        Assert.That({L.Text, L.WebBack.Text, L.WebForward.Text, L.WebClose.Text}, [Is].EqualTo({GetText(57), GetText(9), GetText(137), GetText(82)}))
        ' The blocks fill left to right, then all go and the bar starts again.
        Assert.That(WaitFor(Function() L.block10.Visible, 3), [Is].True)
        Assert.That(L.block1.Visible, [Is].True)
        Assert.That(WaitFor(Function() Not L.block10.Visible, 1), [Is].True)
        L.WebClose.PerformClick()
        Assert.That(L.IsDisposed, [Is].True)
    End Sub

    ' ---- Keyboards ----

    <Test>
    Public Sub KeyboardInsertsAtTheCaretWithCapitalsAndFrenchSpacing()
        Dim P = Forms.Pad
        P.Show()
        P.KeyboardF.PerformClick()
        Dim K = Forms.Keyboards
        Assert.That({K.Visible, K.Panel_F.Visible, K.Panel_D.Visible}, [Is].EqualTo({True, True, False}))
        Dim Box = P.RichTextBox_Pad
        Box.Text = "Oui"
        ' The student clicks after the word.
        Box.Select(3, 0) : CallPrivate(P, "RichTextBox_Pad_MouseUp", Box, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        K.FQuestionMark.PerformClick()
        K.FExclamationMark.PerformClick()
        ' French spacing puts a no-break space before "?" and before "!". That makes 3 + 2 + 2 = 7
        ' characters, with the caret at the end.
        Assert.That(Box.Text, [Is].EqualTo("Oui" & ChrW(160) & "?" & ChrW(160) & "!"))
        Assert.That(Box.SelectionStart, [Is].EqualTo(7))
        Box.Select(0, 0) : CallPrivate(P, "RichTextBox_Pad_MouseUp", Box, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        K.FLGuillemet.PerformClick()
        K.FÉ.PerformClick()
        ' Shift is held through xdotool on the display, so the key reads it as a real key state
        ' and types the capital.
        Process.Start("xdotool", "keydown shift").WaitForExit()
        Try
            K.FÉ.PerformClick()
        Finally
            Process.Start("xdotool", "keyup shift").WaitForExit()
        End Try
        ' At the start, "«" takes a no-break space after it, then é and É are added. The caret
        ' ends at 4, after those four characters.
        Assert.That(Box.Text, [Is].EqualTo("«" & ChrW(160) & "éÉOui" & ChrW(160) & "?" & ChrW(160) & "!"))
        Assert.That(Box.SelectionStart, [Is].EqualTo(4))
        CallPrivate(K, "Keyboards_KeyDown", K, New KeyEventArgs(Keys.Escape))
        Assert.That(K.IsDisposed, [Is].True)
    End Sub

    ' ---- Help ----

    <Test>
    Public Sub HelpShowsTheExerciseHelpAndOpensItsDocumentsFolder()
        Dim H = Forms.Help
        Dim Seen As New List(Of String)
        ' Help is modal, so each pending timer reads its text and presses OK while the button's
        ' code waits.
        WhenShown(Function() H, Sub(f)
                                    Seen.Add(H.Label_Txt.Text) : H.Button_OK.PerformClick()
                                End Sub)
        CallPrivate(Forms.Images, "Button_Help_Click", NoArgs)
        WhenShown(Function() H, Sub(f)
                                    Seen.Add(H.Label_Txt.Text) : H.Button_OK.PerformClick()
                                End Sub)
        CallPrivate(Forms.Audio_Video, "Button_Help2_Click", NoArgs)
        Assert.That(Seen, [Is].EqualTo({Section(Forms.Images.TextBox_Help.Text, 1), Section(Forms.Audio_Video.TextBox_Help.Text, 1)}))
        Assert.That(H.Text, [Is].EqualTo(GetText(45)))
        ' The documents label opens a file dialog on the exercise's copied documents.
        OpenPersoFolder = School & "Documents" : ExName = "Greetings"
        Directory.CreateDirectory(OpenPersoFolder & "/Branelio Documents/Greetings")
        ' A document opened before is not opened again when the dialog is cancelled.
        Dim Before As String = OpenPersoFolder & "/Branelio Documents/Greetings/words.sh"
        ' The script leaves a ".opened" file if it is ever run, so its absence below shows the
        ' cancelled dialog opened nothing.
        File.WriteAllText(Before, "#!/bin/sh" & vbLf & "touch ""$0.opened""" & vbLf)
        Process.Start(New ProcessStartInfo("chmod", "+x """ & Before & """") With {.UseShellExecute = False}).WaitForExit()
        H.OpenFileDialog1.FileName = Before
        Dim Title As String = Nothing
        WhenShown(Function() H, Sub(f)
                                    ' The inner wait is registered inside Help, so it polls while
                                    ' Label_Docs holds its own file dialog open.
                                    WhenShown(AddressOf CommonDialog, Sub(d)
                                                                          Title = d.Text : d.DialogResult = DialogResult.Cancel
                                                                      End Sub)
                                    CallPrivate(H, "Label_Docs_Click", NoArgs)
                                    H.Button_OK.PerformClick()
                                End Sub)
        CallPrivate(Forms.Images, "Button_Help_Click", NoArgs)
        Assert.That(Title, [Is].EqualTo(GetText(21, 1)))
        ' The folder given to the dialog uses backslashes even though OpenPersoFolder uses a
        ' slash.
        Assert.That(H.OpenFileDialog1.InitialDirectory, [Is].EqualTo(OpenPersoFolder & "\Branelio Documents\Greetings"))
        WaitFor(Function() False, 0.5)
        Assert.That(File.Exists(Before & ".opened"), [Is].False)
    End Sub

    ' ---- Volume_Controls, UserSelectList, RecordingHelp ----

    <Test>
    Public Sub VolumeControlsApplyTheStoredLevelAndSetVolumeAndMute()
        ' The stored level of 55 is applied to the microphone, device 1, as soon as the volume
        ' window opens.
        WriteSettings(School, "55")
        CallPrivate(Forms.Start, "Button_Volume_Click", NoArgs)
        Dim V = Forms.Volume_Controls
        Assert.That({dmm_GetVolume(1), V.TrackBar_Microphone.Value}, [Is].EqualTo({55, 55}))
        Assert.That({V.Label_Headphones.Text, V.CheckBox_MuteMicrophone.Text}, [Is].EqualTo({GetVolText(25), GetVolText(37)}))
        V.TrackBar_Headphones.Value = 30
        V.CheckBox_MuteMicrophone.Checked = True
        ' The headphone track bar drives device 0, and the mute box drives device 1's mute.
        Assert.That({dmm_GetVolume(0), dmm_GetMute(1)}, [Is].EqualTo({30, True}))
        V.CheckBox_MuteMicrophone.Checked = False
        Assert.That(dmm_GetMute(1), [Is].False)
    End Sub

    <Test>
    Public Sub MixerLineChosenInUserSelectListIsSelected()
        CallPrivate(Forms.Start, "Button_Volume_Click", NoArgs)
        Dim V = Forms.Volume_Controls
        dmm_SetSelect(0, False)
        Dim U = Forms.UserSelectList
        Dim Lines As String() = Nothing
        ' A message queued for the list is shown once the list is on screen, above all.
        U.TextBox_Request.Text = "Choose the microphone line."
        Answer("&OK")
        ' The list is acted on only after the queued message has been shown and answered. Until
        ' then, Find returns Nothing and the timer keeps polling.
        WhenShown(Function() If(Shown.Count > 0 And Not Dialogue.Visible, U, Nothing), Sub(f)
                                                                Lines = U.ListBox_UserSelect.Items.Cast(Of String).ToArray
                                                                U.ListBox_UserSelect.SelectedIndex = 0
                                                                CallPrivate(U, "ListBox_UserSelect_Click", NoArgs)
                                                            End Sub)
        V.Button_Mixer.PerformClick()
        Assert.That(Shown, [Is].EqualTo({"Choose the microphone line."}))
        Assert.That(Dialogue.TopMost, [Is].True)
        Assert.That(Lines, [Is].EqualTo({MicName}))
        Assert.That({V.Label_Test.Text, U.Visible, U.ChooseMixer}, [Is].EqualTo({"0", False, False}))
        Assert.That(dmm_GetSelect(0), [Is].True)
    End Sub

    <Test>
    Public Sub RecordingHelpPagesThroughAndClosesTheVolumeAndSoundWindows()
        CallPrivate(Forms.Start, "Button_Volume_Click", NoArgs)
        Dim V = Forms.Volume_Controls
        ' The Windows sound window that the sound panel command opens, named in MWA_vol.ini.
        Dim Sound As New Form With {.Text = "Sound"}
        Sound.Show()
        V.Button_Screen.PerformClick()
        Assert.That(LastStandIn, [Is].EqualTo("rundll32.exe shell32.dll,Control_RunDLL mmsys.cpl,,1"))
        Dim R = Forms.RecordingHelp
        Assert.That({R.Visible, R.Panel_Help.Visible, V.VolWindow.Title}, [Is].EqualTo({True, True, "Sound"}))
        Assert.That({R.Text, R.Label2.Text}, [Is].EqualTo({GetVolText(126), GetVolText(60)}))
        ' The pages run sideways: a page is a width (ScaleW, not ScaleH).
        ScaleW = 1.1
        R.Button_Next1.PerformClick() : R.Button_Next2.PerformClick()
        ' Two Next clicks scroll two pages. 1396 is twice the 698 that one Back click returns to.
        Assert.That(WaitFor(Function() R.HorizontalScroll.Value = 1396, 2), [Is].True)
        R.Button_Back3.PerformClick()
        Assert.That(WaitFor(Function() R.HorizontalScroll.Value = 698, 2), [Is].True)
        ' The last page closes the help, the volume window and the sound window together.
        R.Button_Next10.PerformClick()
        Assert.That({R.IsDisposed, V.IsDisposed, Sound.IsDisposed}, [Is].EqualTo({True, True, True}))
        ' Windows XP has its own pages.
        WinVerNo = 5
        R = Forms.RecordingHelp
        R.Show()
        Assert.That({R.Panel_XPHelp2.Visible, R.Panel_Help.Visible}, [Is].EqualTo({True, False}))
        Assert.That(R.Label_XR1.Text, [Is].EqualTo(GetVolText(75)))
        R.Button_XRNext1.PerformClick() : R.Button_XRNext2.PerformClick()
        Assert.That(WaitFor(Function() R.HorizontalScroll.Value = 1396, 2), [Is].True)
        R.Button_XRGoStart.PerformClick()
        Assert.That(WaitFor(Function() R.HorizontalScroll.Value = 0, 2), [Is].True)
    End Sub

    ' ---- Request ----

    <Test>
    Public Sub RequestAnswersWithThePressedCaptionOrCancel()
        ' A long text shows whole, on every line it takes; a short one after it on one line.
        Answer("&OK")
        ShowRequest(GetText(183))
        ' Text 183 must wrap over at least two lines, while "One" below must fit on one.
        Assert.That(Dialogue.Label1.Height, [Is].GreaterThanOrEqualTo(2 * Dialogue.Label1.Font.Height))
        Answer("&OK")
        Assert.That(ShowRequest("One"), [Is].EqualTo("&OK"))
        Assert.That({Dialogue.Button2.Visible, Dialogue.Button3.Visible, Dialogue.Label1.Height < 2 * Dialogue.Label1.Font.Height}, [Is].EqualTo({False, False, True}))
        Answer("&No")
        Assert.That(ShowRequest("Two", "&Yes", "&No"), [Is].EqualTo("&No"))
        Answer("&Later")
        Assert.That(ShowRequest("Three", "&Yes", "&No", "&Later"), [Is].EqualTo("&Later"))
        Answer("Cancel")
        Assert.That(ShowRequest("Three", "&Yes", "&No", "&Later"), [Is].EqualTo("Cancel"))
        ' Each Answer call starts Shown afresh, so only the last request's text is left.
        Assert.That(Shown, [Is].EqualTo({"Three"}))
        ' The box ticked in one request adds ";" to that answer only.
        Dialogue.CheckBox1.Checked = True
        Answer("&OK")
        ' The fifth argument shows the box, and the ticked box adds ";". The next request, without
        ' it, answers plainly.
        Assert.That(ShowRequest("Tick", , , , True), [Is].EqualTo("&OK;"))
        Answer("&OK")
        Assert.That(ShowRequest("One"), [Is].EqualTo("&OK"))
    End Sub

    <Test>
    Public Sub AskTakesTypedPresetAndMaskedAnswersAndWarnsOfWideCaptions()
        Answer("=Smith")
        Assert.That(ShowAsk("Name?"), [Is].EqualTo("Smith"))
        ' ChrW(0) means no mask. Only the fifth argument, True in the next ask, masks the box with
        ' ChrW(9679).
        Assert.That(Dialogue.TextBox1.PasswordChar, [Is].EqualTo(ChrW(0)))
        Answer("&OK")
        Assert.That(ShowAsk("Name?", , "Preset"), [Is].EqualTo("Preset"))
        Answer("=secret")
        Assert.That(ShowAsk("Password?", , , False, True), [Is].EqualTo("secret"))
        Assert.That(Dialogue.TextBox1.PasswordChar, [Is].EqualTo(ChrW(9679)))
        ' The box ticked when the answer is given adds ";".
        Dialogue.CheckBox1.Checked = True
        Answer("=Smith")
        Assert.That(ShowAsk("Name?", , , True), [Is].EqualTo("Smith;"))
        Answer("Cancel")
        ShowAsk("Name?", "A caption far too wide for this dialog")
        ' The caption does not fit the dialog, so an error text is shown in its place.
        Assert.That(Shown, [Is].EqualTo({"ERROR: one or more captions too long."}))
    End Sub

    ' ---- Teacher_Console and Exercise_Viewer ----

    <Test>
    Public Sub MarkedWorkIsListedShownWithItsMarksAndReadInThePad()
        Student = "MARTIN Paul"
        Dim Folder As String = School & language & "/" & CurrentYear & "/classes/3A/" & Student & "/"
        Dim Marked As String = "Greetings-02_2026-12-01_10-00", Unmarked As String = "House-02_2026-12-02_10-00"
        Directory.CreateDirectory(Folder & Unmarked)
        File.WriteAllText(Folder & Unmarked & "/" & GetText(86, 0, True) & " 1.mp3", "")
        Directory.CreateDirectory(Folder & Marked)
        File.WriteAllText(Folder & Marked & "/" & GetText(86, 0, True) & " 1.mp3", "")
        Using Box As New RichTextBox With {.Text = "My answer"}
            Box.SaveFile(Folder & Marked & "/" & GetText(116, 0, True) & " 1.rtf")
        End Using
        Dim Lines(19) As String
        Lines(0) = psEncrypt("14", "X1MARTI") : Lines(9) = "M:8" : Lines(19) = "M:6"
        File.WriteAllText(Folder & Marked & "/sol.hen", String.Join(vbCrLf, Lines))

        CallPrivate(Forms.Start, "Button_OpenExercises_Click", NoArgs)
        Dim V = Forms.Exercise_Viewer
        Dim Rows = V.ListView_Exercises.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(1).Text)
        Assert.That(Rows, [Is].EquivalentTo({Marked & " 14", Unmarked & " 00"}))
        ' The row is found from the pointer, so the cursor is put on the middle of the row's label
        ' before the click handler is called.
        Dim ClickRow = Sub(Name As String)
                           Dim Row = V.ListView_Exercises.FindItemWithText(Name)
                           Dim r As Rectangle = Row.GetBounds(ItemBoundsPortion.Label)
                           Cursor.Position = V.ListView_Exercises.PointToScreen(New Point(r.X + 5, r.Y + r.Height \ 2))
                           CallPrivate(V, "ListView_Exercises_Click", NoArgs)
                       End Sub
        Answer("&OK")
        ClickRow(Unmarked)
        ' An attempt without sol.hen gets text 65 and does not open the console.
        Assert.That(Shown, [Is].EqualTo({GetText(65)}))
        Dim C = Forms.Teacher_Console
        Assert.That(C.Visible, [Is].False)

        ' An empty Answer, and an empty Shown afterwards, show that opening a marked attempt asks
        ' nothing.
        Answer()
        ClickRow(Marked)
        Assert.That(Shown, [Is].Empty)
        Assert.That(C.Visible, [Is].True)
        Assert.That({C.Label_Mark.Text, C.Label_Student.Text, C.ExName.Text}, [Is].EqualTo({"14", Student, Marked}))
        Assert.That(C.ListView_WrittenWork.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).Take(2), [Is].EqualTo({GetText(116, 0, True) & " 1.rtf", "8"}))
        Assert.That(C.ListView_Recordings.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).Take(2), [Is].EqualTo({GetText(86, 0, True) & " 1.mp3", "6"}))

        C.ListView_WrittenWork.Items(0).Selected = True
        C.Button_DisplayText.PerformClick()
        Dim P = Forms.Pad
        ' Text opened from the console shows read-only, with the Font menu on, as under the
        ' console earlier.
        Assert.That({P.Visible, P.RichTextBox_Pad.ReadOnly, P.Police.Enabled}, [Is].EqualTo({True, True, True}))
        Assert.That(P.RichTextBox_Pad.Text.TrimEnd, [Is].EqualTo("My answer"))
    End Sub
End Class
