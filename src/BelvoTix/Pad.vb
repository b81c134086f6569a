Imports System.IO

Public Class Pad
    Public NoConfirmation As Boolean    'True if the user has chosen not to save the file to be published (no confirmation needed)
    Public FileToSave As String         'File name of a textfile to be read-in or saved
    ''' <summary>
    ''' Decremented once per Timer_Writing tick of 1000 ms; zero or less means time is up.
    ''' </summary>
    Public WritingTime As Single        'Number of seconds defining the duration of the writing exercise

    'COPY: append selected text to clipboard, allowing for later pasting in a different document
    Private Sub Copier_Click(sender As Object, e As EventArgs) Handles Copier.Click
        'Windows Forms clipboard - NOT the Windows API dll clipboard
        Clipboard.SetDataObject(New DataObject(DataFormats.Rtf, RichTextBox_Pad.SelectedRtf))
    End Sub

    'PASTE: insert an RTF clip from the clipboard into the RichTextBox
    Private Sub Paster_Click(sender As Object, e As EventArgs) Handles Paster.Click
        RichTextBox_Pad.Focus()
        RichTextBox_Pad.Paste()
    End Sub

    'CUT: remove selected text and append it to the clipboard, allowing for later pasting in a different document
    Private Sub Cutter_Click(sender As Object, e As EventArgs) Handles Cutter.Click
        'Windows Forms clipboard - NOT the Windows API dll clipboard
        Clipboard.SetDataObject(New DataObject(DataFormats.Rtf, RichTextBox_Pad.SelectedRtf))
        ' The clipboard is filled before the selection is removed, so the cut text is not lost.
        RichTextBox_Pad.SelectedRtf = ""
    End Sub

    'DELETE: remove selected text
    Private Sub Deleter_Click(sender As Object, e As EventArgs) Handles Deleter.Click
        RichTextBox_Pad.SelectedRtf = ""
    End Sub

    'SELECT ALL: Select everything in RichTextBox
    Private Sub SelectAllText_Click(sender As Object, e As EventArgs) Handles SelectAllText.Click
        RichTextBox_Pad.SelectAll()
    End Sub

    'Change cursor to be able to write from left to right
    Private Sub LeftRight_Click(sender As Object, e As EventArgs) Handles LeftRight.Click
        ' The two orientation items are kept mutually exclusive; RightToLeft applies to the whole
        ' box, not just the selection.
        LeftRight.Checked = True
        RightLeft.Checked = False
        Me.RichTextBox_Pad.RightToLeft = Windows.Forms.RightToLeft.No
    End Sub
    'Change cursor to be able to write from right to left
    Private Sub RightLeft_Click(sender As Object, e As EventArgs) Handles RightLeft.Click
        RightLeft.Checked = True
        LeftRight.Checked = False
        Me.RichTextBox_Pad.RightToLeft = Windows.Forms.RightToLeft.Yes
    End Sub

    'Open a language website to clarify certain points of grammar, read translation dictionaries and display participles
    Private Sub OpenDefaultPage_Click(sender As Object, e As EventArgs)
        ShowLanguageTools()
    End Sub

    'Help
    Private Sub Help_Click(sender As Object, e As EventArgs) Handles Help.Click
        'Language for this information is chosen by the user
        Dim HelpText As String = TextBox_Help1.Text
        ' The help resource must hold at least five sections separated by "§", in the order
        ' French, fallback, Italian, Spanish, German; with fewer sections, choosing a later
        ' language throws IndexOutOfRangeException.
        Dim MyAllText() As String = HelpText.Split("§"c)

        If UseLanguage Then
            Select Case language
                Case "FRANÇAIS"
                    HelpText = MyAllText(0)
                Case "ITALIANO"
                    HelpText = MyAllText(2)
                Case "ESPAÑOL"
                    HelpText = MyAllText(3)
                Case "DEUTSCH"
                    HelpText = MyAllText(4)
                Case Else
                    HelpText = MyAllText(1)
            End Select
        Else
            Select Case DefaultLanguage
                Case "FRANÇAIS"
                    HelpText = MyAllText(0)
                Case "ITALIANO"
                    HelpText = MyAllText(2)
                Case "ESPAÑOL"
                    HelpText = MyAllText(3)
                Case "DEUTSCH"
                    HelpText = MyAllText(4)
                Case Else
                    HelpText = MyAllText(1)
            End Select
        End If

        ' The help text uses "$", "£" and "€" as placeholders, which are replaced with interface
        ' texts.
        HelpText = HelpText.Replace("$", CStr(GetText(50, 0, False)))   'Dollar
        HelpText = HelpText.Replace("£", CStr(GetText(92, 0, False)))   'Pound
        HelpText = HelpText.Replace("€", CStr(GetText(14, 0, False)))   'Euro

        ShowRequest(HelpText, "&OK", "", "", False, 0)
    End Sub

    Private Sub CompleteText_Click(sender As Object, e As EventArgs) Handles CompleteText.Click
        ' The dialog opens on the current font; Cancel leaves the text unchanged.
        FontDialog1.Font = RichTextBox_Pad.Font
        If FontDialog1.ShowDialog() = DialogResult.OK Then RichTextBox_Pad.Font = FontDialog1.Font
    End Sub

    Private Sub SelectionOnly_Click(sender As Object, e As EventArgs) Handles SelectionOnly.Click
        FontDialog1.Font = RichTextBox_Pad.Font
        If FontDialog1.ShowDialog() = DialogResult.OK Then RichTextBox_Pad.SelectionFont = FontDialog1.Font
    End Sub

    'User may want to close this pad because (for example) the participles form is more urgently needed
    Private Sub Button_ClosePad_Click(sender As Object, e As EventArgs) Handles Button_ClosePad.Click
        'Ask user if it's OK to close the pad even though it's empty
        If RichTextBox_Pad.Text = Nothing Then
            ' Only the button whose text equals GetText(117) counts as agreement; any other answer
            ' returns the learner to the pad.
            Dim Answer As String = ShowRequest(GetText(122, 0, False), GetText(117, 0, False), GetText(70, 0, False), "", False, 0)
            If Not Answer = GetText(117, 0, False) Then
                RichTextBox_Pad.Focus()
                Exit Sub
            Else
                ' Set so that FormClosing does not ask the same question a second time.
                NoConfirmation = True
            End If
        End If
        ' With the Images form open the pad stays open; Images.Timer_Counter carries on from here.
        ' Otherwise the player restarts and Close runs the save in FormClosing.
        If Images.Visible Then
            Me.Cursor = Cursors.WaitCursor
            RichTextBox_Pad.Cursor = Cursors.WaitCursor
            Button_ClosePad.Cursor = Cursors.WaitCursor
            Images.Cursor = Cursors.WaitCursor
            Images.Button_Next.Image = My.Resources.start1
            Images.Button_Next.Update()
            Images.Timer_Counter.Enabled = True
        Else
            Audio_Video.FromStart = False
            Audio_Video.StartPlayer()
            Me.Close()
        End If
    End Sub

    'The settings for this type of display
    Private Sub CleanUp()
        MenuStrip1.Enabled = True
        Me.Top = ScaleUp(250, True)
        RichTextBox_Pad.Show()
        If Keyboards.Visible Then Keyboards.Close()    'Close the keyboard (even when moved)
        RichTextBox_Pad.Clear()
        Me.ControlBox = False
        Me.Top = ScaleUp(530, True)
        SpecialCharacters.Visible = True
        Edition.Visible = True
        OpenDefaultPage.Visible = True
        Orientation.Visible = True
        RichTextBox_Pad.ReadOnly = False
        RichTextBox_Pad.Cursor = Cursors.IBeam  'Show a flashing cursor for someone writing
        RichTextBox_Pad.Height = ScaleUp(313, True)
        Me.MaximumSize = New Size(ScaleUp(485, False), ScaleUp(466, True))

        ' After this, the next FormClosing takes the no-confirmation branch, which resets the flag
        ' to False.
        NoConfirmation = True
    End Sub

    Private Sub Pad_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If ShutDown Then Exit Sub
        ' The pad goes invisible before any prompt appears; Pad_Load sets Opacity back to 1 when
        ' it is shown again.
        Opacity = 0

        ' Text is saved only for a learner session, never while the teacher console is open or
        ' during a replay.
        If Teacher_Console.Visible = False And Replay <> True Then
            'If user hasn't got the option of saving this pad to an answer file, ignore the text
            If NoConfirmation = False Then
                If RichTextBox_Pad.Text = Nothing Then
                    Dim Answer As String = ShowRequest(GetText(122, 0, False), GetText(117, 0, False), GetText(70, 0, False), "", False, 0)
                    If Not Answer = GetText(117, 0, False) Then
                        ' Declined: the pad stays open and is shown again.
                        e.Cancel = True : Opacity = 1
                        RichTextBox_Pad.Focus()
                        Exit Sub
                    End If
                End If
                ' In VB an empty string equals Nothing here, so both an unset and an empty
                ' FileToSave skip the save.
                If FileToSave <> Nothing Then
                    'The file already exists, so delete it by first making it a writable file
                    If File.Exists(FileToSave) Then File.SetAttributes(FileToSave, FileAttributes.Normal)
                    'Rewrite the answer file using text from this richtextbox
                    RichTextBox_Pad.SaveFile(FileToSave)
                    'Set the date to be the current day and time
                    Dim LastWriteTime As DateTime = DateTime.Now
                    ' The write time is set while the file is still writable, before the ReadOnly
                    ' attribute below.
                    Dim fi As FileInfo = New FileInfo(FileToSave)
                    fi.LastWriteTime = LastWriteTime
                    'Set the answer file to be solid (ReadOnly) to prevent future tampering
                    File.SetAttributes(FileToSave, FileAttributes.ReadOnly)
                    ' Clearing the name means a later close writes nothing unless the caller sets
                    ' FileToSave again.
                    FileToSave = Nothing
                End If
            Else
                'Text doesn't have to be saved to an answer file
                NoConfirmation = False 'reset
                ' This branch saves even an empty pad and does not set the write time explicitly.
                If FileToSave <> Nothing Then
                    'The file already exists, so delete it by first making it a writable file
                    If File.Exists(FileToSave) Then File.SetAttributes(FileToSave, FileAttributes.Normal)
                    'Rewrite the answer file using text from this richtextbox
                    RichTextBox_Pad.SaveFile(FileToSave)
                    'Set the answer file to be solid (ReadOnly) to prevent future tampering
                    File.SetAttributes(FileToSave, FileAttributes.ReadOnly)
                    FileToSave = Nothing
                End If
            End If
        End If

        ' CleanUp clears the text, so it must stay after SaveFile; it runs on every close except
        ' during ShutDown or when the empty-pad prompt is declined.
        CleanUp()
        Exit Sub
    End Sub

    Private Sub Pad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Opacity = 1
        If WebTool.Visible = False Then
            If Teacher_Console.Visible Then
                Me.Left = Teacher_Console.Left + ScaleUp(530, False)
                Me.Top = Teacher_Console.Top + ScaleUp(90, True)
            ElseIf Images.Visible Then
                Me.Left = Images.Left + ScaleUp(530, False)
                Me.Top = Images.Top + ScaleUp(250, True)
            Else
                Me.Left = Audio_Video.Left + ScaleUp(530, False)
                Me.Top = Audio_Video.Top + ScaleUp(250, True)
            End If
        Else
            ' Docks the pad near the bottom-right corner of the primary screen, clear of the web
            ' tool.
            Me.Top = Screen.PrimaryScreen.Bounds.Height - Me.Height - ScaleUp(40, True)
            Me.Left = Screen.PrimaryScreen.Bounds.Width - ScaleUp(493, False)
        End If

        SetButtons()    'Labels and tooltips

        If Audio_Video.Visible Then
            MenuStrip1.BackColor = Audio_Video.Button_Base.BackColor
            Button_ClosePad.BackColor = Audio_Video.Button_Base.BackColor
            ' The font menu is enabled only under the teacher console; under the other two hosts
            ' it is disabled, and with no host visible it keeps its previous state.
            Police.Enabled = False
        ElseIf Teacher_Console.Visible Then
            MenuStrip1.BackColor = Color.FromArgb(191, 191, 255)    'To match the background of its borders
            Button_ClosePad.BackColor = Color.FromArgb(191, 191, 255)
            Police.Enabled = True
        ElseIf Images.Visible Then
            MenuStrip1.BackColor = Color.FromArgb(192, 220, 192)    'To match the background of its borders
            Button_ClosePad.BackColor = Color.FromArgb(192, 220, 192)
            Police.Enabled = False
        End If

        Button_ClosePad.Text = GetText(17, 0, False) 'Quand vous avez fini d'écrire
        'Start up with cursor positioned at end of text. Switch cursors (media) if mouse moves beyond PadText while writing
        RichTextBox_Pad.SelectionStart = RichTextBox_Pad.TextLength
        ' CharPos is kept in step with the caret after every key or mouse release below.
        CharPos = RichTextBox_Pad.SelectionStart
        Me.Text = GetText(63, 0, False)   'Bloc-notes
    End Sub

    Private Sub RichTextBox_Pad_GotFocus(sender As Object, e As EventArgs) Handles RichTextBox_Pad.GotFocus
        'Lose focus to prevent autoscrolling if a key is pressed
        If RichTextBox_Pad.ReadOnly = True Then Button1.Focus()
    End Sub
    Private Sub RichTextBox_Pad_KeyUp(sender As Object, e As KeyEventArgs) Handles RichTextBox_Pad.KeyUp
        CharPos = RichTextBox_Pad.SelectionStart
    End Sub
    Private Sub RichTextBox_Pad_MouseUp(sender As Object, e As MouseEventArgs) Handles RichTextBox_Pad.MouseUp
        CharPos = RichTextBox_Pad.SelectionStart
    End Sub

    'Present a keyboard with only those characters you are likely to need
    Private Sub KeyboardE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyboardE.Click
        ShowKeyboard(Keyboards.Panel_E, "Español")
    End Sub
    Private Sub KeyboardI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyboardI.Click
        ShowKeyboard(Keyboards.Panel_I, "Italiano")
    End Sub
    Private Sub KeyboardF_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyboardF.Click
        ShowKeyboard(Keyboards.Panel_F, "Français")
    End Sub
    Private Sub KeyboardD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyboardD.Click
        ShowKeyboard(Keyboards.Panel_D, "Deutsch")
    End Sub
    Private Sub ShowKeyboard(PanelToShow As Panel, LanguageToShow As String)
        ' As owner, the pad keeps the keyboard window above it and closes it along with itself.
        Keyboards.Owner = Me
        ' All four panels are hidden first, so only the requested one is visible.
        Keyboards.Panel_D.Hide()
        Keyboards.Panel_E.Hide()
        Keyboards.Panel_F.Hide()
        Keyboards.Panel_I.Hide()

        ' Colours are set only for the Audio_Video and Teacher_Console hosts; otherwise the panel
        ' keeps its previous colours.
        If Audio_Video.Visible Then
            Dim TrueColor As Color = Audio_Video.Label_Wait.BackColor
            For Each ctl As Control In PanelToShow.Controls
                ctl.BackColor = TrueColor
                ctl.ForeColor = Color.Black
            Next
            PanelToShow.BackColor = TrueColor
        ElseIf Teacher_Console.Visible Then
            Dim TrueColor As Color = Teacher_Console.Button_Back3.BackColor
            For Each ctl As Control In PanelToShow.Controls
                ctl.BackColor = TrueColor
                ctl.ForeColor = Color.Black
            Next
            PanelToShow.BackColor = TrueColor
        End If

        Keyboards.Top = Me.Top + ScaleUp(100, True)
        Keyboards.Left = Me.Left + ScaleUp(50, False)
        PanelToShow.Show()
        Keyboards.Text = LanguageToShow
        Keyboards.Show()
    End Sub

    Private Sub Timer_Replay_Tick(sender As Object, e As EventArgs) Handles Timer_Replay.Tick
        ' Timer_Replay is used as a one-shot delay of 5000 ms, so it stops itself on the first
        ' tick.
        Timer_Replay.Stop()
        If Teacher_Console.Visible Or Replay Then Me.Update()

        If RichTextBox_Pad.ReadOnly = False Then    'The user is creating a new dictation
            Me.Focus()
            RichTextBox_Pad.SelectionStart = RichTextBox_Pad.Text.Length
            RichTextBox_Pad.Focus()
        End If

        ' During a replay the player restarts and the pad closes; the FormClosing save is skipped
        ' because Replay is set.
        If Replay Then  'Replay exercise from the start
            MenuStrip1.Enabled = False
            Audio_Video.FromStart = False
            Audio_Video.StartPlayer()
            Me.Close()
        End If
    End Sub

    Private Sub SetButtons()
        'Labels and tooltips
        If Teacher_Console.Visible = False Then OpenDefaultPage.Visible = True
        SpecialCharacters.Text = GetText(97, 0, False)
        Edition.Text = GetText(37, 0, False)
        Orientation.Text = GetText(53, 0, False)
        Help.Text = GetText(45, 0, False)
        Cutter.Text = GetText(32, 0, False)
        Copier.Text = GetText(30, 0, False)
        Paster.Text = GetText(74, 0, False)
        Deleter.Text = GetText(33, 0, False)
        SelectAllText.Text = GetText(94, 0, False)
        Police.Text = GetText(42, 0, False)
        RightLeft.Text = GetText(92, 0, False)
        LeftRight.Text = GetText(53, 0, False)
        OpenDefaultPage.Text = GetText(57, 0, False)
        SelectionOnly.Text = GetText(95, 0, False)
        CompleteText.Text = GetText(14, 0, False)
    End Sub

    'Open a language website to clarify certain points of grammar, read translation dictionaries and display participles
    Private Sub OpenDefaultPage_Click1(sender As Object, e As EventArgs) Handles OpenDefaultPage.Click
        ShowLanguageTools()
    End Sub

    'This closing process is initiated by a countdown timer on the Audio_Video form (when time is up)
    Public Sub AutoClose()
        Me.Close()
    End Sub

    Private Sub Timer_Writing_Tick(sender As Object, e As EventArgs) Handles Timer_Writing.Tick
        If Replay Then
            Timer_Writing.Stop()
            Exit Sub
        End If

        'Deal with countdown counter first
        If WritingTime > 0 Then     'TIME NOT UP - DO NOT EXIT PAD
            ' MyTime is taken before the decrement, so a start of 90 shows 90 down to 1, and the
            ' time-up branch runs on the 91st one-second tick.
            Dim MyTime As String = WritingTime.ToString()

            ' The counter labels are built only on the first tick, while the counter is still
            ' hidden.
            If Audio_Video.Writing_Counter.Visible = False Then
                ShowWritingTime(MyTime)
            End If

            WritingTime -= 1
            Audio_Video.Writing_Counter.Text = SecondsToMinSec(MyTime)
            Audio_Video.Writing_Counter.Update()
        Else
            ' Time up stops the countdown and restarts the player but does not close the pad;
            ' AutoClose does that.
            Timer_Writing.Stop()            'TIME UP - EXIT PAD

            Audio_Video.Label_WritingTime.Hide()
            Audio_Video.Writing_Counter.Hide()
            Audio_Video.Label_WritingTimeSeconds.Hide()

            Audio_Video.FromStart = False
            Audio_Video.StartPlayer()
        End If
    End Sub

    Private Sub ShowWritingTime(MyTime As String)
        If Replay Then Exit Sub

        Dim MyIndicator As String = GetText(98, 0, False)
        Dim WritingTimeText As String
        If DefaultLanguage = "FRANÇAIS" Then
            ' GetText(98) must be at least 5 characters long in French and 3 in other languages,
            ' or Substring throws; that many leading characters are dropped.
            MyIndicator = MyIndicator.Substring(5, MyIndicator.Length - 5)
            ' ChrW(160) is a non-breaking space, so the colon never wraps onto a new line away
            ' from the preceding word.
            WritingTimeText = GetText(116, 0, False) & ChrW(160) & ": " & GetText(121, 0, False).ToLower & " " & MyIndicator
        Else
            MyIndicator = MyIndicator.Substring(3, MyIndicator.Length - 3)
            WritingTimeText = GetText(116, 0, False) & ChrW(160) & ": " & GetText(121, 0, False).ToLower & " " & MyIndicator
        End If

        Audio_Video.Writing_Counter.Text = MyTime
        Audio_Video.Label_WritingTime.Text = WritingTimeText
        Audio_Video.Label_WritingTimeSeconds.Text = GetText(1, 0, False)

        Audio_Video.Writing_Counter.Left = Audio_Video.Label_WritingTime.Left + Audio_Video.Label_WritingTime.Width
        Audio_Video.Label_WritingTimeSeconds.Left = Audio_Video.Writing_Counter.Left + Audio_Video.Writing_Counter.Width

        Audio_Video.Label_WritingTime.Show()
        Audio_Video.Writing_Counter.Show()
        Audio_Video.Label_WritingTimeSeconds.Show()

        Me.Update()
    End Sub

End Class
