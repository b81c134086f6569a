' Loads a student's chosen exercise into Teacher_Console for marking. A click is rejected with a
' message if the exercise has one of three fixed marks or its folder holds no files. Otherwise the
' console's name labels are centred and two lists are filled with file names and marks: written
' work from the .rtf files and recordings from the .mp3 files. The marks are read from the
' folder's sol.hen file, whose stored total is checked first. The folder path is built from the
' shared values saverep, language, CurrentYear, ClassName and Student. A pending request text is
' shown once through a timer after the form appears.
Imports System.IO

Public Class Exercise_Viewer
    ''' <summary>
    ''' The cursor position is converted to list coordinates and passed to GetItemAt, so a click on
    ''' empty space returns Nothing and nothing happens.
    ''' </summary>
    Private Sub ListView_Exercises_Click(sender As Object, e As EventArgs) Handles ListView_Exercises.Click
        Dim pt As Point = ListView_Exercises.PointToClient(Cursor.Position)
        If Not IsNothing(pt) Then
            Dim itm As ListViewItem = ListView_Exercises.GetItemAt(pt.X, pt.Y)
            If Not IsNothing(itm) Then
                Dim exmark As String = itm.SubItems(1).Text
                ' These three mark values mean there is nothing to evaluate, so the same message
                ' is shown as for an empty folder.
                If exmark = "00" Or exmark = "(F-)" Or exmark = "(6)" Then
                    ShowRequest(GetText(65, 0, False), "&OK", "", "", False, 0)
                    Exit Sub
                Else
                    Teacher_Console.Button_DisplayText.Enabled = True
                    Teacher_Console.Button_Listen.Enabled = True
                    Teacher_Console.ListView_Recordings.Items.Clear()
                    Teacher_Console.ListView_WrittenWork.Items.Clear()
                    Dim exercisename As String = itm.Text
                    Dim filedir As String = saverep & language & "\" & CurrentYear & "\classes\" & ClassName & "\" & Student & "\" & exercisename
                    Dim files As String() = Directory.GetFiles(filedir, "*.*")
                    ' An upper bound of -1 means GetFiles found no file in the folder.
                    If files.GetUpperBound(0) = -1 Then
                        ShowRequest(GetText(65, 0, False), "&OK", "", "", False, 0)
                        Exit Sub
                    End If
                    Teacher_Console.Label_Mark.Text = itm.SubItems(1).Text
                    Teacher_Console.SelectedExercise = itm.Text
                    Dim HalfWidth As Integer
                    Teacher_Console.Label_ExerciseName.Text = Teacher_Console.SelectedExercise
                    ' Each label is centred on a scaled point: with a label width of 200,
                    ' HalfWidth is 100 and Left is ScaleUp(470) minus 100. The background is 26
                    ' scaled units wider and starts 13 to the left, which leaves an equal margin
                    ' on each side.
                    HalfWidth = Teacher_Console.Label_ExerciseName.Width / 2
                    Teacher_Console.Label_ExerciseName.Left = ScaleUp(470, False) - HalfWidth
                    Teacher_Console.Button_ExerciseNameBackground.Width = Teacher_Console.Label_ExerciseName.Width + ScaleUp(26, False)
                    Teacher_Console.Button_ExerciseNameBackground.Left = Teacher_Console.Label_ExerciseName.Left - ScaleUp(13, False)

                    'affichage de l'exercice à évaluer
                    Teacher_Console.Label_Student.Text = Student
                    HalfWidth = Teacher_Console.Label_Student.Width / 2
                    Teacher_Console.Label_Student.Left = ScaleUp(470, False) - HalfWidth
                    Teacher_Console.Button_StudentBackground.Width = Teacher_Console.Label_Student.Width + ScaleUp(26, False)
                    Teacher_Console.Button_StudentBackground.Left = Teacher_Console.Label_Student.Left - ScaleUp(13, False)
                    Teacher_Console.ExName.Text = Teacher_Console.SelectedExercise
                    HalfWidth = Teacher_Console.ExName.Width / 2
                    ' ExName uses the same centring as the two labels above, but around scaled 514
                    ' instead of 470.
                    Teacher_Console.ExName.Left = ScaleUp(514, False) - HalfWidth
                    Teacher_Console.ExFrame.Width = Teacher_Console.ExName.Width + ScaleUp(26, False)
                    Teacher_Console.ExFrame.Left = Teacher_Console.ExName.Left - ScaleUp(13, False)


                    Dim SolHenFile As String = saverep & language & "\" & CurrentYear & "\classes\" & ClassName & "\" & Student & "\" & Teacher_Console.SelectedExercise & "\sol.hen"
                    Dim ItemTexts(2) As String
                    Dim SolHenLines() As String
                    Dim Mp3Files() As String
                    Dim RtfFiles() As String

                    Dim content As String
                    Mp3Files = Directory.GetFiles(saverep & language & "\" & CurrentYear & "\classes\" & ClassName & "\" & Student & "\" & Teacher_Console.SelectedExercise, "*.mp3")

                    RtfFiles = Directory.GetFiles(saverep & language & "\" & CurrentYear & "\classes\" & ClassName & "\" & Student & "\" & Teacher_Console.SelectedExercise, "*.rtf")

                    ' Every .rtf and .mp3 file counts as one piece of work to mark.
                    Teacher_Console.ExercisesToMark = RtfFiles.Length + Mp3Files.Length

                    If System.IO.File.Exists(SolHenFile) Then
                        Dim TheFileName, StoredTotal, solhentotal As String
                        TheFileName = ""
                        content = ReadThisFile(SolHenFile)
                        ' The split lines are trimmed before use, so whitespace left around a
                        ' value does not change comparisons or the mark text.
                        SolHenLines = content.Split(vbCrLf)
                        StoredTotal = SolHenLines(0).Trim
                        ' The first line holds an encrypted total. The key is "X1" plus the first
                        ' five characters of the student name when the name is longer than four
                        ' characters, and a fixed key otherwise.
                        If Student.Length > 4 Then StoredTotal = psDecrypt(StoredTotal, "X1" & Student.Substring(0, 5)) Else StoredTotal = psDecrypt(StoredTotal, "nunuche")
                        solhentotal = GetSolHenTotal(SolHenLines)
                        ' Both totals use "." as the decimal separator, so the comparison does not
                        ' depend on TheSeparator.
                        solhentotal = solhentotal.Replace(TheSeparator, ".")
                        StoredTotal = StoredTotal.Replace(TheSeparator, ".")
                        ' A mismatch only shows message 102, and loading goes on.
                        If StoredTotal <> solhentotal Then
                            ShowRequest(GetText(102, 0, False), "&OK", "", "", False, 0)
                        End If

                        Dim v As Integer = -1
                        Dim MarkText As String = ""
                        For i = 9 To (RtfFiles.GetUpperBound(0) * 10) + 9 Step 10
                            v = v + 1
                            TheFileName = RtfFiles(v)
                            TheFileName = Path.GetFileName(TheFileName)
                            ItemTexts(0) = TheFileName
                            Try
                                content = SolHenLines(i).Trim
                                MarkText = content.Substring(2, content.Length - 2)
                                ItemTexts(1) = MarkText.Replace(".", TheSeparator)
                            Catch ex As Exception
                                ItemTexts(1) = Nothing
                            End Try
                            Dim mark As New ListViewItem(ItemTexts)

                            Teacher_Console.ListView_WrittenWork.Items.Add(mark)

                        Next i

                        Dim FirstLine As Integer
                        If RtfFiles.GetUpperBound(0) <> -1 Then
                            ' The recordings start on the slot after the last written-work mark.
                            ' With three .rtf files v ends at 2, so FirstLine is 39.
                            FirstLine = (v + 1) * 10 + 10 - 1
                        Else
                            FirstLine = 9
                        End If

                        Dim limit As Integer
                        If RtfFiles.GetUpperBound(0) <> -1 Then
                            ' With three .rtf files and two .mp3 files, limit is 39 + 10 + 9 = 58,
                            ' so i takes 39 and 49. With no .rtf files and two .mp3 files, limit
                            ' is 19, so i takes 9 and 19. With no .mp3 files the upper bound is -1
                            ' and the loop does not run.
                            limit = FirstLine + ((Mp3Files.GetUpperBound(0) * 10) + 9)
                        Else
                            limit = (Mp3Files.GetUpperBound(0) * 10) + 9
                        End If

                        v = -1
                        For i = FirstLine To limit Step 10
                            v = v + 1
                            TheFileName = Mp3Files(v)
                            TheFileName = Path.GetFileName(TheFileName)
                            ItemTexts(0) = TheFileName
                            Try
                                content = SolHenLines(i).Trim
                                MarkText = content.Substring(2, content.Length - 2)
                                ItemTexts(1) = MarkText.Replace(".", TheSeparator)
                            Catch ex As Exception
                                ItemTexts(1) = Nothing
                            End Try
                            Dim mark As New ListViewItem(ItemTexts)

                            Teacher_Console.ListView_Recordings.Items.Add(mark)
                        Next i

                        ' The viewer is moved above the screen by a scaled 1000 units rather than
                        ' closed.
                        Dim OffScreenTop As Integer = 1000
                        OffScreenTop = ScaleUp(OffScreenTop, True)
                        OffScreenTop = -OffScreenTop

                        Me.Top = OffScreenTop

                        'close all
                        Start.Transition(0)

                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The exercise list is emptied on close, so it must be filled again before the next showing.
    ''' </summary>
    Private Sub Exercise_Viewer_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ListView_Exercises.Items.Clear()
    End Sub

    ''' <summary>
    ''' The timer turns itself off first, so it fires once. Only the first line of the request text
    ''' is shown, and clearing the text stops it from being shown again.
    ''' </summary>
    Private Sub Timer_Request_Tick(sender As Object, e As EventArgs) Handles Timer_Request.Tick
        Timer_Request.Enabled = False
        If TextBox_Request.Text <> Nothing Then
            ShowRequest(TextBox_Request.Lines(0), "&OK", "", "", False, 0)
            TextBox_Request.Text = Nothing
        End If
    End Sub
    Private Sub Exercise_Viewer_Load(sender As Object, e As EventArgs) Handles Me.Load


        ' The viewer opens at a scaled offset from the console's top-left corner.
        Me.Left = Teacher_Console.Left + ScaleUp(400, False)
        Me.Top = Teacher_Console.Top + ScaleUp(40, True)
    End Sub

    Private Sub Exercise_Viewer_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The request timer only starts when the form is visibly shown, so a form shown at zero
        ' opacity raises no message.
        If Me.Opacity <> 0 Then
            Me.Timer_Request.Enabled = True
        End If
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
End Class
