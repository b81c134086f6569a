' Loads an exercise description into the form and drives the recording, writing and text-display
' steps that follow from it. LoadFile parses the description line by line and fills shared fields:
' the media source, the display mode, timing values and the Triggers table. The rest of the code
' reads Triggers back through the 1-based GetTrigger and SetTrigger. The recording and writing
' steps pause the player, run their activity, and then call StartPlayer with FromStart cleared so
' playback resumes. OpenDoors and CloseDoors animate a pair of panels that frame each countdown,
' and ClearAll takes all of this back down.
Imports System.Security.Cryptography
Imports WMPLib
Imports System.IO
Imports NAudio.Wave
Imports CefSharp
Imports System.Security

Partial Public Class Audio_Video
    Inherits Form

    ''' <summary>
    ''' IsYT selects the target: the Windows Media Player control, or a script call into the
    ''' CefSharp browser page when the media plays there.
    ''' </summary>
    Private Sub PausePlayer()
        If Not IsYT Then
            MyPlayer.Ctlcontrols.pause()
        Else
            Browser.ExecuteScriptAsync("tbfunction_htmlVideoControl('screen', 'pause')")
        End If
    End Sub

    Public Sub LoadFile(ByVal ContentsOfFile As String)

        Label_Wait.show
        Update

        Dim TypeLine As String
        Dim fields() As String
        Dim MyRec As String
        Dim FieldValue As String
        Dim Rec As Byte
        Dim templine As String = Nothing
        Dim aryLines() As String
        Dim ItemNo As Integer = -1 'Used to calc value of ItemNo. Starts at -1 so first loop will set ItemNo = 0
        Dim Startobjects As Boolean

        ' Each line is trimmed before use, so padding and leftover line-break characters do not
        ' reach the comparisons below.
        aryLines = ContentsOfFile.Split(vbCrLf)
        TypeLine = aryLines(1).Trim

        For i = 0 To aryLines.GetUpperBound(0)

            templine = aryLines(i).Trim 'Grab next line

            fields = templine.Split(",")

            Select Case i
                Case 0 'Height=4.0.0.0
                    Dim LastPos As Integer = templine.Length - 1
                    Dim TailLength As Integer = 0
                    Do While templine(LastPos) <> " "
                        TailLength += 1
                        LastPos -= 1
                    Loop
                    If InStr(templine, "Stretch=") > 0 Then
                        TailLength -= 10
                    End If

                    fields = templine.Split(" ")
                    Dim TheLanguage As String = fields(2).Trim
                    If TheLanguage = language And LanguageIsOnList() = True Then
                        UseLanguage = True
                    Else
                        UseLanguage = False
                    End If
                    ' Only the exact text "Stretch=0" turns stretching off; when the setting is
                    ' absent, stretching stays on.
                    If InStr(templine, "Stretch=0") > 0 Then
                        MyPlayer.stretchToFit = False
                    Else
                        MyPlayer.stretchToFit = True
                    End If

                Case 1 'File type
                    If templine = "audio" Then
                        IsVideo = False
                    Else
                        IsVideo = True
                    End If
                    SetToAudioOrVideo()
                Case 2 'Name of exercise
                    ExName = templine
                    Text = "Médiacours - " & ExName

                Case 4 'Settings for reading and listening 
                    ' A single value sets only Attempts and resets R2L to 0. A comma pair sets
                    ' both; FitText later reads any R2L above 0 as right-to-left text.
                    If fields.Length = 1 Then
                        Attempts = templine
                        R2L = 0
                    Else
                        Attempts = fields(0).Trim
                        R2L = fields(1).Trim
                    End If
                Case 5 'Settings for reading and listening, second line
                    Previews = templine

                Case 6 'Settings for details of the exercise type
                    Dtype = templine

                Case 7

                    'Load media here
                    Cursor = Cursors.WaitCursor
                    ShowPleaseWait(GetText(81, 0, False))
                    Timer_PlayerLoading.Start()
                    ' A "//" in the line marks a URL rather than a local file name. A URL
                    ' containing "//yout" is handled by the browser, so MyPlayer.URL is left
                    ' untouched in that case.
                    If InStr(templine, "//") > 0 Then
                        MediaHome = templine

                        If InStr(templine, "//yout") > 0 Then
                            ShowButtonHide(False)
                            IsYT = True
                        Else
                            IsYT = False

                            ' The URL is assigned only when it differs, so reloading the same
                            ' exercise does not restart media that is already loaded.
                            If MyPlayer.URL <> MediaHome Then
                                MyPlayer.URL = MediaHome
                            End If
                        End If

                    Else
                        AllowGoEnd = True
                        IsYT = False

                        ' For local media, the second comma field holds the file name, which is
                        ' resolved under saverep, the language folder and "teachers".
                        MediaHome = fields(1)

                        If InStr(MediaHome, ".flv") > 0 Then
                            FLV = True
                        Else
                            FLV = False
                        End If

                        MediaHome = saverep & language & "\teachers\" & MediaHome
                        If MyPlayer.URL <> MediaHome Then
                            MyPlayer.URL = MediaHome
                        End If

                    End If

                Case 8 'Name of file of exercise - if it is an audio, there will be two filenames

                    FilesHome = fields(1)
                    FilesHome = saverep & language & "\teachers\" & FilesHome

                Case 14 'Length of media in milliseconds

                    MediaLength = templine
                    ShowFractions()

                    ' Unit converts milliseconds to pixels on the scaled 657-pixel bar. For
                    ' example, if ScaleUp returns 657 and MediaLength is 65700, Unit is 0.01, so
                    ' each second moves the marker 10 pixels.
                    Unit = ScaleUp(657, False) / MediaLength

                Case 17 'Number of objects on the screen

                    TriggerTotal = templine
                    If TriggerTotal = 0 Then
                    End If

                Case 18 'Type of object - image or video or text or activity

                    ' Any value other than "AUDIO" is treated as video. The browser panel is moved
                    ' off-screen to -600 instead of being hidden, and it is brought back to 13
                    ' only for IsYT media.
                    If templine <> "AUDIO" Then

                        IsVideo = True
                        Panel_RoundShape.Hide()
                        If Not IsYT Then
                            Panel_Browser.Left = -600
                        Else
                            Panel_Browser.Left = 13
                        End If
                        VideoBase.Show()
                        Button_Shadow.Show()
                    Else

                        IsVideo = False
                        Panel_RoundShape.show()
                        MyPlayer.hide
                        VideoBase.Hide()
                        Button_Shadow.Hide()
                        Panel_Browser.Left = -600
                        Button_Hide.Hide()
                    End If
                Case 21 'The start time 

                    StartPos = templine

                Case 22 'The end time 
                    DisableButtons()
                    EndPos = templine
                Case 23 'Beginning of objects

                    ' Object rows begin on the next line and are read until a "#Objects" line
                    ' clears this flag.
                    Startobjects = True 'This starts a series of actions set in motion when this flag is true

                Case Else
                    If Startobjects = True Then

                        If templine = "#Objects" Then
                            Startobjects = False
                        Else

                            ' The row counter starts at -1, so the first object row fills Triggers
                            ' row 0.
                            ItemNo += 1

                            For j = 0 To fields.GetUpperBound(0)
                                FieldValue = fields(j).Trim
                                ' Rec counts object rows whose second field is 4 or 5, the same
                                ' field GetTrigger(n, 2) returns when the recording and writing
                                ' steps test for 4 and 5. Rec is a Byte, so the count must stay
                                ' within 0–255.
                                If j = 1 AndAlso (FieldValue = 4 Or FieldValue = 5) Then
                                    Rec += 1
                                End If
                                Triggers(ItemNo, j) = restoreCRLF(FieldValue)
                            Next

                        End If

                    End If

            End Select

        Next
        ' The count is padded to two digits before it replaces the "¤¤" placeholder in the folder
        ' names, so 3 becomes "03" and 12 stays "12".
        If Rec < 10 Then
            MyRec = "0" & Rec
        Else
            MyRec = Rec
        End If
        MyExerciseFolder = MyExerciseFolder.Replace("¤¤", MyRec)
        CurrentFolderName = CurrentFolderName.Replace("¤¤", MyRec)

        ' Exercise types 1 and 3 disable position changes and remove the transport buttons,
        ' leaving only the two start buttons. Every other type keeps position changes and shows
        ' Button_Start2.
        If Dtype = 1 Or Dtype = 3 Then
            Button_ChangePos.Enabled = False
            Button_Play.Hide()
            Button_Pause.Hide()
            Button_GoStart.Hide()
            Button_GoEnd.Hide()
            Button_Start1.Image = My.Resources.start1
            Button_Start2.Image = My.Resources.start1
            Button_Start1.Show()
            Button_Start2.Show()
        Else
            Button_ChangePos.Enabled = True
            Button_Start2.Show()
        End If

        Marker.BringToFront()
        Object_Base.show
        Panel_Buttons_Bottom.Show()
        Label_Wait.Hide()

        SetButtons()

    End Sub

    ''' <summary>
    ''' R2L is applied before any text is set, so both controls already have the right direction
    ''' when they lay the text out.
    ''' </summary>
    Public Sub FitText(ByVal txt As String)

        If R2L > 0 Then
            RichTextBox1.RightToLeft = RightToLeft.Yes
            Label1.RightToLeft = RightToLeft.Yes
        Else
            RichTextBox1.RightToLeft = RightToLeft.No
            Label1.RightToLeft = RightToLeft.No
        End If

        If txt <> Nothing Then

            Try

                txt = txt.Trim
                txt = restoreCRLF(txt)

                ' Label1 is filled first to measure the text. If its height exceeds the scaled 360
                ' pixels, the text moves to the fixed-height RichTextBox with its mask and border;
                ' otherwise the panel is sized to the label plus 45 pixels.
                Label1.Text = txt
                If Label1.Height > ScaleUp(360, 1) Then
                    RichTextBox1.Text = txt
                    Label1.Hide()
                    RichTextBox1.Height = ScaleUp(360, 1)
                    Mask.Height = ScaleUp(360, 1)
                    LeftBorder.Height = ScaleUp(360, 1)
                    Button_Base.Height = ScaleUp(405, 1)
                    Panel_TextDisplay.Height = ScaleUp(409, 1)
                    RichTextBox1.ScrollToCaret()
                    RichTextBox1.Show()
                    Mask.Show()
                    LeftBorder.Show()
                Else
                    RichTextBox1.Hide()
                    Mask.Hide()
                    LeftBorder.Hide()
                    Button_Base.Height = Label1.Height + ScaleUp(45, 1)
                    Panel_TextDisplay.Height = Button_Base.Height + ScaleUp(4, 1)
                    Label1.Show()
                End If

            Catch ex As Exception

            End Try

            Panel_TextDisplay.Show()
            ' The panel is capped at the scaled 405 pixels whenever the scrolling text box is in
            ' use.
            If RichTextBox1.Visible = True And Panel_TextDisplay.Height > ScaleUp(405, 1) Then
                Panel_TextDisplay.Height = ScaleUp(405, 1)
            End If
            Update()
        End If
    End Sub

    ''' <summary>
    ''' Callers pass 1-based row and column numbers, and both are shifted down to index the 0-based
    ''' Triggers array. A row of 0 or less returns Nothing rather than an array value, which lets
    ''' callers probe before the first object.
    ''' </summary>
    Public Function GetTrigger(ByVal TriggerLine As Integer, ByVal TriggerItem As Integer)

        If TriggerLine > 0 Then
            TriggerLine -= 1
            TriggerItem -= 1
            Return Triggers(TriggerLine, TriggerItem)
        Else
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' Uses the same 1-based to 0-based shift as GetTrigger, but without the row check, so the row
    ''' passed must be 1 or more.
    ''' </summary>
    Public Sub SetTrigger(ByVal TriggerLine As Integer, ByVal TriggerItem As Integer, ByVal NewValue As String)

        TriggerLine -= 1
        TriggerItem -= 1
        Triggers(TriggerLine, TriggerItem) = NewValue
    End Sub

    ''' <summary>
    ''' The doors open only from the fully closed width. Each of 23 steps shrinks both doors by 5
    ''' scaled pixels and shifts the right door's left edge by the same amount, so its right edge
    ''' stays fixed. Each step waits 10 ms, so opening takes about 230 ms.
    ''' </summary>
    Private Sub OpenDoors(ByVal txt As String)
        If LeftDoor.Width = ClosedDoorSize Then

            Ready.Text = txt
            Doors_Panel.Show()
            For j = 1 To 23
                LeftDoor.Width = LeftDoor.Width - ScaleUp(5, False)
                RightDoor.Width = RightDoor.Width - ScaleUp(5, False)
                RightDoor.Left = RightDoor.Left + ScaleUp(5, False)
                Update()
                Sleep(10)
            Next
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' This reverses the opening steps and then snaps both widths back to ClosedDoorSize. That
    ''' restores the exact value OpenDoors tests before it will run again.
    ''' </summary>
    Private Sub CloseDoors()

        If LeftDoor.Width <> ClosedDoorSize Then
            For j = 1 To 23
                LeftDoor.Width = LeftDoor.Width + ScaleUp(5, False)
                RightDoor.Width = RightDoor.Width + ScaleUp(5, False)
                RightDoor.Left = RightDoor.Left - ScaleUp(5, False)
                Update()
                Sleep(10)
            Next
            LeftDoor.Width = ClosedDoorSize
            RightDoor.Width = ClosedDoorSize
            Doors_Panel.Hide()
            Update()
        End If
    End Sub
    ''' <summary>
    ''' The label text depends on the mode: Repetition takes precedence over Recording, and the red
    ''' light is shown only in those two modes.
    ''' </summary>
    Private Sub StartCountdown(ByVal CountdownTime As Integer, ByVal PlayerPaused As Boolean, Optional ByVal Repetition As Boolean = False)

        If Repetition = True Then
            ShowLabel_Record(GetText(88, 0, False))
            LightOff.Show()
        ElseIf Recording = True Then
            ShowLabel_Record(GetText(86, 0, False))
            LightOff.Show()
        Else
            ShowLabel_Record(GetText(116, 0, False))
        End If

        ' The countdown is split into whole seconds and a three-digit millisecond part at
        ' TheSeparator. For example, 2500 ms formats as "2.500" when the separator is ".", giving
        ' Sec "2" and Mili "500". For 500 ms the format gives ".500"; Sec is then empty and is
        ' shown as 1.
        Dim Seconds As Double = CountdownTime / 1000
        Dim MySeconds As String = Seconds.ToString(".000;(.000);Zero")

        Dim x As Integer
        Dim Mili, Sec As String
        Sec = ""
        Mili = ""
        For x = 0 To MySeconds.Length - 1
            If MySeconds(x) = TheSeparator Then
                Sec = MySeconds.Substring(0, x)
                Mili = MySeconds.Substring(x + 1, 3)
            End If
        Next
        If Sec = Nothing Then
            Sec = 1
        End If
        CountDown.Text = Sec
        MyCountDown = CountdownTime
        ' Only the sub-second remainder is added to the reference time. The tick count is used
        ' when the player is paused, and MSecs is used otherwise.
        If PlayerPaused = True Then
            StartTime = System.Environment.TickCount + Mili
        Else
            StartTime = MSecs + Mili
        End If
        If Recording = True Then
            OpenDoors(GetText(96, 0, False))
        Else
            OpenDoors(GetText(114, 0, False))
        End If
    End Sub

    Private Sub ClearAll()

        ' Recording is ended before the doors, labels, sound player and Pad are taken down.
        EndRecord()
        StopActivityTime = 0

        LightOn.Hide()
        Button_StopRecord.Hide()
        Button_PauseRecord.Hide()
        CloseDoors()
        Panel_TextDisplay.Hide()
        Label_Record.Hide()
        Label_Record_Shadow.Hide()
        SoundPlayer.Ctlcontrols.stop()
        Pad.Close()

    End Sub

    Private Sub Button_StopRecord_Click(sender As Object, e As EventArgs) Handles Button_StopRecord.Click

        LightOn.Hide()
        Button_StopRecord.Hide()
        Button_PauseRecord.Hide()
        Update()
        Button_PauseRecord.Enabled = False
        EndRecord()

        ' The recorded length is the elapsed tick count minus the accumulated paused time, and the
        ' pause total is reset for the next take.
        Dim RecEnd As Long = System.Environment.TickCount
        Dim RecLength As Long = RecEnd - RecStart - PauseLength
        PauseLength = 0
        ' A TimesAllowed of -1 means no limit and is never decremented. For example, a value of 2
        ' becomes 1 after the first stop, which allows playback of the take; after the second stop
        ' it becomes 0, which leads to the else branch.
        If TimesAllowed <> -1 Then TimesAllowed -= 1
        If TimesAllowed = -1 Or TimesAllowed > 0 Then
            ' Takes shorter than 15 seconds go straight to background task 1. Longer ones first
            ' show a message and remove any existing mp3 for this machine and TakeNumber, then run
            ' task 3 with the loading progress timer.
            If RecLength < 15000 Then
                TaskNo = 1
                BackgroundWorker_PlayRecord.RunWorkerAsync()
            Else
                Panel_Buttons_Bottom.Hide()
                Label_Record.Hide()
                Label_Record_Shadow.Hide()
                Cursor = Cursors.WaitCursor
                Label_ShowMessage.Text = GetText(29, 0, False)
                Label_ShowMessage_Shadow.Width = Label_ShowMessage.Width
                Label_ShowMessage_Shadow.Height = Label_ShowMessage.Height
                Label_ShowMessage.Show()
                Label_ShowMessage_Shadow.Show()

                If File.Exists(saverep & "machines\" & ComputerName & "\" & TakeNumber & ".mp3") Then
                    File.SetAttributes(saverep & "machines\" & ComputerName & "\" & TakeNumber & ".mp3", FileAttributes.Normal)
                    File.Delete(saverep & "machines\" & ComputerName & "\" & TakeNumber & ".mp3")
                End If
                TaskNo = 3
                Button_StopRecord.Cursor = Cursors.Hand
                Cursor = Cursors.Default
                Application.UseWaitCursor = True

                PercentDone = 0 : Timer_Loading.Start()
                BackgroundWorker_PlayRecord.RunWorkerAsync()

            End If
        Else
            ' When the current trigger is not a recording object (type 4), the record number comes
            ' from field 4 of the following trigger.
            Dim RecordNumber As Integer
            If GetTrigger(Counter, 2) = 4 Then
                RecordNumber = GetTrigger(Counter, 4)
            Else
                RecordNumber = GetTrigger(Counter + 1, 4)
            End If
            RecordMP3(RecordNumber, False)
            FromStart = False
            StartPlayer()
        End If

    End Sub

    Private Sub Button_PauseRecord_Click(sender As Object, e As EventArgs) Handles Button_PauseRecord.Click

        ' The button's own caption records which state it is in. Pausing disables Stop, notes the
        ' pause start and blinks the red light; resuming adds the paused span to PauseLength,
        ' which the stop handler subtracts.
        If Button_PauseRecord.Text = GetText(75, 0, False) Then
            Button_PauseRecord.Text = GetText(90, 0, False)
            Button_StopRecord.Enabled = False
            PauseRecord()
            PauseStart = System.Environment.TickCount
            Timer_RedLight.Enabled = True
        Else
            Timer_RedLight.Enabled = False
            LightOn.Show()
            Update()
            Button_PauseRecord.Text = GetText(75, 0, False)
            Button_StopRecord.Enabled = True
            Button_StopRecord.Image = My.Resources.STOPICON

            Dim PauseEnd = System.Environment.TickCount
            PauseLength += PauseEnd - PauseStart
            ResumeRecord()
        End If

    End Sub
    ''' <summary>
    ''' Toggles the red light on each tick while a recording is paused.
    ''' </summary>
    Private Sub Timer_RedLight_Tick(sender As Object, e As EventArgs) Handles Timer_RedLight.Tick

        If LightOn.Visible = True Then
            LightOn.Hide()
        Else
            LightOn.Show()
        End If
        Update()

    End Sub

    ''' <summary>
    ''' The recording label appears only outside replay and for exercise types below 3.
    ''' </summary>
    Private Sub ShowLabel_Record(ByVal txt As String)
        If Replay = False And Dtype < 3 Then
            Label_Record.Text = txt
            Label_Record_Shadow.Width = Label_Record.Width
            Label_Record_Shadow.Height = Label_Record.Height
            Label_Record.Show()
            Label_Record_Shadow.Show()
            Update()
        End If
    End Sub
    Private Sub StartUnlimitedRecord()

        ' The player is paused only if it is currently playing, whether in the media control or in
        ' the browser page.
        If Not IsYT Then
            If MyPlayer.playState = WMPPlayState.wmppsPlaying Then
                PausePlayer()
            End If
        Else
            If MyStatus = "playing" Then
                Browser.ExecuteScriptAsync("tbfunction_htmlVideoControl('screen', 'pause')")
            End If
        End If

        LightOff.Show()
        Button_StopRecord.Show()
        Button_PauseRecord.Show()

        ShowLabel_Record(GetText(86, 0, False))

        Dim tempText = String.Empty
        ' The "$" in the message is replaced with the number of takes left, and a few fixed
        ' phrases are replaced with singular or "twice" wording.
        If TimesAllowed <> -1 And TimesAllowed > 1 Then
            tempText = GetText(96, 0, False) & " " & GetText(20, 0, False)

            Dim temp = GetText(118, 0, False)
            temp = temp.Replace("$", TimesAllowed)

            If TimesAllowed = 1 Then
                temp = temp.Replace("1 times", "once")
                temp = temp.Replace("1 volte", "1 volta")
                temp = temp.Replace("1 veces", "1 vez")
            ElseIf TimesAllowed = 2 Then
                temp = temp.Replace("2 times", "twice")
            End If

            tempText = tempText & " " & temp
            ShowRequest(tempText, "&OK", "", "", False, 0)

        ElseIf ActionCode <> 4 Then

            tempText = GetText(96, 0, False) & " " & GetText(20, 0, False)
            ShowRequest(tempText, "&OK", "", "", False, 0)
        End If

        ' The half-second wait comes before the recording start time is taken, so it does not
        ' count toward the recorded length.
        Sleep(500)

        Button_PauseRecord.Enabled = True
        LightOn.Show()

        RecStart = System.Environment.TickCount
        StartRecord()

    End Sub
    ''' <summary>
    ''' A fixed number of leading characters is cut from the writing text, five for the French
    ''' interface and three for the others, before it is joined into the label. The counter is
    ''' placed right after the label's measured width.
    ''' </summary>
    Private Sub ShowWritingTime(ByVal MyTime As String)

        Dim TimeLabelText As String
        Dim WritingText As String = GetText(47, 0, False)
        If DefaultLanguage = "FRANÇAIS" Then
            WritingText = WritingText.Substring(5, WritingText.Length - 5)
            TimeLabelText = GetText(116, 0, False) & ChrW(160) & ": " & GetText(121, 0, False).ToLower & " " & WritingText
        Else
            WritingText = WritingText.Substring(3, WritingText.Length - 3)
            TimeLabelText = GetText(116, 0, False) & ChrW(160) & ": " & GetText(121, 0, False).ToLower & " " & WritingText
        End If

        Writing_Counter.Text = MyTime
        Label_WritingTime.Text = TimeLabelText
        Label_WritingTimeSeconds.Text = GetText(1, 0, False)
        Writing_Counter.Left = Label_WritingTime.Left + Label_WritingTime.Width
        Label_WritingTime.Show()
        Writing_Counter.Show()
        Label_WritingTimeSeconds.Show()
        Update()
    End Sub

    Private Sub StartUnlimitedWrite()

        PausePlayer()

        ShowLabel_Record(GetText(116, 0, False))

        'Determine WritingTime
        Dim WTime As Byte

        ' The writing time comes from field 3 of the current trigger when it is a writing object
        ' (type 5), and otherwise from the following trigger. It is held in a Byte and also
        ' becomes part of the saved .rtf file name.
        If GetTrigger(Counter, 2) = 5 Then
            WTime = GetTrigger(Counter, 3)
        Else
            WTime = GetTrigger(Counter + 1, 3)
        End If

        Pad.FileToSave = MyExerciseFolder & "\" & GetText(116, 0, True) & " " & WTime & ".rtf"
        Pad.Button_ClosePad.BackColor = Button_Base.BackColor
        Pad.Top = ScaleUp(250, True)
        Pad.Height = ScaleUp(466, True)
        Pad.Opacity = 1

        ' ShowDialog blocks here until Pad is closed, for example by Timer_Writing_Tick when the
        ' time runs out.
        Pad.ShowDialog()

    End Sub

    ''' <summary>
    ''' Each tick lowers WritingTime by one and redraws the counter. The caret is moved to the end
    ''' of the pad text and focused once, guarded by PadFocus. At zero the timer stops, Pad closes,
    ''' PadFocus is reset and the player resumes from its current position.
    ''' </summary>
    Private Sub Timer_Writing_Tick(sender As Object, e As EventArgs) Handles Timer_Writing.Tick

        If WritingTime > 0 Then

            WritingTime -= 1

            Writing_Counter.Text = SecondsToMinSec(WritingTime.ToString)
            Writing_Counter.Update()

            If PadFocus = False Then
                PadFocus = True
                Pad.RichTextBox_Pad.SelectionStart = Pad.RichTextBox_Pad.Text.Length
                Pad.RichTextBox_Pad.Focus()
            End If

        Else

            Timer_Writing.Stop()

            Label_WritingTime.Hide()
            Writing_Counter.Hide()
            Label_WritingTimeSeconds.Hide()
            Pad.Close()
            PadFocus = False
            FromStart = False
            StartPlayer()

        End If

    End Sub
    ''' <summary>
    ''' The box is placed at a fixed, unscaled point, and its shadow is offset 3 and 4 scaled pixels
    ''' and sized to match it.
    ''' </summary>
    Public Sub ShowPleaseWait(txt As String)

        If IsVideo Then
            Instructions.BackColor = Color.LemonChiffon
        Else
            Instructions.BackColor = Color.White
        End If
        Instructions.Text = txt
        Dim NewLoc As New Point(365, 500)
        Instructions.Location = NewLoc
        Instructions_Shadow.BringToFront()
        Instructions.BringToFront()
        Instructions_Shadow.Width = Instructions.Width
        Instructions_Shadow.Height = Instructions.Height
        Instructions_Shadow.Left = Instructions.Left + ScaleUp(3, False)
        Instructions_Shadow.Top = Instructions.Top + ScaleUp(4, True)

        Instructions.Show()
        Instructions_Shadow.Show()
        Me.Update()
    End Sub

    Private Sub ShowInstructions3(txt As String, TopPos As Integer, LeftPos As Integer)

        Instructions.Text = txt
        Instructions.Top = TopPos
        Instructions.Left = LeftPos
        ' The box is moved up one pixel at a time until its bottom edge is above the form's height
        ' minus 35 scaled pixels, so it never overlaps the bottom of the form.
        If Instructions.Top + Instructions.Height > Me.Height - ScaleUp(35, 1) Then
            Do While Instructions.Top + Instructions.Height >= Me.Height - ScaleUp(35, 1)
                Instructions.Top -= 1
            Loop
        End If
        Instructions_Shadow.BringToFront()
        Instructions.BringToFront()
        Instructions_Shadow.Width = Instructions.Width
        Instructions_Shadow.Height = Instructions.Height
        Instructions_Shadow.Left = Instructions.Left + ScaleUp(3, False)
        Instructions_Shadow.Top = Instructions.Top + ScaleUp(4, True)

        Instructions.show
        Instructions_Shadow.Show()

    End Sub

End Class
