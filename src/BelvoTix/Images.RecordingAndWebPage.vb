' Records, converts and plays back exercise takes, and switches the Images form into and out of a
' small bar used while WebTool shows a web page. A take is stored as a WAV in the machine folder
' under saverep. RecordMP3 either converts that WAV or copies an already converted MP3 into a
' numbered file in the exercise folder. BackgroundWorker_PlayRecord either plays the take or
' converts it, depending on TaskNo. Its completion handler then asks whether to keep the take or
' starts Timer_Loading, which animates ten blocks until PercentDone reaches 100 and then plays the
' MP3. ShowWebPage saves the window state in LastWindowState and ResetImagesForm restores it,
' together with the TheLeft, TheTop, TheWidth and TheHeight bounds.
Partial Public Class Images
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Making this form the owner keeps Volume_Controls in front of it. The wait cursor set on the
    ''' button is not reset in this handler.
    ''' </summary>
    Private Sub Button_Volume2_Click(sender As Object, e As EventArgs) Handles Button_Volume2.Click
        Button_Volume2.Cursor = Cursors.WaitCursor
        Volume_Controls.Owner = Me
        Volume_Controls.BackColor = BackColor
        Volume_Controls.VolPic.BackgroundImage = My.Resources.Volume_Green
        Volume_Controls.Show()
    End Sub
    ''' <summary>
    ''' This is a one-shot timer: it disables itself on its first tick, hides the time display and
    ''' its shadow, then hands control to Timer_Counter.
    ''' </summary>
    Private Sub Timer_Restart_Tick(sender As Object, e As EventArgs) Handles Timer_Restart.Tick
        Timer_Restart.Enabled = False
        TimeDisplay_Shadow.Hide()
        TimeDisplay.Hide()
        Timer_Counter.Enabled = True
    End Sub

    ''' <summary>
    ''' The target is MyExerciseFolder\&lt;text 86&gt; &lt;RecordingNumber&gt;.mp3, so
    ''' RecordingNumber 3 gives a name ending in " 3.mp3". Any existing file with that name is
    ''' replaced. Because the parameter is a Byte, RecordingNumber is limited to 0–255.
    ''' </summary>
    Private Sub RecordMP3(ByVal RecordingNumber As Byte, Optional IsMP3 As Boolean = False)
        Cursor = Cursors.WaitCursor
        Button_Record.Cursor = Cursors.WaitCursor
        If IO.File.Exists(MyExerciseFolder & "\" & GetText(86, 0, True) & " " & RecordingNumber & ".mp3") = True Then
            ' Clearing the player's URL detaches it from a file that may be playing before that
            ' file is deleted. Setting the attributes to Normal lets a read-only file be deleted.
            SoundPlayer.URL = Nothing
            IO.File.SetAttributes(MyExerciseFolder & "\" & GetText(86, 0, True) & " " & RecordingNumber & ".mp3", IO.FileAttributes.Normal)
            IO.File.Delete(MyExerciseFolder & "\" & GetText(86, 0, True) & " " & RecordingNumber & ".mp3")
        End If
        If IsMP3 = False Then
            Label_ShowMessage.Text = GetText(29, 0, False)
            Label_ShowMessage_Shadow.Width = Label_ShowMessage.Width
            Label_ShowMessage_Shadow.Height = Label_ShowMessage.Height
            Label_ShowMessage.Show()
            Label_ShowMessage_Shadow.Show()
            ' Update paints the message before ConvertToMP3 runs, because the conversion blocks
            ' the UI thread.
            Update()
            ConvertToMP3(saverep & "machines\" & ComputerName & "\" & TakeNumber & ".wav", MyExerciseFolder & "\" & GetText(86, 0, True) & " " & RecordingNumber & ".mp3")
        Else
            ' The MP3 was already converted by the background worker, so it is copied with
            ' overwrite and only the source WAV is deleted.
            System.IO.File.Copy(saverep & "machines\" & ComputerName & "\" & TakeNumber & ".mp3", MyExerciseFolder & "\" & GetText(86, 0, True) & " " & RecordingNumber & ".mp3", True)
            System.IO.File.Delete(saverep & "machines\" & ComputerName & "\" & TakeNumber & ".wav")
        End If

        Label_ShowMessage.Hide()
        Label_ShowMessage_Shadow.Hide()
        Cursor = Cursors.Default
        Button_Record.Cursor = Cursors.Hand
    End Sub
    ''' <summary>
    ''' This is a one-shot timer that plays defaultA.mp3 from the application's startup folder.
    ''' </summary>
    Private Sub Timer_RunSoundPlayer_Tick(sender As Object, e As EventArgs) Handles Timer_RunSoundPlayer.Tick
        Timer_RunSoundPlayer.Stop()
        SoundPlayer.URL = Application.StartupPath & "\defaultA.mp3"
        SoundPlayer.Ctlcontrols.play()
    End Sub
    Function RemovePrefix(ByVal nom As String)
        If nom <> Nothing Then
            nom = nom.Trim()
            nom = nom.Replace("https://", Nothing)
            nom = nom.Replace("http://", Nothing)
            If nom.Length > 2 AndAlso ((nom(0) = "P" And nom(1) = "-") Or (nom(0) = "$" And nom(1) = "-")) Then
                Dim Number As Integer = nom.Length - 3
                Dim Name As String = nom
                Name = Name.Substring(3, Number)
                Return Name.Trim
            Else
                Return nom
            End If
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' The form shrinks to a topmost bar at the bottom left of the primary screen and Images2 is
    ''' moved near the top right. WebTool is then placed at 0,0 and navigates to WebAddress.
    ''' </summary>
    Sub ShowWebPage(ByVal WebAddress As String)
        PictureBox1.Hide()
        Shadow.Hide()
        ' LastWindowState records 1 for maximized and 0 otherwise, for ResetImagesForm. The form
        ' is set to Normal so the widths and heights below take effect.
        If Me.WindowState = FormWindowState.Maximized Then
            LastWindowState = 1
            Me.WindowState = FormWindowState.Normal
        Else
            LastWindowState = 0
        End If
        Button_Volume3.Enabled = False
        Button_Volume3.Show()
        Me.ControlBox = False
        WebTool.Text = "Document " & Nombre & " - " & GetText(71, 0, False) & " - " & WebAddress
        Me.Panel_OnWebPage.Left = 0
        Me.Panel_OnWebPage.Top = 0
        Images2.Top = ScaleUp(15, True)
        Images2.Left = Screen.PrimaryScreen.Bounds.Width - ScaleUp(484, False)
        FrontDoor.FlatAppearance.BorderSize = 0
        FrontDoor.Width = ScaleUp(800, False)
        FrontDoor.Height = ScaleUp(700, True)
        FrontDoor.Show()
        If Exercise = False Then
            Me.Width = ScaleUp(500, False)
            Me.Height = ScaleUp(130, True)
        Else
            ' Pdetails is indexed with Nombre - 1, so Nombre counts from 1. Column 3 equal to
            ' "xxxx" selects the wider 630 width.
            If Pdetails(Nombre - 1, 3) = "xxxx" Then
                Me.Width = ScaleUp(630, False)
            Else
                Me.Width = ScaleUp(500, False)
            End If
            Me.Height = ScaleUp(185, True)
        End If
        TimeDisplay.Top = ScaleUp(10, True)
        TimeDisplay.Left = ScaleUp(30, False)
        TimeDisplay_Shadow.Top = ScaleUp(15, True)
        TimeDisplay_Shadow.Left = ScaleUp(35, False)
        Me.Left = ScaleUp(40, False)
        ' The top edge is placed 230 scaled units above the bottom of the primary screen.
        Me.Top = Screen.PrimaryScreen.Bounds.Height - ScaleUp(230, True)
        Me.TopMost = True
        WebTool.WebBrowser1.Top = 0
        WebTool.WebBrowser1.AllowNavigation = False
        Me.ControlBox = False
        WebTool.Left = 0
        WebTool.Top = 0
        WebTool.TopMost = False

        ' The progress timer is started before Navigate so it is already running while the page
        ' loads.
        WebTool.Timer_Progress.Enabled = True
        WebTool.WebBrowser1.Navigate(WebAddress)
        WebTool.Show()
    End Sub
    ''' <summary>
    ''' A height different from TheHeight is treated as the sign that ShowWebPage shrank the form,
    ''' so a repeated call does nothing. The window state is restored before the saved bounds are
    ''' applied.
    ''' </summary>
    Sub ResetImagesForm()
        If Me.Height <> TheHeight Then
            If LastWindowState = 1 Then
                Me.WindowState = FormWindowState.Maximized
            Else
                Me.WindowState = FormWindowState.Normal
            End If
            Me.ControlBox = True
            Me.Left = TheLeft
            Me.Top = TheTop
            Me.Width = TheWidth
            Me.Height = TheHeight
            Button_Volume3.Hide()
            FrontDoor.Hide()
            FrontDoor.FlatAppearance.BorderSize = 1
            ResizingWebDoc = False
        End If
    End Sub

    ''' <summary>
    ''' This is the web-mode volume button, which ShowWebPage shows disabled. It makes
    ''' Volume_Controls TopMost instead of setting an owner.
    ''' </summary>
    Private Sub Button_Volume3_Click(sender As Object, e As EventArgs) Handles Button_Volume3.Click
        Button_Volume3.Cursor = Cursors.WaitCursor
        Volume_Controls.TopMost = True
        Volume_Controls.BackColor = BackColor
        Volume_Controls.VolPic.BackgroundImage = My.Resources.Volume_Green
        Volume_Controls.Show()
    End Sub

    Private Sub Images_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        Refresh()
    End Sub

    ''' <summary>
    ''' This runs on the worker thread. TaskNo 1 plays the take. Any other value converts the WAV to
    ''' an MP3 with the same base name in the machine folder.
    ''' </summary>
    Private Sub BackgroundWorker_PlayRecord_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_PlayRecord.DoWork
        If TaskNo = 1 Then
            PlayRecord()
        Else
            ConvertToMP3(saverep & "machines\" & ComputerName & "\" & TakeNumber & ".wav", saverep & "machines\" & ComputerName & "\" & TakeNumber & ".mp3")
        End If
    End Sub
    ''' <summary>
    ''' This runs on the UI thread. The last ShowRequest argument is 2 while WebTool is visible and
    ''' 0 otherwise.
    ''' </summary>
    Private Sub BackgroundWorker_PlayRecord_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker_PlayRecord.RunWorkerCompleted
        If TaskNo = 1 Then
            Application.UseWaitCursor = False
            Dim Result As String
            If WebTool.Visible = False Then
                Result = ShowRequest(GetText(35, 0, False), GetText(117, 0, False), GetText(70, 0, False), "", False, 0)
            Else
                Result = ShowRequest(GetText(35, 0, False), GetText(117, 0, False), GetText(70, 0, False), "", False, 2)
            End If
            ' Choosing text 117 saves the take under Nombre; IsMP3 defaults to False, so the WAV
            ' is converted again. Choosing text 70 resets the record button and restarts recording
            ' with PauseLength zeroed.
            If Result = GetText(117, 0, False) Then
                RecordMP3(Nombre)
                Button_Next.Image = My.Resources.start1
                Timer_Counter.Enabled = True
            ElseIf Result = GetText(70, 0, False) Then
                If WebTool.Visible = False Then
                    ShowRequest(GetText(18, 0, False), "&OK", "", "", False, 0)
                Else
                    ShowRequest(GetText(18, 0, False), "&OK", "", "", False, 2)
                End If
                Sleep(500)
                Button_Record.Text = GetText(99, 0, False)
                Button_Record.Image = My.Resources.STOPICON
                Button_Record.BackColor = Color.FromArgb(255, 191, 255)
                Button_Pause.Enabled = True
                LightOn.Show()
                LightOff.Hide()
                Update()
                PauseLength = 0
                ' RecStart holds Environment.TickCount in milliseconds, taken just before
                ' StartRecord.
                RecStart = Environment.TickCount
                StartRecord()
            End If
        Else
            ' For conversion tasks, Timer_Loading polls PercentDone and plays the result when it
            ' is done.
            Timer_Loading.Start()
        End If
        ' TaskNo is reset to 0 after every completion, whichever branch ran.
        TaskNo = 0
    End Sub
    ''' <summary>
    ''' Each tick below 100 percent advances the block animation. At 100 the timer stops, and the
    ''' MP3 plays in this form's player, or in Images2's player while WebTool is visible.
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
            If WebTool.Visible = False Then
                Panel_Player.Show()
                Button_PlayerShadow.Show()
                Sleep(100)
                SoundPlayer.Ctlcontrols.play()
            Else
                Images2.SoundPlayer.URL = saverep & "machines\" & ComputerName & "\" & TakeNumber & ".mp3"
                Images2.Panel_ShowPlayer.Show()
                ' Images2 is shrunk to the height of its player panel.
                Images2.Height = Images2.Panel_ShowPlayer.Height
                Images2.Update()
                Images2.Show()
                Sleep(100)
                Images2.SoundPlayer.Ctlcontrols.play()
            End If
            Application.UseWaitCursor = False
        End If
    End Sub
    ''' <summary>
    ''' Each call shows the first hidden block, in order 1 to 10. Once all ten are visible the next
    ''' call hides them all, so one cycle takes eleven ticks.
    ''' </summary>
    Private Sub GetProgress() ' Loading Animation
        If block1.Visible = False Then
            block1.Show()
            Update()
        ElseIf block2.Visible = False Then
            block2.Show()
            Update()
        ElseIf block3.Visible = False Then
            block3.Show()
            Update()
        ElseIf block4.Visible = False Then
            block4.Show()
            Update()
        ElseIf block5.Visible = False Then
            block5.Show()
            Update()
        ElseIf block6.Visible = False Then
            block6.Show()
            Update()
        ElseIf block7.Visible = False Then
            block7.Show()
            Update()
        ElseIf block8.Visible = False Then
            block8.Show()
            Update()
        ElseIf block9.Visible = False Then
            block9.Show()
            Update()
        ElseIf block10.Visible = False Then
            block10.Show()
            Update()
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
            Update()
        End If
    End Sub
    ''' <summary>
    ''' All blocks are hidden without calling Update, leaving the repaint to the next paint cycle.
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

    ''' <summary>
    ''' This handler has no Handles clause, so it is not wired here. It moves focus to Button_Base.
    ''' </summary>
    Private Sub RichTextBoxDisplayText_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Button_Base.Focus()
    End Sub
End Class
