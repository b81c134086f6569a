' Runs a paged help window in which the pages sit side by side and are reached by horizontal
' scrolling. Every Next and Back button only changes the shared Pos value, and a timer copies Pos
' into the horizontal scroll position, so the view follows on the next tick. On load the window is
' placed beside whichever launching form is visible, its height is set by WinVerNo, and its title
' and labels are filled from the language list boxes through GetVolText. Closing the window also
' closes the Volume_Controls windows.
Partial Public Class RecordingHelp
    Inherits System.Windows.Forms.Form

    Private Sub Next_Buttons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next1.Click, Button_Next2.Click, _
                                                    Button_Next3.Click, Button_Next4.Click, _
                                                    Button_Next5.Click, Button_Next6.Click, Button_XPNext1.Click, Button_XPNext2.Click, Button_XPNext3.Click, _
                                                    Button_XPNext4.Click, Button_XPNext5.Click, Button_XPNext6.Click, _
                                                    Button_XRNext6.Click, Button_XRNext5.Click, Button_XRNext4.Click, Button_XRNext3.Click, _
                                                    Button_XRNext2.Click, Button_XRNext1.Click, Button_Next7.Click, Button_Next9.Click, Button_Next8.Click
        ' The cap is ten times the step, so starting from zero, ten Next clicks reach the last
        ' page and further clicks leave Pos unchanged.
        If Pos < ScaleUp(6350, False) Then
            Pos = Pos + ScaleUp(635, False)
        End If
    End Sub

    Private Sub Back_Buttons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Back1.Click, Button_Back2.Click, _
                                    Button_Back4.Click, Button_Back3.Click, Button_Back9.Click, Button_Back6.Click, _
                                    Button_Back5.Click, Button_XPBack1.Click, Button_XPBack2.Click, Button_XPBack3.Click, Button_XPBack4.Click, Button_XPBack5.Click, _
                                    Button_XPBack6.Click, Button_XRBack6.Click, Button_XRBack5.Click, Button_XRBack4.Click, Button_XRBack3.Click, _
                                    Button_XRBack2.Click, Button_XRBack1.Click, Button_Back8.Click, Button_Back7.Click
        ' A step back is taken only while Pos is above zero, so Back on the first page does
        ' nothing.
        If Pos > 0 Then
            Pos = Pos - ScaleUp(635, False)
        End If
    End Sub

    Private Sub Button_Next10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next10.Click
        Me.Close()
    End Sub
    Private Sub Timer_Position_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Position.Tick
        ' Only this tick moves the view; the button handlers never scroll directly.
        Me.HorizontalScroll.Value = Pos
    End Sub
    Private Sub Button_XPGoStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_XPGoStart.Click
        Pos = 0
    End Sub
    Private Sub Button_XRGoStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_XRGoStart.Click
        Pos = 0
    End Sub

    ''' <summary>
    ''' On the last XP page, releasing the mouse on Next closes the form rather than only stepping
    ''' Pos.
    ''' </summary>
    Private Sub Button_XPNext6_MouseUp(sender As Object, e As MouseEventArgs) Handles Button_XPNext6.MouseUp
        Me.Close()
    End Sub

    Private Sub Button_XRNext6_MouseUp(sender As Object, e As MouseEventArgs) Handles Button_XRNext6.MouseUp
        Me.Close()
    End Sub

    Private Sub RecordingHelp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Errors from these closes are swallowed so that Volume_Controls below is still closed
            ' and its opacity reset.
            Volume_Controls.VolWindow.WindowAbove.SendClose() 'Close Help Window on the Volume_Controls subform
            Volume_Controls.VolWindow.SendClose()
        Catch ex As Exception
        End Try
        ' Whichever branch runs, Volume_Controls ends up closed with opacity restored to 1.0.
        If Volume_Controls.Opacity = 0.0 Then
            Volume_Controls.Close()
            Volume_Controls.Opacity = 1.0
        End If
        Volume_Controls.Close()
        Volume_Controls.Opacity = 1.0
    End Sub

    Private Sub RecordingHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Position window
        If Start.Visible = True Then
            ' Forms are checked in order Start, Teacher_Console, Images, and Audio_Video is the
            ' fallback when none of the others is visible.
            Me.Left = Start.Left + ScaleUp(10)
            Me.Top = Start.Top + ScaleUp(460, True)
        ElseIf Teacher_Console.Visible Then
            Me.Left = Teacher_Console.Left + ScaleUp(10)
            Me.Top = Teacher_Console.Top + ScaleUp(460, True)
        ElseIf Images.Visible Then 'Window launched from images screen
            Me.Left = Images.Left + ScaleUp(10)
            Me.Top = Images.Top + ScaleUp(460, True)
        Else 'Window launched from AudioVideo screen
            Me.Left = Audio_Video.Left + ScaleUp(10)
            Me.Top = Audio_Video.Top + ScaleUp(460, True)
        End If

        'Set to Scaled Panel Height so that Autosize of panels works properly
        If WinVerNo > 5 Then
            ' Any WinVerNo above 5 gets the shorter height, and 5 or below gets 330.
            Me.Height = ScaleUp(324, True)  'Vista has higher properties form than XP
        Else
            Me.Height = ScaleUp(330, True)
        End If

        Me.Text = GetVolText(126)
        SetLabels()
        ' Each label's text is already set by SetLabels before its wrapped lines are fitted.
        For Each L As Label In {Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label9, Label10, Label_XP1, Label_XP2, Label_XP3, Label_XP4, Label_XP5, Label_XP6, Label_XP7, Label_XR1, Label_XR2, Label_XR3, Label_XR4, Label_XR5, Label_XR6, Label_XR7}
            FitWrappedLines(L)
        Next
        ' Only WinVerNo exactly 5 swaps in the XP help panel.
        If WinVerNo = 5 Then Panel_Help.Hide() : Panel_XPHelp2.Show()
    End Sub

    Private Function GetVolText(ByVal LineNo As Integer, Optional ByVal ItemNo As Integer = 0, Optional IsDefaultLanguage As Boolean = False)
        Dim TextString As String = ""
        ' The language names must match exactly, uppercase and accented; any other value falls
        ' back to the English list.
        If DefaultLanguage = "FRANÇAIS" Then
            TextString = ListBox_FR.Items(LineNo)
        ElseIf DefaultLanguage = "ITALIANO" Then
            TextString = ListBox_IT.Items(LineNo)
        ElseIf DefaultLanguage = "ESPAÑOL" Then
            TextString = ListBox_ES.Items(LineNo)
        ElseIf DefaultLanguage = "DEUTSCH" Then
            TextString = ListBox_DE.Items(LineNo)
        Else
            TextString = ListBox_EN.Items(LineNo)
        End If
        ' A stored item such as "A#B" comes back as two lines, A and B.
        TextString = TextString.Replace("#", vbNewLine)

        Return TextString

    End Function

End Class
