Imports System.IO
Imports System.Text
Imports System.ComponentModel
Partial Public Class Images
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the form-level exercise state from the whole description text, then refreshes the
    ''' buttons; it is expected to run before the exercise starts, since the folder names it
    ''' rewrites are used later.
    ''' </summary>
    Sub LoadFile(ContentsOfFile As String)

        Label_Branelio.Visible = False
        Label_System.Visible = False

        Buttons2.Visible = True

        ' READ DOC ------------------------------------------------------------ 
        Dim y As Integer
        Dim Acounter As Integer
        Dim TableCrans As Array
        Dim TheCrans As String
        Dim Phase1 As String = Nothing
        Acounter = -1

        Dim ParamDes As String()
        ParamDes = ContentsOfFile.Split(vbCrLf)
        Total = ParamDes.GetUpperBound(0) - 8 ' le nombre de "phase-cours" de l'exercice



        For x As Integer = 0 To ParamDes.GetUpperBound(0)

            ' les phases sont réparties en 3 "paragraphes" dont 2 avec une ou deux 
            ' lignes de chaque cours séparés par une virgule. Dans cette boucle
            ' let's check each phase.
            Phase1 = ParamDes(x)
            TableCrans = Phase1.Split(",")

            '===================================================================================================
            ' Nous sommes sur la première ligne (x = 0) du fichier contenu dans le Doc. Extraire:
            ' le nom de la Langue, le nom Resume, et les indicateurs si un ou deux doc./image sont concernés.
            ' Contrôler aussi que le nom(s) du Résumé ne sont pas trop longs pour l'affichage. ???
            '===================================================================================================
            If x = 0 Then
                Dim z As Integer = Phase1.Length - 1
                Dim t As Integer = 0
                Do Until Phase1(z) = " "
                    t = t + 1
                    z = z - 1
                Loop

                Dim langue As String = Phase1.Substring(z + 1, t)
                ' UseLanguage is set only when the word matches Module1.language and
                ' LanguageIsOnList also agrees.
                If langue = Module1.language And LanguageIsOnList() = True Then
                    UseLanguage = True
                Else
                    UseLanguage = False
                End If
            End If
            If x = 3 Then ExName = Phase1.TrimStart : Me.Text = "Médiacours - " & ExName


            '===================================================================================================
            ' Les "indications" sur les Tasks sont filtrées ici . 
            '   Attempts : the number of attempts for the user; 
            '   R2L : if the tasks in this Exercise use both left blank spaces & right blank spaces; 
            '   Previews : if the user can see the preview of all structures situated in right blank spaces Tasks;
            '   Activity D/A : Phonologie (D) ou Activite (A)
            '===================================================================================================
            If x = 5 Then
                ' With one field the whole line is Attempts and R2L is 0; with "3, 1" Attempts is
                ' "3" and R2L is "1". Any third field is ignored.
                If TableCrans.Length = 1 Then Attempts = Phase1.Trim : R2L = 0 Else Attempts = TableCrans(0).Trim : R2L = TableCrans(1).Trim
            End If

            If x = 6 Then Previews = Phase1.Trim
            If x = 7 Then
                Dtype = Phase1.Trim
                If Dtype = 0 Then Dtype = 1
            End If
            ' Line 8 is "<label>,<folder>" as in Audio_Video: the folder of the pictures and prompt sounds.
            If x = 8 Then FilesHome = saverep & language & "\teachers\" & TableCrans(1).Trim

            '===================================================================================================
            ' Les données sur chaque cours sont filtrées ici. 
            '===================================================================================================
            If x > 8 Then
                ' Acounter starts at -1, so the first course line (x = 9) fills row 0.
                Acounter = Acounter + 1
                ' Each course line gives nine columns, 0 to 8, so it needs at least nine
                ' comma-separated fields for TableCrans(y) to exist.
                For y = 0 To 8
                    'This next sequence cleans up the non-ascii characters introduced by the Word characters
                    If y > 0 And y < 3 Or y > 5 Then
                        ' In VB, comparing a String to Nothing with = also matches the empty
                        ' string, so empty fields are stored as Nothing and skip restoreCRLF.
                        If Not TableCrans(y) = Nothing Then
                            TheCrans = restoreCRLF(TableCrans(y))
                        Else
                            TheCrans = Nothing
                        End If
                    Else
                        TheCrans = TableCrans(y)
                        ' Columns 4 and 5 each add one task when not empty, so each course line
                        ' adds 0, 1 or 2 to TaskCount.
                        If y = 4 And Not TheCrans = Nothing Then TaskCount = TaskCount + 1
                        If y = 5 And Not TheCrans = Nothing Then TaskCount = TaskCount + 1
                    End If

                    Pdetails(Acounter, y) = TheCrans
                Next
            End If
        Next

        ' Pads the count to two digits: 7 gives "07" and 12 gives "12".
        If TaskCount < 10 Then StrTaskCount = "0" & TaskCount Else StrTaskCount = TaskCount
        ' Both folder names carry the "¤¤" placeholder, which is replaced by the padded task
        ' count.
        MyExerciseFolder = MyExerciseFolder.Replace("¤¤", StrTaskCount)
        CurrentFolderName = CurrentFolderName.Replace("¤¤", StrTaskCount)

        SetButtons()
        Cursor = Cursors.Default

        ' Docs is cleared before the message is shown, so the message appears once per set of the
        ' flag.
        If Docs = True Then
            Docs = False
            ShowRequest(Module1.GetText(20, 1, False), "", "", "", False, 0)
        End If
    End Sub

    ''' <summary>
    ''' While no quit or shutdown flag is set, an existing exercise folder and an unfinished
    ''' exercise mean the user must confirm. A visible web panel cancels the close outright. On
    ''' confirmation, QuitExercise and CloseStart are set, Start is closed and the handler returns
    ''' before the tool windows below are closed. When either flag is already set, this close is
    ''' cancelled.
    ''' </summary>
    Private Sub Images_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If QuitExercise = False And ShutDown = False Then
            If Directory.Exists(MyExerciseFolder) Then
                If ExerciseFinished = False Then
                    If Panel_OnWebPage.Visible Then
                        e.Cancel = True
                        Exit Sub
                    End If
                    Dim choice As String
                    choice = ShowRequest(Module1.GetText(11, 0, False), Module1.GetText(82, 0, False), Module1.GetText(13, 0, False), "", False, 0)
                    If Not choice = Module1.GetText(82, 0, False) Then e.Cancel = True : Exit Sub

                    QuitExercise = True : CloseStart = True : Start.Close()
                    Exit Sub
                End If
            End If
        Else
            e.Cancel = True
        End If

        ' Reached when the folder is missing or the exercise is finished. The tool windows are
        ' closed with this form, and Start is closed too unless a transition is in progress.
        If LangTool.Visible = True Then LangTool.Close()
        If WebTool.Visible = True Then WebTool.Close()
        If Transitioning = False Then Start.Close()

    End Sub

    Private Sub Images_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Restores the saved window position before the size and state are applied.
        Dim h As New Point(TheLeft, TheTop)
        Location = h
        Button_Backdrop.Top = ScaleUp(12, True)

        ' Makes both light images square, sized by their designer height.
        LightOn.Width = LightOn.Height
        LightOff.Width = LightOff.Height


        ' On primary screens shorter than 770 pixels the form is reduced to 735 pixels high.
        If Screen.PrimaryScreen.Bounds.Height < 770 Then Me.Height = 735

        If LastWindowState = 1 Then
            WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If


        ' The player box is placed in scaled units so it lines up with the scaled layout.
        SoundPlayer.Left = ScaleUp(31, False)
        SoundPlayer.Top = ScaleUp(116, True)
        SoundPlayer.Width = ScaleUp(229, False)
        SoundPlayer.Height = ScaleUp(45, True)

        ' Records the closed width of the doors; OpenDoors and CloseDoors compare LeftDoor.Width
        ' with it to tell whether the doors are shut.
        ClosedDoorSize = LeftDoor.Width

        SetButtons()

        ' Resets the form-level Acounter, which is separate from the local one in LoadFile.
        Acounter = 0
        ExerciseStarted = False : ExerciseFinished = False

    End Sub

    Private Sub Button_Quit_Click(sender As Object, e As EventArgs) Handles Button_Quit.Click
        ' The form closes only when the returned answer equals the confirming label, text 117; any
        ' other answer leaves it open.
        Dim choice As String = ShowRequest(Module1.GetText(5, 0, False), Module1.GetText(117, 0, False), Module1.GetText(70, 0, False), "", False, 0)
        If Not choice = Module1.GetText(117, 0, False) Then Exit Sub

        QuitExercise = True : CloseStart = True : Start.Close()
    End Sub
    Private Sub Button_Help_Click(sender As Object, e As EventArgs) Handles Button_Help.Click
        Dim helps As String = TextBox_Help.Text
        ' TextBox_Help holds one text per language separated by "§", in the order French, default,
        ' Italian, Spanish, German. Part 1 is the fallback, so German needs all five parts.
        Dim HelpParts = helps.Split("§")

        If DefaultLanguage = "FRANÇAIS" Then
            Help.Height = ScaleUp(550, True)
            helps = HelpParts(0)
        ElseIf DefaultLanguage = "ITALIANO" Then
            helps = HelpParts(2)
        ElseIf DefaultLanguage = "ESPAÑOL" Then
            helps = HelpParts(3)
        ElseIf DefaultLanguage = "DEUTSCH" Then
            helps = HelpParts(4)
        Else
            helps = HelpParts(1)
        End If

        Help.Button_StartI.Show()
        Help.Label_Txt.Text = helps
        ' Lays out the dialog from the label's height: OK at +30, the docs label at +45 and the
        ' form at +130, all scaled.
        Help.Button_OK.Top = Help.Label_Txt.Height + ScaleUp(30, True)
        Help.Label_Docs.Top = Help.Label_Txt.Height + ScaleUp(45, True)
        Help.Height = Help.Label_Txt.Height + ScaleUp(130, True)
        Help.ShowDialog()
    End Sub

    Private Sub Button_Volume_Click(sender As Object, e As EventArgs) Handles Button_Volume.Click
        Button_Volume.Cursor = Cursors.WaitCursor
        ' The volume window is owned by this form and takes its back color, so it matches the form
        ' and stays with it.
        Volume_Controls.Owner = Me : Volume_Controls.BackColor = Me.BackColor
        Volume_Controls.VolPic.BackgroundImage = My.Resources.Volume_Green
        Volume_Controls.Show()
    End Sub

    '====== Below: commands about recording & constructing structures in learner's personal Library 
    Private Sub Button_Next_Click(sender As Object, e As EventArgs) Handles Button_Next.Click
        ' Acts only in phase 1 or while one of the two players shows the user's take.
        If PhaseNumber = 1 Or SoundPlayer.Visible = True Or Images2.Panel_ShowPlayer.Visible = True Then

            ' LISTEN TO USER'S RECORD ----------------------------------
            If SoundPlayer.Visible = True Or Images2.Panel_ShowPlayer.Visible = True Then
                ' Stops and hides whichever player is visible; when Images2 is closed, its height
                ' shrinks to the text panel plus 40 scaled pixels.
                If Images2.Panel_ShowPlayer.Visible = True Then
                    If Images2.SoundPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying Then Images2.SoundPlayer.Ctlcontrols.stop()
                    Images2.Panel_ShowPlayer.Hide() : Images2.Height = Images2.Panel_TextDisplay.Height + ScaleUp(40, True)
                Else
                    Button_PlayerShadow.Hide() : Panel_Player.Hide()
                End If

                Dim ans As String
                ' Asks whether the take is kept. The only difference between the two calls is the
                ' last argument, 2 when WebTool is visible and 0 otherwise.
                If WebTool.Visible = False Then ans = ShowRequest(Module1.GetText(35, 0, False), Module1.GetText(117, 0, False), Module1.GetText(70, 0, False), "", False, 0) Else ans = ShowRequest(Module1.GetText(35, 0, False), Module1.GetText(117, 0, False), Module1.GetText(70, 0, False), "", False, 2)
                ' Keeping the take clears both player URLs before RecordMP3 runs, so no player
                ' still points at the take.
                If ans = Module1.GetText(117, 0, False) Then
                    SoundPlayer.URL = Nothing
                    Images2.SoundPlayer.URL = Nothing
                    RecordMP3(Nombre, True)
                Else
                    If WebTool.Visible = False Then ShowRequest(Module1.GetText(18, 0, False), "&OK", "", "", False, 0) Else ShowRequest(Module1.GetText(18, 0, False), "&OK", "", "", False, 2)


                    ' Declining starts a new take right away, with the same steps as the start
                    ' branch of Button_Record. It exits before the code below, so Timer_Counter is
                    ' not started.
                    Sleep(500)
                    Button_Record.Text = Module1.GetText(99, 0, False)      'RECORDING
                    Button_Record.Image = My.Resources.STOPICON             '.                   
                    Button_Record.BackColor = Color.FromArgb(255, 191, 255) '.
                    Button_Pause.Enabled = True                             '.                                           
                    LightOn.Show() : LightOff.Hide()
                    Me.Update()
                    PauseLength = 0
                    RecStart = Environment.TickCount
                    StartRecord()
                    Exit Sub
                End If

            End If

            ' Locks the recording buttons and starts Timer_Counter, which takes over from here.
            Cursor = Cursors.WaitCursor
            LightOff.Hide() : UserControls.Hide()
            Button_Next.Enabled = False
            Button_Next.Image = My.Resources.start2
            Button_Record.Enabled = False : Button_Pause.Enabled = False
            Timer_Counter.Enabled = True
        End If
    End Sub


    Private Sub Button_Record_Click(sender As Object, e As EventArgs) Handles Button_Record.Click

        ' The pink back color is set only when a take starts (also in Button_Next), so it marks a
        ' take in progress.
        If Button_Record.BackColor = Color.FromArgb(255, 191, 255) Then

            Dim RecEnd As Long = Environment.TickCount
            ' Pauses are removed from the wall time: start 10000, stop 22000 and 3000 of pauses
            ' give 9000 ms.
            Dim RecLength As Long = RecEnd - RecStart - PauseLength 'RecLength is the length of this record
            LightOff.Show() : LightOn.Hide()
            Button_Pause.Enabled = False

            Button_Record.Text = Module1.GetText(86, 0, False)       'REST  
            Button_Record.Image = My.Resources.MIC_on                '.
            Button_Record.BackColor = Color.DarkGray                 '.

            Me.Update()
            EndRecord()
            ' Gives the stopped recording half a second before the length check decides what runs
            ' next.
            Application.DoEvents() : Sleep(500)


            ' Takes under 15 seconds are played back by the worker with TaskNo 1. Longer ones
            ' enable Next, show a message, delete the take file and run the worker with TaskNo 2.
            If RecLength < 15000 Then
                TaskNo = 1
                Application.UseWaitCursor = True
                BackgroundWorker_PlayRecord.RunWorkerAsync()
            Else
                Application.UseWaitCursor = True
                Button_Next.Enabled = True
                Button_Next.Image = My.Resources.start1
                Application.UseWaitCursor = True
                Label_ShowMessage.Text = Module1.GetText(29, 0, False)

                Label_ShowMessage_Shadow.Width = Label_ShowMessage.Width
                Label_ShowMessage_Shadow.Height = Label_ShowMessage.Height
                Label_ShowMessage.Show()
                Label_ShowMessage_Shadow.Show()

                Dim strMP3 As String = saverep & "machines\" & ComputerName & "\" & TakeNumber & ".mp3"
                If File.Exists(strMP3) Then
                    ' The read-only attribute is cleared first, because File.Delete fails on a
                    ' read-only file.
                    File.SetAttributes((saverep & "machines\" & ComputerName & "\" & TakeNumber & ".mp3"), FileAttributes.Normal)
                    File.Delete((saverep & "machines\" & ComputerName & "\" & TakeNumber & ".mp3"))
                End If

                TaskNo = 2
                BackgroundWorker_PlayRecord.RunWorkerAsync()
            End If
        Else
            ' LISTEN TO ORIGINAL SOUND STRUCTURE -------------
            If SoundPlayer.Visible = True Then
                If SoundPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying Then SoundPlayer.Ctlcontrols.stop()
                Dim reponse As String
                If WebTool.Visible = False Then
                    reponse = ShowRequest(Module1.GetText(89, 0, False), "&OK", Module1.GetText(13, 0, False), "", False, 0)
                Else
                    reponse = ShowRequest(Module1.GetText(89, 0, False), "&OK", Module1.GetText(13, 0, False), "", False, 2)
                End If
                If Not reponse = "&OK" Then Exit Sub
                Button_PlayerShadow.Hide() : Panel_Player.Hide()
            End If

            ' START RECORDING -------------------------
            TimeDisplay_Shadow.Hide() : TimeDisplay.Hide()
            Sleep(500) : LightOff.Hide()
            Button_Pause.Enabled = True

            Button_Record.Text = Module1.GetText(99, 0, False)        'RECORDING
            Button_Record.Image = My.Resources.STOPICON               '.
            Button_Record.BackColor = Color.FromArgb(255, 191, 255)   '.                                            
            LightOn.Show()

            Me.Update()
            ' PauseLength is reset and RecStart taken just before StartRecord, so the stop branch
            ' measures only this take.
            PauseLength = 0
            RecStart = Environment.TickCount
            StartRecord()
        End If


    End Sub


    Private Sub Button_Pause_Click(sender As Object, e As EventArgs) Handles Button_Pause.Click
        ' The button's own text, the pause label, shows that a take is running and not paused.
        If Button_Pause.Text = Module1.GetText(75, 0, False) Then
            ' Record stays disabled while paused, so a recording is never stopped mid-pause and RecLength
            ' never misses the current pause.
            Button_Record.Enabled = False
            Button_Pause.Text = Module1.GetText(90, 0, False)     ' RESUME
            PauseRecord()
            ' PauseStart marks the start of this pause; Timer_RedLight makes the light blink while
            ' paused.
            PauseStart = Environment.TickCount
            Timer_RedLight.Enabled = True
        Else

            Timer_RedLight.Enabled = False
            LightOff.Hide() : LightOn.Show()
            Button_Record.Enabled = True
            Button_Record.Image = My.Resources.STOPICON
            Me.Update()
            Button_Pause.Text = Module1.GetText(75, 0, False)     'PAUSE 
            ' The pause time is added to the total: paused at 20000 and resumed at 23000 adds
            ' 3000.
            Dim x As Long = Environment.TickCount - PauseStart
            PauseLength = PauseLength + x
            ResumeRecord()

        End If
    End Sub


    Private Sub Timer_RedLight_Tick(sender As Object, e As EventArgs) Handles Timer_RedLight.Tick
        ' Each tick swaps the two lights, which makes the light blink.
        If LightOn.Visible = True Then LightOn.Hide() : LightOff.Show() Else LightOn.Show() : LightOff.Hide()
        Me.Update()
    End Sub

    Private Sub Button_Back_Click(sender As Object, e As EventArgs) Handles Button_Back.Click
        ' Leaving an unfinished exercise whose folder exists asks the same question as closing the
        ' form; otherwise Transition runs.
        If Directory.Exists(MyExerciseFolder) = True And ExerciseFinished = False Then
            Dim choice As String
            choice = ShowRequest(Module1.GetText(11, 0, False), Module1.GetText(82, 0, False), Module1.GetText(13, 0, False), "", False, 0)
            If Not choice = Module1.GetText(82, 0, False) Then Exit Sub

            QuitExercise = True : CloseStart = True : Start.Close()
            Exit Sub
        End If
        Transition()
    End Sub


    ''' <summary>
    ''' Any of these buttons hides the instruction text and its shadow when the pointer leaves.
    ''' </summary>
    Private Sub Shared_MouseLeave(sender As Object, e As EventArgs) Handles Button_Back.MouseLeave, Button_Start2.MouseLeave, Button_Quit.MouseLeave, Button_Pause.MouseLeave, Button_Next.MouseLeave, Button_Start1.MouseLeave, Button_Volume.MouseLeave, Button_Record.MouseLeave, Button_Help.MouseLeave
        Instructions_Shadow.Hide()
        Instructions.Hide()
    End Sub


    Private Sub Shared_MouseDown(sender As Object, e As EventArgs) Handles Button_Back.MouseDown, Button_Pause.MouseDown, Button_Quit.MouseDown, Button_Record.MouseDown, Button_Volume.MouseDown, Button_Next.MouseDown, Button_Help.MouseDown
        Instructions_Shadow.Hide()
        Instructions.Hide()
    End Sub


    ''' <summary>
    ''' Opens only doors that are fully closed. 33 steps of 5 scaled pixels narrow each door by 165
    ''' scaled pixels, and the right door moves right as it narrows so its right edge stays in
    ''' place.
    ''' </summary>
    Private Sub OpenDoors(txt As String)
        If WebTool.Visible = False Then
            If LeftDoor.Width = ClosedDoorSize Then
                PhaseDisplay.Text = txt
                DoorCoverLeft.Show() : DoorCoverRight.Show()
                LeftDoor.Show() : RightDoor.Show() : PhaseDisplay.Show()

                For a = 1 To 33
                    LeftDoor.Width = LeftDoor.Width - ScaleUp(5, False)
                    RightDoor.Width = RightDoor.Width - ScaleUp(5, False)
                    RightDoor.Left = RightDoor.Left + ScaleUp(5, False)
                    Me.Update()
                    Sleep(10)
                Next
                Cursor = Cursors.Default
            End If
        Else
            ' With WebTool visible there is no animation; from phase 2 on, the text says DOCUMENT
            ' and gets column 0 of row Nombre - 1, so Nombre counts from 1.
            If PhaseNumber > 1 Then txt = txt.Replace("IMAGE", "DOCUMENT") : txt = txt & " - " & RemovePrefix(Pdetails(Nombre - 1, 0)) : WebTool.Text = txt
        End If
    End Sub


    Private Sub CloseDoors()
        ' Runs the opening steps in reverse, then sets both widths back to ClosedDoorSize so that
        ' OpenDoors sees them as closed again.
        If Not LeftDoor.Width = ClosedDoorSize Then
            For a = 1 To 33
                LeftDoor.Width = LeftDoor.Width + ScaleUp(5, False)
                RightDoor.Width = RightDoor.Width + ScaleUp(5, False)
                RightDoor.Left = RightDoor.Left - ScaleUp(5, False)
                Me.Update()
                Sleep(10)
            Next
            LeftDoor.Width = ClosedDoorSize : RightDoor.Width = ClosedDoorSize
            PhaseDisplay.Hide() : LeftDoor.Hide() : RightDoor.Hide() : DoorCoverLeft.Hide() : DoorCoverRight.Hide()
            Me.Update()
        End If
    End Sub

    Private Sub startPhase()
        ' Sets phase 3 with Nombre at 0 and PhaseOver set, then starts Timer_Counter to act on
        ' that state.
        Nombre = 0 : PhaseNumber = 3 : PhaseOver = True : Timer_Counter.Enabled = True
    End Sub

End Class
