' Drives the on-screen parts of the Images form during a session: it sizes the text panel, loads
' the current item's picture, starts a run in practice or exercise mode, reacts to the two media
' players' state changes, and shows times and hover help. Item data comes from row Nombre - 1 of
' Pdetails: column 0 holds the picture path, 1 holds "width,height", 3 to 5 hold the times and 6
' to 8 the texts for phases 1 to 3. The start buttons set a wait cursor that the player handlers
' later clear. The shared PlayStarted flag records that playback began, so its end is acted on
' once. ScaleUp is passed False for horizontal values and nothing for vertical ones.
Imports System.IO
Imports System.Windows
Imports System.Media
Imports AxWMPLib

Partial Public Class Images
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows txt either in Label1, when it fits, or in a fixed-height scrolling RichTextBox1, then
    ''' resizes the surrounding panel to match.
    ''' </summary>
    Public Sub FitText(ByVal txt As String)
        ' Text direction is set before the empty check, so it changes even when an empty string
        ' leaves the text unchanged.
        If R2L > 0 Then
            RichTextBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Else
            RichTextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
            Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        End If

        If txt = vbNullString Then Exit Sub
        Try
            txt = txt.Trim
            txt = restoreCRLF(txt)
            Label1.Text = txt

            ' The label's height after its text is set is the measure of fit. Above 360 scaled
            ' units, the rich box takes over at 360 and the base and panel grow to 405 and 409.
            If Label1.Height > ScaleUp(360) Then
                RichTextBox1.Text = txt
                Label1.Hide()
                RichTextBox1.Height = ScaleUp(360)
                Mask.Height = ScaleUp(360)
                LeftBorder.Height = ScaleUp(360)
                Button_Base.Height = ScaleUp(405)
                Panel_TextDisplay.Height = ScaleUp(409)
                RichTextBox1.ScrollToCaret()
                RichTextBox1.Show()
                Mask.Show()
                LeftBorder.Show()

            Else
                RichTextBox1.Hide()
                Mask.Hide()
                LeftBorder.Hide()
                ' A short text sizes the panel to the label: a 100-unit label gives a base of 145
                ' and a panel of 149.
                Button_Base.Height = Label1.Height + ScaleUp(45)
                Panel_TextDisplay.Height = Button_Base.Height + ScaleUp(4)
                Label1.Show()
            End If
        Catch ex As Exception

        End Try
        Panel_TextDisplay.Show()
        ' When the rich box is showing, the 409 set above is cut back to 405.
        If RichTextBox1.Visible And Panel_TextDisplay.Height > ScaleUp(405) Then
            Panel_TextDisplay.Height = ScaleUp(405)
        End If
        Me.Update()


    End Sub

    ''' <summary>
    ''' Puts the text panel back to its small starting heights and hides it, with both text controls
    ''' emptied.
    ''' </summary>
    Private Sub ResetTextDisplay()
        Panel_TextDisplay.Hide()
        Panel_TextDisplay.Height = ScaleUp(88)
        Label1.Text = vbNullString
        RichTextBox1.Text = vbNullString
        RichTextBox1.Height = ScaleUp(39)
        Mask.Height = ScaleUp(37)
        LeftBorder.Height = ScaleUp(39)
        Button_Base.Height = ScaleUp(84)
    End Sub

    ''' <summary>
    ''' Closes Images2 and WebTool if they are open and puts the time labels back at their form
    ''' positions. It then sizes the picture from the "width,height" string in column 1, loads the
    ''' file named in column 0 and places the shadow 10 units right and below the picture.
    ''' </summary>
    Private Sub ShowPicture()

        Panel_OnWebPage.Left = ScaleUp(41, False)
        Panel_OnWebPage.Top = ScaleUp(550)
        If Images2.Visible = True Then
            Images2.Close()
        End If
        If WebTool.Visible Then
            WebTool.Close()
            Panel_OnWebPage.Left = ScaleUp(41, False)
            Panel_OnWebPage.Top = ScaleUp(550)
            TimeDisplay.Top = ScaleUp(29)
            TimeDisplay.Left = ScaleUp(587, False)
            TimeDisplay_Shadow.Top = ScaleUp(34)
            TimeDisplay_Shadow.Left = ScaleUp(592, False)
        End If

        Dim tDim As String = Pdetails(Nombre - 1, 1)
        Dim DimArr As Array = tDim.Split(",")
        ' DimArr holds strings, so "400,300" gives a scaled width of 400 and a height of 300 only
        ' through implicit conversion.
        PictureBox1.Width = ScaleUp(DimArr(0), False)
        PictureBox1.Height = ScaleUp(DimArr(1))
        Shadow.Width = PictureBox1.Width - ScaleUp(1, False)
        Shadow.Height = PictureBox1.Height

        Dim thePicturePath As String = Pdetails(Nombre - 1, 0)
        thePicturePath = thePicturePath.TrimStart()
        ' No separator is added, so FilesHome and the stored path together must form a valid path.
        ' The picture decoder gets the path with this system's separator, as the encoder does in ConvertToMP3.
        Dim sFilePath As String = (FilesHome & thePicturePath).Replace("\", IO.Path.DirectorySeparatorChar)
        PictureBox1.ImageLocation = sFilePath
        PictureBox1.Load()


        Dim TheLocation As Point = PictureBox1.Location
        Dim TheLeft As Int32 = TheLocation.X
        Dim TheTop As Int32 = TheLocation.Y
        TheLeft = TheLeft + ScaleUp(10, False)
        TheTop = TheTop + ScaleUp(10)


        Shadow.Location = New Point(TheLeft, TheTop)
        PictureBox1.Visible = True
        Shadow.Visible = True
        Exit Sub

    End Sub

    ''' <summary>
    ''' Any hover help that is showing is hidden once the pointer is back on the form itself.
    ''' </summary>
    Private Sub Images_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        Instructions_Shadow.Hide()
        Instructions.Hide()
    End Sub

    ''' <summary>
    ''' Starts a practice run: Exercise is False and Previews is lowered by one. The wait-cursor
    ''' check ignores clicks until a player handler restores the default cursor.
    ''' </summary>
    Private Sub Button_Start1_Click(sender As Object, e As EventArgs) Handles Button_Start1.Click
        If Me.Cursor = Cursors.WaitCursor Then Exit Sub

        ' The short sleep after creating the exercise folder comes before anything that may write
        ' into it.
        If System.IO.Directory.Exists(MyExerciseFolder) = False Then
            System.IO.Directory.CreateDirectory(MyExerciseFolder)
            Sleep(500)
        End If
        Exercise = False
        Me.Cursor = Cursors.WaitCursor
        For Each ctl As Object In Buttons2.Controls
            ctl.visible = False
        Next
        Buttons1.Hide()
        Panel_OnWebPage.Show()
        Previews = Previews - 1
        DoorsAndTextDisplay.Show()
        startPhase()
        Exit Sub
    End Sub


    ''' <summary>
    ''' Starts an exercise run: it sets ExerciseStarted and Exercise and lowers Attempts by one,
    ''' otherwise matching the practice start.
    ''' </summary>
    Private Sub Button_Start2_Click(sender As Object, e As EventArgs) Handles Button_Start2.Click
        If Me.Cursor = Cursors.WaitCursor Then Exit Sub

        If System.IO.Directory.Exists(MyExerciseFolder) = False Then
            System.IO.Directory.CreateDirectory(MyExerciseFolder)
            Sleep(500)
        End If
        ExerciseStarted = True

        Exercise = True
        Me.Cursor = Cursors.WaitCursor
        For Each ctl As Object In Buttons2.Controls
            ctl.visible = False
        Next

        Buttons1.Hide()
        Attempts = Attempts - 1
        Panel_OnWebPage.Show()
        DoorsAndTextDisplay.Show()
        startPhase()
        Exit Sub
    End Sub

    ''' <summary>
    ''' MouseDown fires before Click, so the form's bounds are saved and ResizingWebDoc is set
    ''' before either start handler runs.
    ''' </summary>
    Private Sub Button_Start1_2_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button_Start1.MouseDown, Button_Start2.MouseDown
        TheLeft = Me.Left
        TheTop = Me.Top
        TheWidth = Me.Width
        TheHeight = Me.Height
        Panel_OnWebPage.Show()
        Images2.Top = ScaleUp(15)
        ResizingWebDoc = True

    End Sub

    ''' <summary>
    ''' The first time this player reports Playing, the handler clears the message and the wait
    ''' cursor, starts defaultA.mp3 on Images2's player and returns. Later changes follow the
    ''' PlayStarted pattern.
    ''' </summary>
    Private Sub SoundPlayer_PlayStateChange(sender As Object, e As _WMPOCXEvents_PlayStateChangeEvent) Handles SoundPlayer.PlayStateChange
        If ISPlayerRun = False And SoundPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            Label_ShowMessage_Shadow.Hide()
            Label_ShowMessage.Hide()
            Cursor = Cursors.Default
            Images2.SoundPlayer.URL = Application.StartupPath & "\defaultA.mp3"
            Images2.SoundPlayer.Ctlcontrols.play()
            ISPlayerRun = True
            Exit Sub
        End If
        ' A start is only recorded while Button_Next is visible but disabled, so the end handling
        ' below ties to that waiting state.
        If Button_Next.Visible And Button_Next.Enabled = False Then
            If SoundPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying And PlayStarted = False Then PlayStarted = True
        End If
        If PlayStarted = True And SoundPlayer.playState <> WMPLib.WMPPlayState.wmppsPlaying Then
            Cursor = Cursors.Default
            PlayStarted = False
            ' In an exercise the end of playback unlocks the next step: Next in phase 1, Record in
            ' phase 2, and the Pad in phase 3.
            If Exercise Then
                If PhaseNumber = 1 Then
                    TimeDisplay.Text = GetText(23, 0)
                    TimeDisplay_Shadow.Width = TimeDisplay.Width
                    TimeDisplay_Shadow.Height = TimeDisplay.Height
                    TimeDisplay.Show()
                    TimeDisplay_Shadow.Show()
                    Button_Next.Enabled = True
                    Button_Next.Image = My.Resources.start1
                ElseIf PhaseNumber = 2 Then
                    TimeDisplay.Text = GetText(19, 0)
                    TimeDisplay_Shadow.Width = TimeDisplay.Width
                    TimeDisplay_Shadow.Height = TimeDisplay.Height
                    TimeDisplay.Show()
                    TimeDisplay_Shadow.Show()
                    Button_Record.Enabled = True
                    Button_Record.Image = My.Resources.MIC_on
                ElseIf PhaseNumber = 3 Then
                    Pad.Button_ClosePad.BackColor = Color.FromArgb(192, 220, 192)
                    ' The save name joins the exercise folder, a text and the item number, so item
                    ' 3 gives "<folder>\<text> 3.rtf".
                    Pad.FileToSave = MyExerciseFolder & "\" & GetText(116, 0, True) & " " & Nombre & ".rtf"
                    Pad.Owner = Me
                    Pad.Top = ScaleUp(250)
                    Pad.Height = ScaleUp(466)
                    Pad.Opacity = 1.0
                    Pad.Show()
                End If
            Else
                ' Outside an exercise the counter stops and DisplayTime is called with 0, which
                ' hides Button_Next. The IsWeb flag is only passed while WebTool is open in phase
                ' 1.
                WebTool.PlayStarted = False
                Timer_Counter.Enabled = False
                If PhaseNumber > 1 Then
                    DisplayTime()
                ElseIf WebTool.Visible = False Then
                    DisplayTime()
                Else
                    DisplayTime(, True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same start and end pattern for the second player, but here an exercise starts the countdown:
    ''' the phase's time column sets CounterDisplay, a time-left caption is chosen and Timer_Counter
    ''' is enabled.
    ''' </summary>
    Private Sub SoundPlayer2_PlayStateChange(sender As Object, e As _WMPOCXEvents_PlayStateChangeEvent) Handles SoundPlayer2.PlayStateChange
        If SoundPlayer2.playState = WMPLib.WMPPlayState.wmppsPlaying And PlayStarted = False Then PlayStarted = True
        If PlayStarted = True And SoundPlayer2.playState <> WMPLib.WMPPlayState.wmppsPlaying Then
            Cursor = Cursors.Default
            PlayStarted = False
            If Exercise Then
                Dim TheTime As Int32
                If PhaseNumber = 1 Then
                    TheTime = Pdetails(Nombre - 1, 3)
                    CounterDisplay.Text = SecondsToMinSec(TheTime)
                    ' A non-empty limit for the next phase picks the text that names that phase;
                    ' otherwise the text of the step after it is used.
                    If Pdetails(Nombre - 1, 4) <> vbNullString Then
                        DisplayTimeLeft(GetText(86, 0) & " " & GetText(47, 0))
                    Else
                        DisplayTimeLeft(GetText(115, 0) & " " & GetText(47, 0))
                    End If
                ElseIf PhaseNumber = 2 Then
                    ' Phase 2 chooses its caption by whether phase 3's time column is empty, as
                    ' phase 1 does with phase 2's column.
                    TheTime = Pdetails(Nombre - 1, 4)
                    CounterDisplay.Text = SecondsToMinSec(TheTime)
                    If Pdetails(Nombre - 1, 5) <> vbNullString Then
                        DisplayTimeLeft(GetText(115, 0) & " " & GetText(47, 0))
                    Else
                        DisplayTimeLeft(GetText(38, 0) & " " & GetText(47, 0))
                    End If
                ElseIf PhaseNumber = 3 Then
                    TheTime = Pdetails(Nombre - 1, 5)
                    CounterDisplay.Text = SecondsToMinSec(TheTime)
                    DisplayTimeLeft(GetText(38, 0) & " " & GetText(47, 0))
                    ' Unlike phase 3 on the first player, this Pad is shorter (390 against 466)
                    ' and set to NoConfirmation.
                    Pad.Button_ClosePad.BackColor = Color.FromArgb(192, 220, 192)
                    Pad.Top = ScaleUp(250)
                    Pad.Height = ScaleUp(390)
                    Pad.Owner = Me
                    Pad.NoConfirmation = True
                    Pad.FileToSave = MyExerciseFolder & "\" & GetText(116, 0, True) & " " & Nombre & ".rtf"
                    Pad.Opacity = 1.0
                    Pad.Show()
                End If
                Timer_Counter.Enabled = True
            Else
                WebTool.PlayStarted = False
                Timer_Counter.Enabled = False
                If PhaseNumber > 1 Then
                    ' PhaseNumber + 2 picks the time column, so phase 2 reads column 4.
                    DisplayTime(Pdetails(Nombre - 1, PhaseNumber + 2))
                ElseIf WebTool.Visible = False Then
                    DisplayTime(Pdetails(Nombre - 1, PhaseNumber + 2))
                Else
                    DisplayTime(Pdetails(Nombre - 1, PhaseNumber + 2), True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setting the URL and calling play raises PlayStateChange, and SoundPlayer_PlayStateChange
    ''' does the follow-up work.
    ''' </summary>
    Public Sub StartSoundPlayer(ByVal FileName As String)
        SoundPlayer.URL = FileName
        SoundPlayer.Ctlcontrols.play()
    End Sub

    Public Sub StartSoundPlayer2(ByVal FileName As String)
        SoundPlayer2.URL = FileName
        SoundPlayer2.Ctlcontrols.play()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Builds "&lt;phase text&gt; - &lt;time text&gt;" for TimeDisplay. It does nothing in phase 1
    ''' while WebTool is open unless IsWeb is passed. It always ends by enabling Timer_Restart.
    ''' </summary>
    Public Sub DisplayTime(Optional ByVal SetTime As Int32 = 0, Optional ByVal IsWeb As Boolean = False)
        If PhaseNumber > 1 Or WebTool.Visible = False Or IsWeb Then
            Dim TheTime As String
            Dim tTime As String
            If SetTime = 0 Then
                Button_Next.Hide()
                tTime = " - " & GetText(68, 0)
            ElseIf SetTime > 59 Then
                tTime = " - " & GetText(49, 0)
                TheTime = SecondsToMinSec(SetTime)
                Dim TheMin As Int32 = TheTime(0) & TheTime(1)
                Dim TheSec As Int32 = TheTime(3) & TheTime(4)
                Dim tMinutes As String
                If TheMin = 1 Then
                    tMinutes = TheMin & " " & GetText(49, 1) & ", " & TheSec
                Else
                    tMinutes = TheMin & " " & GetText(93, 1) & ", " & TheSec
                End If
                tTime = tTime.Replace("$", tMinutes)
            Else
                ' Under a minute, the seconds replace "$" in the time text: 45 gives " - " plus
                ' that text with 45 in place of "$".
                TheTime = SetTime.ToString
                tTime = " - " & GetText(49, 0)
                tTime = tTime.Replace("$", TheTime)
            End If
            If PhaseNumber = 1 Then
                tTime = GetText(71, 0) & tTime
            ElseIf PhaseNumber = 2 Then
                tTime = GetText(86, 0) & tTime
            ElseIf PhaseNumber = 3 Then
                tTime = GetText(115, 0) & tTime
            End If
            ' When Dtype is 2 the text is built but TimeDisplay is not shown.
            If Dtype <> 2 Then
                TimeDisplay.Text = tTime
                TimeDisplay_Shadow.Width = TimeDisplay.Width
                TimeDisplay_Shadow.Height = TimeDisplay.Height
                TimeDisplay.Show()
                TimeDisplay_Shadow.Show()
            End If
            ' With WebTool open in practice mode, the form is cut to 130 units except in phase 2.
            ' In phase 2 it becomes 185 only when no time was given.
            If WebTool.Visible Then
                If Exercise = False Then
                    If PhaseNumber <> 2 Then
                        Me.Height = ScaleUp(130)
                    ElseIf SetTime = 0 Then
                        Me.Height = ScaleUp(185)
                    End If
                End If

            End If
            Me.Update()
            Timer_Restart.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Reads the phase's text from column PhaseNumber + 5. It shows the text on this form, or in
    ''' Images2 while WebTool is open. An empty text hides both places.
    ''' </summary>
    Private Sub ShowMyText()
        Dim TheText As String = Pdetails(Nombre - 1, PhaseNumber + 5)
        If TheText = vbNullString Then
            Images2.Hide()
            Panel_TextDisplay.Hide()
            Exit Sub
        End If
        If WebTool.Visible = False Then
            FitText(TheText)
            Me.Update()
        Else
            Images2.Owner = Me
            Images2.FitText(TheText)
            Images2.Show()
            ' Focus returns to this form after Images2 is shown.
            Me.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Lays out the caption, the counter and the seconds label in a row from their current widths.
    ''' A 200-unit caption and 50-unit counter put the counter at 206 and the seconds at 258, with
    ''' the base 10 wider than all three.
    ''' </summary>
    Private Sub DisplayTimeLeft(ByVal Message As String)
        TimeLeft_Phase.Text = Message
        CounterDisplay.Left = TimeLeft_Phase.Width + ScaleUp(6, False)
        TimeLeft_Seconds.Left = TimeLeft_Phase.Width + CounterDisplay.Width + ScaleUp(8, False)
        TimeLeft_Base.Width = TimeLeft_Phase.Width + CounterDisplay.Width + TimeLeft_Seconds.Width + ScaleUp(10, False)
        TimeLeft_Shadow.Width = TimeLeft_Base.Width
        TimeLeft.Show()
        ' With WebTool open in an exercise, phases 1 and 3 narrow the form to 500 units.
        If WebTool.Visible And Exercise Then
            If PhaseNumber = 1 Or PhaseNumber = 3 Then Me.Width = ScaleUp(500, False)
        End If
        Me.Update()
    End Sub



    ''' <summary>
    ''' Works out where the hover help goes for the button under the pointer and passes that point
    ''' to ShowInstructions2. No help is shown while some is already visible.
    ''' </summary>
    Private Sub Shared_MouseEnter2(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Back.MouseEnter, Button_Quit.MouseEnter, Button_Volume.MouseEnter, Button_Help.MouseEnter, Button_Record.MouseEnter, Button_Pause.MouseEnter
        If Instructions.Visible = True Then Exit Sub
        Dim TopPos As Int32
        Dim LeftPos As Int32
        If sender.Name.chars(0) = "B" Then
            ToLeft = False
            ' Record and Pause get help close to their right edge. The other buttons get it 115
            ' units further right.
            If InStr(sender.Name, "Record") > 0 Or InStr(sender.Name, "Pause") > 0 Or InStr(sender.Name, "Next") > 0 Then
                LeftPos = sender.left + sender.width + ScaleUp(20, False)
                TopPos = sender.Top + ScaleUp(540)
            Else
                LeftPos = sender.left + sender.width + ScaleUp(115, False)
                TopPos = sender.Top + ScaleUp(541)
            End If

        Else
            ToLeft = True
            LeftPos = sender.left + ScaleUp(504, False)
            TopPos = sender.Top + ScaleUp(102)
        End If
        ' While WebTool and UserControls are both visible, the help's top follows Panel_OnWebPage
        ' instead.
        If WebTool.Visible = True And UserControls.Visible Then
            TopPos = Panel_OnWebPage.Top + ScaleUp(50)
        End If
        ShowInstructions2(sender.Name, TopPos, LeftPos)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Finds the first InstructionsList item starting with the control's name, takes the key after
    ''' the ";" and shows that text. It then keeps the box inside the form and puts a shadow 3 right
    ''' and 4 down.
    ''' </summary>
    Private Sub ShowInstructions2(ByVal ObjectName As String, ByVal TopPos As Int32, LeftPos As Int32)
        Dim TheNum As Int32
        Dim TheMsg As String
        Dim SplitName As String
        Dim Dummy() As String
        TheNum = InstructionsList.FindString(ObjectName)
        TheMsg = InstructionsList.Items(TheNum)
        Dummy = TheMsg.Split(";")
        SplitName = Dummy(1)
        SplitName = GetText(SplitName, 1)
        Instructions.Text = SplitName
        Instructions.Top = TopPos
        If ToLeft = False Then
            Instructions.Left = LeftPos
        Else
            Instructions.Left = LeftPos - ScaleUp(10, False)
            ' For help opening leftward, the box moves left one unit at a time until its right
            ' edge is more than 10 units left of LeftPos.
            If Instructions.Left + Instructions.Width > LeftPos Then
                While Instructions.Left + Instructions.Width >= LeftPos - ScaleUp(10, False)
                    Instructions.Left = Instructions.Left - 1
                End While
            End If
        End If
        ' The box also moves up one unit at a time until its bottom sits above the form's height
        ' less 35 units.
        If Instructions.Top + Instructions.Height > Me.Height - ScaleUp(35) Then
            While Instructions.Top + Instructions.Height >= Me.Height - ScaleUp(35)
                Instructions.Top = Instructions.Top - 1
            End While
        End If
        Instructions_Shadow.BringToFront()
        Instructions.BringToFront()
        Instructions_Shadow.Width = Instructions.Width
        Instructions_Shadow.Height = Instructions.Height
        Instructions_Shadow.Left = Instructions.Left + ScaleUp(3, False)
        Instructions_Shadow.Top = Instructions.Top + ScaleUp(4)
        Instructions.Show()
        Instructions_Shadow.Show()
        Exit Sub
    End Sub


End Class
