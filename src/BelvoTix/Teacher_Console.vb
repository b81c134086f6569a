''' <summary>
''' The window in which the student sees one marked attempt: Exercise_Viewer fills it from the row
''' clicked and Start.Transition(0) shows it.
''' </summary>
Public Class Teacher_Console
    Public SelectedExercise As String   'Attempt folder shown
    Public ExercisesToMark As Integer   'Written answers and recordings in that folder

    ''' <summary>
    ''' Lists the student's attempts with their marks in Exercise_Viewer. An attempt without
    ''' sol.hen is not marked yet: it shows the school's grade system as grade.dat gives it, that
    ''' is its not-marked mark ("00" for points, "(F-)" for letters, "(6)" for the 1 to 6 scale),
    ''' which Exercise_Viewer refuses with text 65.
    ''' </summary>
    Public Sub ShowExercises()
        Exercise_Viewer.ListView_Exercises.Items.Clear()
        For Each Attempt As String In IO.Directory.GetDirectories(StudentFolder())
            Dim ItemTexts(1) As String
            ItemTexts(0) = IO.Path.GetFileName(Attempt)
            If IO.File.Exists(Attempt & "\sol.hen") Then
                ' The total on sol.hen's first line, with the key Exercise_Viewer checks it with.
                ItemTexts(1) = ReadThisFile(Attempt & "\sol.hen").Split(vbCrLf)(0).Trim
                If Student.Length > 4 Then ItemTexts(1) = psDecrypt(ItemTexts(1), "X1" & Student.Substring(0, 5)) Else ItemTexts(1) = psDecrypt(ItemTexts(1), "nunuche")
                ItemTexts(1) = ItemTexts(1).Replace(".", TheSeparator)
            Else
                ItemTexts(1) = GradeSystem
            End If
            Exercise_Viewer.ListView_Exercises.Items.Add(New ListViewItem(ItemTexts))
        Next
        ' Exercise_Viewer places itself from this window's position, which is Start's.
        Location = New Point(TheLeft, TheTop)
        Exercise_Viewer.Text = GetText(91, 0, False)
        Exercise_Viewer.Show()
    End Sub

    Private Function StudentFolder() As String
        Return saverep & language & "\" & CurrentYear & "\classes\" & ClassName & "\" & Student & "\"
    End Function

    Private Sub Teacher_Console_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Location = New Point(TheLeft, TheTop)
        If LastWindowState = 1 Then WindowState = FormWindowState.Maximized
        Text = GetText(91, 0, False)
        Recordings.Text = GetText(86, 0, False)
        WrittenWork.Text = GetText(116, 0, False)
        Button_Listen.Text = GetText(76, 0, False)
        Button_DisplayText.Text = GetText(63, 0, False)
        Button_Back3.Text = GetText(9, 0, False)
    End Sub

    Private Sub Teacher_Console_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Transitioning = False
    End Sub

    Private Sub Teacher_Console_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closed otherwise than by Button_Back3, the console closes the program, as Images does.
        If Transitioning = False Then Start.Close()
    End Sub

    Private Sub Button_Listen_Click(sender As Object, e As EventArgs) Handles Button_Listen.Click
        If ListView_Recordings.SelectedItems.Count = 0 Then Exit Sub
        SoundPlayer.URL = StudentFolder() & SelectedExercise & "\" & ListView_Recordings.SelectedItems(0).Text
        SoundPlayer.Ctlcontrols.play()
    End Sub

    Private Sub Button_DisplayText_Click(sender As Object, e As EventArgs) Handles Button_DisplayText.Click
        If ListView_WrittenWork.SelectedItems.Count = 0 Then Exit Sub
        Pad.RichTextBox_Pad.LoadFile(StudentFolder() & SelectedExercise & "\" & ListView_WrittenWork.SelectedItems(0).Text)
        Pad.RichTextBox_Pad.ReadOnly = True
        ' The pad's own button carries an exercise on; here the student closes the pad with its
        ' window box, and Pad saves nothing while this console is open.
        Pad.Button_ClosePad.Hide()
        Pad.ControlBox = True
        Pad.Timer_Replay.Start()
        Pad.Height = ScaleUp(390, True)
        Pad.Owner = Me
        Pad.Opacity = 1
        Pad.Show()
    End Sub

    Private Sub Button_Back3_Click(sender As Object, e As EventArgs) Handles Button_Back3.Click
        ' Back to Start in this window's place and state, as Images and Audio_Video go back.
        Transitioning = True
        TheLeft = Left
        TheTop = Top
        If WindowState = FormWindowState.Maximized Then
            LastWindowState = 1
        Else
            LastWindowState = 0
        End If
        Exercise_Viewer.Close()
        Opacity = 0
        Start.Location = New Point(TheLeft, TheTop)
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
End Class
