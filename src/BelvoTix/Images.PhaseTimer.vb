' Runs a list of items through a three-phase sequence on this form and hands the screen back to
' the Start form when it closes. In the first phase an item is shown as a picture or web page. The
' second phase records and the third opens a Pad editor. Timer_Counter_Tick is the state machine:
' on each tick it either sets up the next phase or counts CountDown down. It reads each phase's
' length or mode from Pdetails, plays an optional spoken prompt, and shows or hides the matching
' controls. PhaseOver is the flag that carries a finished phase over to the next tick. Pausing and
' restarting arrive as marker files in this machine's folder under saverep, and the hover help for
' the two start buttons is placed with a drop shadow.
Imports System.IO
Imports System.Media
Imports System.Runtime.InteropServices
Imports NAudio.Wave
Imports ManagedWinapi

Partial Public Class Images
    Inherits System.Windows.Forms.Form

#Region "Transition"
    ''' <summary>
    ''' Hands the screen back to Start with no visible gap. FrontDoor is sized over the whole form
    ''' and shown, this form is made fully transparent, and Start is opened at the remembered
    ''' position and window state before this form closes. Transitioning stays True until
    ''' Images_Shown clears it.
    ''' </summary>
    Private Sub Transition()
        Transitioning = True
        TheLeft = Left
        TheTop = Top
        ' LastWindowState keeps 1 for maximized and 0 otherwise, so Start gets the same state
        ' below.
        If WindowState = FormWindowState.Maximized Then
            LastWindowState = 1
        Else
            LastWindowState = 0
        End If
        FrontDoor.BringToFront()
        FrontDoor.Width = Width
        FrontDoor.Height = Height
        FrontDoor.Show()
        ' Repainting here puts the FrontDoor cover on screen before the form's opacity drops to
        ' zero.
        Update()
        Opacity = 0
        Dim TheLocation As New Point(TheLeft, TheTop)
        Start.Location = TheLocation
        Start.ShowInTaskbar = True
        Start.Opacity = 1
        Start.Show()
        If LastWindowState = 1 Then
            Start.WindowState = FormWindowState.Maximized
        Else
            Start.WindowState = FormWindowState.Normal
        End If
        Start.Update()
        Close()
    End Sub

    Private Sub Images_LocationChanged(sender As Object, e As System.EventArgs) Handles Me.LocationChanged
        ' While ResizingWebDoc is set, moves are not recorded, so TheLeft and TheTop keep the
        ' position that Transition passes on to Start.
        If ResizingWebDoc = True Then Return
        TheLeft = Left
        TheTop = Top
    End Sub
#End Region

    Private Sub Images_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Transitioning = False
        ' ISPlayerRun makes sure Timer_RunSoundPlayer is switched on only the first time this
        ' runs; later showings leave it alone.
        If ISPlayerRun = False Then
            ISPlayerRun = True
            Timer_RunSoundPlayer.Enabled = True
        End If
    End Sub
#Region "Instructions"
    ''' <summary>
    ''' Builds the hover help for the two start buttons. A sender whose name contains "1" gets text
    ''' 16 with "$" replaced by Previews; any other sender gets text 15 with Attempts. The language
    ''' is the user's choice when UseLanguage is set, otherwise DefaultLanguage.
    ''' </summary>
    Private Sub Button_Start_MouseEnter1(sender As Object, e As EventArgs) Handles Button_Start1.MouseEnter, Button_Start2.MouseEnter
        Dim TheLanguage As String
        If UseLanguage = True Then
            TheLanguage = language
        Else
            TheLanguage = DefaultLanguage
        End If
        Dim Txt As String
        If InStr(sender.name, "1") > 0 Then
            Txt = GetText(16, 0, False)
            Txt = Txt.Replace("$", Previews)
        Else
            Txt = GetText(15, 0, False)
            Txt = Txt.Replace("$", Attempts)
        End If
        If (InStr(sender.name, "1") > 0 And Previews = 1) Or (InStr(sender.name, "1") = 0 And Attempts = 1) Then
            ' When the count shown is 1, English turns "1 times" into "once", and Italian and
            ' Spanish switch the plural word to the singular.
            If InStr(TheLanguage, "ENGLISH") > 0 Then
                Txt = Txt.Replace("1 times", "once")
            ElseIf TheLanguage = "ITALIANO" Then
                Txt = Txt.Replace("volte", "volta")
            ElseIf TheLanguage = "ESPAÑOL" Then
                Txt = Txt.Replace("veces", "vez")
            End If
        End If
        If Attempts = 2 Or Previews = 2 And InStr(TheLanguage, "ENGLISH") > 0 Then Txt = Txt.Replace("2 times", "twice")
        ' With ToLeft False, the help is placed to the right: 100 scaled pixels right of the
        ' button's left edge, level with the top of Buttons2.
        ToLeft = False
        ShowInstructions3(Txt, Buttons2.Top, sender.Left + ScaleUp(100, False))
    End Sub

    ''' <summary>
    ''' Places the Instructions label and keeps it inside the form. With ToLeft set, the label moves
    ''' left one pixel at a time until its right edge is left of LeftPos minus 10 scaled pixels. It
    ''' then moves up until its bottom is above the form height minus 35 scaled pixels. Example at
    ''' scale 1: LeftPos 400 and width 120 start at Left 390, with the right edge at 510. The label
    ''' ends at Left 269, with the right edge at 389.
    ''' </summary>
    Private Sub ShowInstructions3(ByVal txt As String, ByVal TopPos As Integer, ByVal LeftPos As Integer)
        ' Setting Text raises TextChanged at once, so FitWrappedLines has already adjusted the
        ' label before its Width and Height are read below.
        Instructions.Text = txt
        Instructions.Top = TopPos
        If ToLeft = False Then
            Instructions.Left = LeftPos
        Else
            Instructions.Left = LeftPos - ScaleUp(10, False)
            If Instructions.Left + Instructions.Width > LeftPos Then
                While Instructions.Left + Instructions.Width >= LeftPos - ScaleUp(10, False)
                    Instructions.Left -= 1
                End While
            End If
        End If
        If Instructions.Top + Instructions.Height > (Height - ScaleUp(35, True)) Then
            While Instructions.Top + Instructions.Height >= Height - ScaleUp(35, True)
                Instructions.Top -= 1
            End While
        End If
        ' The shadow is brought forward first and the label second, so the label ends up on top.
        ' The shadow copies the label's size and sits 3 scaled pixels right and 4 down.
        Instructions_Shadow.BringToFront()
        Instructions.BringToFront()
        Instructions_Shadow.Width = Instructions.Width
        Instructions_Shadow.Height = Instructions.Height
        Instructions_Shadow.Left = Instructions.Left + ScaleUp(3, False)
        Instructions_Shadow.Top = Instructions.Top + ScaleUp(4, True)
        Instructions.Show()
        Instructions_Shadow.Show()
    End Sub

    ''' <summary>
    ''' Refits the wrapping whenever the text of any of these three labels changes, including
    ''' changes made from code.
    ''' </summary>
    Private Sub WrappingLabel_TextChanged(sender As Object, e As EventArgs) Handles Instructions.TextChanged, Label_ShowMessage.TextChanged, TimeDisplay.TextChanged
        FitWrappedLines(sender)
    End Sub

    ''' <summary>
    ''' Each caption comes from GetText by its index; the close button on the Pad form is set here
    ''' too.
    ''' </summary>
    Private Sub SetButtons()
        UserControls_Instructions.Text = GetText(48, 0, False)
        Label_System.Text = GetText(64, 0, False)
        Button_Help.Text = GetText(45, 0, False)
        Button_Volume.Text = GetText(111, 0, False)
        Button_Volume2.Text = GetText(111, 0, False)
        Button_Quit.Text = GetText(82, 0, False)
        Button_Record.Text = GetText(86, 0, False)
        Button_Pause.Text = GetText(75, 0, False)
        Button_Back.Text = GetText(9, 0, False)
        TimeLeft_Seconds.Text = GetText(1, 0, False)
        Pad.Button_ClosePad.Text = GetText(17, 0, False)
        Recording_Instructions.Text = GetText(108, 0, False)
    End Sub

#End Region
#Region "Play"

    ''' <summary>
    ''' Each tick is one step of the phase state machine. A tick that finds PhaseOver set prepares
    ''' the next phase. Any tick that gets past that part either counts CountDown down or, at zero,
    ''' ends the phase by setting PhaseOver, so the following phase starts on the next tick.
    ''' </summary>
    Private Sub Timer_Counter_Tick(sender As Object, e As EventArgs) Handles Timer_Counter.Tick
        ' Each marker file is deleted once seen. A failed delete is ignored, and the file is then
        ' seen again on the next tick. If both files are present in one tick, restart is checked
        ' second and wins.
        If IO.File.Exists(saverep & "machines\" & ComputerName & "\" & "pause.ini") Then
            Try : IO.File.Delete(saverep & "machines\" & ComputerName & "\" & "pause.ini") : Catch ex As Exception
            End Try
            PausedByTeacher = True
        End If
        If IO.File.Exists(saverep & "machines\" & ComputerName & "\" & "restart.ini") Then
            Try : IO.File.Delete(saverep & "machines\" & ComputerName & "\" & "restart.ini") : Catch ex As Exception
            End Try
            PausedByTeacher = False
        End If
        ' A paused tick does nothing else, so CountDown keeps its value until the pause is lifted.
        If PausedByTeacher = True Then Exit Sub
        If PhaseOver = True Then
            PhaseOver = False
            If WebTool.Visible = True Then
                ' While a web page is open, the form is narrowed to 500 scaled pixels at each
                ' phase change.
                Width = ScaleUp(500, False)
            End If
            TimeDisplay_Shadow.Hide()
            TimeDisplay.Hide()
            ' PhaseNumber runs 1, 2, 3 for each item. Going past 3 moves Nombre on to the next row
            ' of Pdetails, whose column 0 holds the item name; an empty name marks the end of the
            ' list.
            PhaseNumber += 1
            If PhaseNumber = 4 Then
                PhaseNumber = 1
                Nombre += 1
                ' End of the list: the timer stops and Nombre returns to 0. Any web view is closed
                ' and the form restored, start buttons whose count is used up are disabled, and
                ' the main layout comes back. With no attempts left, Back is clicked at once.
                If Pdetails(Nombre - 1, 0) = Nothing Then
                    Timer_Counter.Enabled = False
                    Nombre = 0
                    If WebTool.Visible = True Then
                        WebTool.AllowClose = True
                        WebTool.Close()
                        Panel_OnWebPage.Left = ScaleUp(41, False)
                        Panel_OnWebPage.Top = ScaleUp(550, True)
                        If Images2.Visible = True Then Images2.Hide()
                        ResetImagesForm()
                    End If
                    ' In a single-line If, every statement after Then is conditional, colons
                    ' included, so the image changes only together with the Enabled flag.
                    If Previews = 0 Then Button_Start1.Enabled = False : Button_Start1.Image = My.Resources.start2
                    If Attempts = 0 Then Button_Start1.Enabled = False : Button_Start2.Enabled = False : Button_Start1.Image = My.Resources.start2 : Button_Start2.Image = My.Resources.start2
                    If ExerciseStarted = True Then ExerciseFinished = True
                    Panel_OnWebPage.Hide()
                    Panel_OnWebPage.Left = ScaleUp(41, False)
                    Panel_OnWebPage.Top = ScaleUp(550, True)
                    TimeDisplay.Top = ScaleUp(29, True)
                    TimeDisplay.Left = ScaleUp(587, False)
                    TimeDisplay_Shadow.Top = ScaleUp(34, True)
                    TimeDisplay_Shadow.Left = ScaleUp(592, False)
                    Buttons1.Show()
                    For Each b In Buttons2.Controls
                        b.visible = True
                    Next
                    TimeLeft.Hide()
                    PictureBox1.Hide()
                    Shadow.Hide()
                    DoorsAndTextDisplay.Hide()
                    Cursor = Cursors.Default
                    If Attempts = 0 Then
                        Button_Back.PerformClick()
                        Return
                    Else
                        Exit Sub
                    End If
                Else
                    If WebTool.Visible = True Then
                        WebTool.AllowClose = True
                        WebTool.Close()
                    End If
                End If
            End If
            Dim f As String
            Dim p As String
            ' Items are set up only while Nombre is at least 1; with Nombre 0 the tick goes
            ' straight to the countdown part.
            If Nombre > 0 Then
                ' Phase 1 shows the item. p names the spoken prompt: the recording name derived
                ' from the item name, plus the phase digit and ".mp3", looked up in FilesHome. A
                ' "web" item in column 1 shows a page and stops the timer; otherwise a picture is
                ' shown.
                If PhaseNumber = 1 Then
                    p = Pdetails(Nombre - 1, 0)
                    p = RecNameFromImageName(p) & PhaseNumber & ".mp3"
                    f = Pdetails(Nombre - 1, 0).Trim
                    If Pdetails(Nombre - 1, 1) = "web" Then
                        Label_Reload.Show()
                        Timer_Counter.Enabled = False
                        f = RemovePrefix(f)
                        ShowWebPage(f)
                    Else
                        ' A picture item first restores the form if it is narrower than TheWidth.
                        If Width < TheWidth Then ResetImagesForm()
                        Label_Reload.Hide()
                        ShowPicture()
                    End If
                    OpenDoors(GetText(36, 0, False) & " " & Nombre & " - " & GetText(71, 0, False))
                    ShowMyText()
                    Cursor = Cursors.Default
                    ' Columns 3, 4 and 5 hold the settings for phases 1, 2 and 3. "xxxx" makes the
                    ' phase wait for the user, with no countdown. A number gives the phase's
                    ' length in countdown ticks. An empty setting, checked in phases 2 and 3,
                    ' skips the phase.
                    If Pdetails(Nombre - 1, 3) = "xxxx" Then
                        Button_Record.Hide()
                        Button_Pause.Hide()
                        Button_Next.Show()
                        UserControls.Show()
                        CountDown = 0
                        Timer_Counter.Enabled = False
                        If IO.File.Exists(FilesHome & p) Then
                            If WebTool.Visible = True Then
                                ' Over a web page the prompt is handed to WebTool instead of being
                                ' played here: IsLimited is False for the untimed case and True
                                ' for the timed case below.
                                WebTool.FileToPlay = FilesHome & p
                                WebTool.IsLimited = False
                                Timer_Counter.Enabled = False
                            Else
                                StartSoundPlayer(FilesHome & p)
                            End If
                        Else
                            If Exercise = True Then
                                TimeDisplay.Text = GetText(23, 0, False)
                                TimeDisplay_Shadow.Width = TimeDisplay.Width
                                TimeDisplay_Shadow.Height = TimeDisplay.Height
                                TimeDisplay.Show()
                                TimeDisplay_Shadow.Show()
                                Button_Next.Enabled = True
                                Button_Next.Image = My.Resources.start1
                            Else
                                DisplayTime(0, False)
                            End If
                        End If
                        Exit Sub
                    Else
                        If Exercise = True Then
                            ' Two extra ticks are added to the given time, so 30 starts the
                            ' countdown at 32. With no prompt, the first decrement happens on this
                            ' same tick in the countdown part below.
                            CountDown = Pdetails(Nombre - 1, 3) + 2
                        Else
                            CountDown = 0
                        End If
                        If IO.File.Exists(FilesHome & p) Then
                            ' When a prompt plays, here or in WebTool, it takes one tick of the
                            ' lead time (32 becomes 31). The timer is stopped here, and the
                            ' countdown only goes on once it is enabled again.
                            CountDown -= 1
                            If WebTool.Visible = False Then
                                StartSoundPlayer2(FilesHome & p)
                            Else
                                WebTool.FileToPlay = FilesHome & p
                                WebTool.IsLimited = True
                            End If
                            Timer_Counter.Enabled = False
                            Exit Sub
                        Else
                            ' Outside an exercise no countdown runs: the timer is stopped and
                            ' DisplayTime gets the phase length.
                            If Exercise = False Then
                                Timer_Counter.Enabled = False
                                DisplayTime(Pdetails(Nombre - 1, 3), False)
                                Exit Sub
                            Else
                                ' TimeLeft's caption names what comes next: text 86 when phase 2
                                ' has a setting, otherwise text 115.
                                If Not Pdetails(Nombre - 1, 4) = Nothing Then
                                    DisplayTimeLeft(GetText(86, 0, False) & " " & GetText(47, 0, False))
                                Else
                                    DisplayTimeLeft(GetText(115, 0, False) & " " & GetText(47, 0, False))
                                End If
                                TimeLeft.Show()
                            End If
                        End If
                        Update()
                    End If
                ElseIf PhaseNumber = 2 Then
                    p = Pdetails(Nombre - 1, 0)
                    p = RecNameFromImageName(p) & PhaseNumber & ".mp3"
                    ' Phase 2 records. With "xxxx" the user drives it with Record, Pause and Next.
                    ' In an exercise LightOff is shown; otherwise the user-control help is shown,
                    ' and the form is made shorter over a web page.
                    If Pdetails(Nombre - 1, 4) = "xxxx" Then
                        OpenDoors(GetText(36, 0, False) & " " & Nombre & " - " & GetText(86, 0, False))
                        ShowMyText()
                        Button_Record.Show()
                        Button_Pause.Show()
                        Button_Next.Show()
                        UserControls.Show()
                        If Exercise = True Then
                            If WebTool.Visible = True Then
                                Width = ScaleUp(790, False)
                            End If
                            LightOff.Show()
                        Else
                            If WebTool.Visible = True Then
                                Height = ScaleUp(185, True)
                            End If
                            UserControls_Instructions.Show()
                            UserControls_Shadow.Show()
                        End If
                        Timer_Counter.Enabled = False
                        CountDown = 0
                        ' Here the prompt is always played by StartSoundPlayer, even over a web
                        ' page.
                        If IO.File.Exists(FilesHome & p) Then
                            StartSoundPlayer(FilesHome & p)
                        Else
                            Cursor = Cursors.Default
                            If Exercise = True Then
                                TimeDisplay.Text = GetText(19, 0, False)
                                TimeDisplay_Shadow.Width = TimeDisplay.Width
                                TimeDisplay_Shadow.Height = TimeDisplay.Height
                                TimeDisplay.Show()
                                TimeDisplay_Shadow.Show()
                                Button_Record.Enabled = True
                                Button_Record.Image = My.Resources.MIC_on
                            Else
                                DisplayTime(0, False)
                            End If
                        End If
                        Exit Sub
                    Else
                        ' An empty phase 2 setting skips the phase. With CountDown 0 and the timer
                        ' on, this same tick reaches the zero branch below and sets PhaseOver, and
                        ' the next tick goes on to phase 3.
                        If Pdetails(Nombre - 1, 4) = Nothing Then
                            CountDown = 0
                            Timer_Counter.Enabled = True
                        Else
                            OpenDoors(GetText(36, 0, False) & " " & Nombre & " - " & GetText(86, 0, False))
                            ShowMyText()
                            If Exercise = True Then
                                If WebTool.Visible = True Then
                                    Width = ScaleUp(790, False)
                                End If
                                LightOff.Show()
                                Update()
                                ' The form is repainted so LightOff appears, and the UI thread is
                                ' then held for half a second before the countdown is set.
                                Sleep(500)
                                CountDown = Pdetails(Nombre - 1, 4) + 2
                            Else
                                CountDown = 0
                            End If
                            If IO.File.Exists(FilesHome & p) Then
                                CountDown -= 1
                                StartSoundPlayer2(FilesHome & p)
                                Timer_Counter.Enabled = False
                                Exit Sub
                            Else
                                If Exercise = False Then
                                    Timer_Counter.Enabled = False
                                    DisplayTime(Pdetails(Nombre - 1, 4), False)
                                    Exit Sub
                                Else
                                    ' The caption names what comes next: text 115 when phase 3 has
                                    ' a setting, otherwise text 38.
                                    If Not Pdetails(Nombre - 1, 5) = Nothing Then
                                        DisplayTimeLeft(GetText(115, 0, False) & " " & GetText(47, 0, False))
                                    Else
                                        DisplayTimeLeft(GetText(38, 0, False) & " " & GetText(47, 0, False))
                                    End If
                                    TimeLeft.Show()
                                    Update()
                                End If
                            End If
                        End If
                    End If
                ElseIf PhaseNumber = 3 Then
                    p = Pdetails(Nombre - 1, 0)
                    p = RecNameFromImageName(p) & PhaseNumber & ".mp3"
                    ' Phase 3 opens Pad, in a taller layout when the phase waits for the user. Pad
                    ' is given an .rtf file in MyExerciseFolder, named from text 116 and the item
                    ' number.
                    If Pdetails(Nombre - 1, 5) = "xxxx" Then
                        OpenDoors(GetText(36, 0, False) & " " & Nombre & " - " & GetText(115, 0, False))
                        ShowMyText()
                        Button_Record.Hide()
                        Button_Pause.Hide()
                        Button_Next.Show()
                        UserControls.Show()
                        Timer_Counter.Enabled = False
                        CountDown = 0
                        If IO.File.Exists(FilesHome & p) Then
                            StartSoundPlayer(FilesHome & p)
                        Else
                            Cursor = Cursors.Default
                            If Exercise = True Then
                                Pad.Button_ClosePad.BackColor = Color.FromArgb(192, 220, 192)
                                Pad.Owner = Me
                                If WebTool.Visible = False Then
                                    Pad.Top = ScaleUp(250, True)
                                Else
                                    Pad.TopMost = True
                                End If
                                Pad.FileToSave = MyExerciseFolder & "\" & GetText(116, 0, True) & " " & Nombre & ".rtf"
                                Pad.Owner = Me
                                Pad.Top = ScaleUp(250, True)
                                Pad.Height = ScaleUp(466, True)
                                Pad.Opacity = 1
                                Pad.Show()
                            Else
                                DisplayTime(0, False)
                            End If
                        End If
                        Exit Sub
                    Else
                        ' An empty phase 3 setting is skipped the same way. The following tick
                        ' takes PhaseNumber to 4 and so moves on to the next item.
                        If Pdetails(Nombre - 1, 5) = Nothing Then
                            CountDown = 0
                            Timer_Counter.Enabled = True
                        Else
                            OpenDoors(GetText(36, 0, False) & " " & Nombre & " - " & GetText(115, 0, False))
                            ShowMyText()
                            If Exercise = True Then
                                CountDown = Pdetails(Nombre - 1, 5) + 2
                            Else
                                CountDown = 0
                            End If
                            If IO.File.Exists(FilesHome & p) Then
                                CountDown -= 1
                                StartSoundPlayer2(FilesHome & p)
                                Timer_Counter.Enabled = False
                                Exit Sub
                            Else
                                If Exercise = False Then
                                    Timer_Counter.Enabled = False
                                    DisplayTime(Pdetails(Nombre - 1, 5), False)
                                    Exit Sub
                                Else
                                    DisplayTimeLeft(GetText(38, 0, False) & " " & GetText(47, 0, False))
                                    TimeLeft.Show()
                                    Update()
                                    Pad.Button_ClosePad.BackColor = Color.FromArgb(192, 220, 192)
                                    ' In the timed case Pad is shorter, at 390 scaled pixels
                                    ' instead of 466, and NoConfirmation is set.
                                    Pad.FileToSave = MyExerciseFolder & "\" & GetText(116, 0, True) & " " & Nombre & ".rtf"
                                    Pad.Owner = Me
                                    Pad.Top = ScaleUp(250, True)
                                    Pad.Height = ScaleUp(390, True)
                                    Pad.NoConfirmation = True
                                    Pad.Opacity = 1
                                    Pad.Show()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' Countdown part: reached on ticks with nothing to set up and on setup ticks that did not
        ' exit. In phase 2, the first decrement while LightOff is shown swaps it for LightOn and
        ' starts recording, so recording begins one tick into the countdown. LightOn being visible
        ' is what later tells the zero branch to stop and save.
        If CountDown > 0 Then
            CountDown -= 1
            If Exercise = True Then
                ' CounterDisplay shows the remaining count only in an exercise, formatted by
                ' SecondsToMinSec.
                CounterDisplay.Text = SecondsToMinSec(CountDown)
                CounterDisplay.Update()
            End If
            If PhaseNumber = 2 Then
                If LightOff.Visible = True Then
                    LightOff.Hide()
                    LightOn.Show()
                    Label_Record.Text = GetText(85, 0, False)
                    Label_Record_Shadow.Width = Label_Record.Width
                    Label_Record_Shadow.Height = Label_Record.Height
                    Label_Record.Show()
                    Label_Record_Shadow.Show()
                    StartRecord()
                End If
            End If
        Else
            ' At zero the phase ends: PhaseOver makes the next tick start the next phase, an
            ' active recording is ended and saved by RecordMP3 for the current item, and Pad is
            ' closed.
            ResetTextDisplay()
            TimeDisplay.Hide()
            TimeDisplay_Shadow.Hide()
            PhaseOver = True
            CloseDoors()
            LightOff.Hide()
            If LightOn.Visible = True Then
                EndRecord()
                LightOn.Hide()
                Label_Record.Hide()
                Label_Record_Shadow.Hide()
                RecordMP3(Nombre, False)
            End If
            If UserControls_Instructions.Visible = True Then
                UserControls_Shadow.Hide()
                UserControls_Instructions.Hide()
            End If
            UserControls.Hide()
            Button_Next.Enabled = False
            Button_Next.Image = My.Resources.start2
            Button_Record.Enabled = False
            Button_Pause.Enabled = False
            If TimeLeft.Visible = True Then
                TimeLeft.Hide()
            End If
            Pad.Close()
            ' For Dtype 2 outside an exercise, phases 2 and 3 are skipped. Setting PhaseNumber to
            ' 3 makes the next tick's increment reach 4 and move on to the next item.
            If Dtype = 2 And (Not Exercise = True) And PhaseNumber = 1 Then
                PhaseNumber = 3
            End If
        End If
    End Sub
#End Region

End Class
