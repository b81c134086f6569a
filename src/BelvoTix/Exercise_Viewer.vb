Imports System.IO

Public Class Exercise_Viewer
    Private Sub ListView_Exercises_Click(sender As Object, e As EventArgs) Handles ListView_Exercises.Click
        Dim pt As Point = ListView_Exercises.PointToClient(Cursor.Position)
        If Not IsNothing(pt) Then
            Dim itm As ListViewItem = ListView_Exercises.GetItemAt(pt.X, pt.Y)
            If Not IsNothing(itm) Then
                Dim txt As String = itm.Text.Trim
                Dim exmark As String = itm.SubItems(1).Text
                ' These three mark texts stop loading with a message, before any console field is
                ' touched.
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
                    ' Throws if the exercise folder is missing; an empty folder shows the same
                    ' message and stops.
                    Dim files As String() = Directory.GetFiles(filedir, "*.*")
                    If files.GetUpperBound(0) = -1 Then
                        ShowRequest(GetText(65, 0, False), "&OK", "", "", False, 0)
                        Exit Sub
                    End If
                    Teacher_Console.Label_Mark.Text = itm.SubItems(1).Text
                    Teacher_Console.SelectedExercise = itm.Text
                    Dim labelsize As Integer
                    Teacher_Console.Label_ExerciseName.Text = Teacher_Console.SelectedExercise
                    ' Integer assignment rounds the half width half to even, so the label centres
                    ' on x 470 scaled; a width of 101 gives 50.
                    labelsize = Teacher_Console.Label_ExerciseName.Width / 2
                    Teacher_Console.Label_ExerciseName.Left = ScaleUp(470, False) - labelsize
                    ' The background is 26 wider and starts 13 to the left, leaving 13 on each
                    ' side of the label.
                    Teacher_Console.Button_ExerciseNameBackground.Width = Teacher_Console.Label_ExerciseName.Width + ScaleUp(26, False)
                    Teacher_Console.Button_ExerciseNameBackground.Left = Teacher_Console.Label_ExerciseName.Left - ScaleUp(13, False)

                    'affichage de l'exercice à évaluer
                    Teacher_Console.Label_Student.Text = Student
                    labelsize = Teacher_Console.Label_Student.Width / 2
                    Teacher_Console.Label_Student.Left = ScaleUp(470, False) - labelsize
                    Teacher_Console.Button_StudentBackground.Width = Teacher_Console.Label_Student.Width + ScaleUp(26, False)
                    Teacher_Console.Button_StudentBackground.Left = Teacher_Console.Label_Student.Left - ScaleUp(13, False)
                    Teacher_Console.ExName.Text = Teacher_Console.SelectedExercise
                    labelsize = Teacher_Console.ExName.Width / 2
                    Teacher_Console.ExName.Left = ScaleUp(514, False) - labelsize
                    Teacher_Console.ExFrame.Width = Teacher_Console.ExName.Width + ScaleUp(26, False)
                    Teacher_Console.ExFrame.Left = Teacher_Console.ExName.Left - ScaleUp(13, False)


                    Dim dir As String = saverep & language & "\" & CurrentYear & "\classes\" & ClassName & "\" & Student & "\" & Teacher_Console.SelectedExercise & "\sol.hen"
                    Dim la(2) As String
                    Dim linea() As String
                    Dim lb() As String
                    Dim lc() As String

                    Dim content As String
                    lb = Directory.GetFiles(saverep & language & "\" & CurrentYear & "\classes\" & ClassName & "\" & Student & "\" & Teacher_Console.SelectedExercise, "*.mp3")

                    lc = Directory.GetFiles(saverep & language & "\" & CurrentYear & "\classes\" & ClassName & "\" & Student & "\" & Teacher_Console.SelectedExercise, "*.rtf")

                    ' One mark is expected for each rtf and mp3 file.
                    Teacher_Console.ExercisesToMark = lc.Length + lb.Length

                    ' Without sol.hen the names are shown but both lists stay empty.
                    If System.IO.File.Exists(dir) Then
                        Dim exname, content2, solhentotal As String
                        exname = ""
                        content = ReadThisFile(dir)
                        ' The string argument becomes its first character, so lines split on CR
                        ' only and the LF left in front of each following line is removed by Trim.
                        linea = content.Split(vbCrLf)
                        content2 = linea(0).Trim
                        ' The key is "X1" plus the first five letters, so "abcdefg" gives
                        ' "X1abcde"; names of four letters or fewer use the fixed key.
                        If Student.Length > 4 Then content2 = psDecrypt(content2, "X1" & Student.Substring(0, 5)) Else content2 = psDecrypt(content2, "nunuche")
                        solhentotal = GetSolHenTotal(linea)
                        ' Both totals use "." before comparing, so the locale separator cannot
                        ' cause a mismatch; a mismatch only warns and loading goes on.
                        solhentotal = solhentotal.Replace(TheSeparator, ".")
                        content2 = content2.Replace(TheSeparator, ".")
                        If content2 <> solhentotal Then
                            ShowRequest(GetText(102, 0, False), "&OK", "", "", False, 0)
                        End If

                        Dim v As Integer = -1
                        Dim ici As String = ""
                        For i = 9 To (lc.GetUpperBound(0) * 10) + 9 Step 10
                            v = v + 1
                            exname = lc(v)
                            exname = Path.GetFileName(exname)
                            la(0) = exname
                            Try
                                content = linea(i).Trim
                                ' The first two characters are dropped; a missing or too short
                                ' line leaves the mark empty instead of stopping the load.
                                ici = content.Substring(2, content.Length - 2)
                                la(1) = ici.Replace(".", TheSeparator)
                            Catch ex As Exception
                                la(1) = Nothing
                            End Try
                            Dim mark As New ListViewItem(la)

                            Teacher_Console.ListView_WrittenWork.Items.Add(mark)

                        Next i

                        Dim top As Integer
                        If lc.GetUpperBound(0) <> -1 Then
                            ' Recordings continue after the written work: three rtf files give v =
                            ' 2 and a first line of 39.
                            top = (v + 1) * 10 + 10 - 1
                        Else
                            top = 9
                        End If

                        Dim limit As Integer
                        If lc.GetUpperBound(0) <> -1 Then
                            limit = top + ((lb.GetUpperBound(0) * 10) + 9)
                        Else
                            limit = (lb.GetUpperBound(0) * 10) + 9
                        End If

                        v = -1
                        For i = top To limit Step 10
                            v = v + 1
                            exname = lb(v)
                            exname = Path.GetFileName(exname)
                            la(0) = exname
                            Try
                                content = linea(i).Trim
                                ici = content.Substring(2, content.Length - 2)
                                la(1) = ici.Replace(".", TheSeparator)
                            Catch ex As Exception
                                la(1) = Nothing
                            End Try
                            Dim mark As New ListViewItem(la)

                            Teacher_Console.ListView_Recordings.Items.Add(mark)
                        Next i

                        ' Moving the viewer above the screen keeps it open, so FormClosed does not
                        ' clear the exercise list.
                        Dim z As Integer = 1000
                        z = ScaleUp(z, True)
                        z = -z

                        Me.Top = z

                        'close all
                        Start.Transition(0)

                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clearing here makes the next opening start from an empty list.
    ''' </summary>
    Private Sub Exercise_Viewer_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ListView_Exercises.Items.Clear()
    End Sub

    Private Sub Timer_Request_Tick(sender As Object, e As EventArgs) Handles Timer_Request.Tick
        Timer_Request.Enabled = False
        ' Fires once; only the first line is shown, and the text is cleared so it is not shown
        ' again.
        If TextBox_Request.Text <> Nothing Then
            ShowRequest(TextBox_Request.Lines(0), "&OK", "", "", False, 0)
            TextBox_Request.Text = Nothing
        End If
    End Sub
    Private Sub Exercise_Viewer_Load(sender As Object, e As EventArgs) Handles Me.Load


        Me.Left = Teacher_Console.Left + ScaleUp(400, False)
        Me.Top = Teacher_Console.Top + ScaleUp(40, True)
    End Sub

    Private Sub Exercise_Viewer_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The request timer starts only when the form is not fully transparent.
        If Me.Opacity <> 0 Then
            Me.Timer_Request.Enabled = True
        End If
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
End Class
