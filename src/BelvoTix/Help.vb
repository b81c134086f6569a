''' <summary>
''' Help window. On load it takes its title from GetText and picks a colour theme with matching
''' start-button images, then fills the documents label. Escape and OK close it. F1 and the video
''' link open a browser help page whose anchor depends on whether Audio_Video or Images is visible.
''' Closing hides the number pad and the three start-button controls. Clicking the documents label
''' lets the user pick a file and opens it.
''' </summary>
Public Class Help

    Private Sub Help_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        'Start Button doesn't work anymore since form closed
        Panel_NumberPad.Visible = False
        Button_StartI.Hide()
        Buttons_AV2.Hide()
        Buttons_AV5.Hide()
    End Sub

    Private Sub Help_Load(sender As Object, e As EventArgs) Handles Me.Load
        Text = GetText(45, 0, False)

        ' The white theme applies only when Audio_Video is visible and IsVideo is False. Every
        ' other case, including Audio_Video hidden, gets LemonChiffon.
        If Audio_Video.Visible And Not IsVideo Then
            Me.BackColor = Color.White
            Label_Txt.BackColor = Color.White
            Button_StartI.BackgroundImage = My.Resources.StartButtonsW
            Buttons_AV2.BackgroundImage = My.Resources.StartButtons2W
            Buttons_AV5.BackgroundImage = My.Resources.StartButtons5W
        Else
            Me.BackColor = Color.LemonChiffon
            Label_Txt.BackColor = Color.LemonChiffon
            Button_StartI.BackgroundImage = My.Resources.StartButtonsI
            Buttons_AV2.BackgroundImage = My.Resources.StartButtons2
            Buttons_AV5.BackgroundImage = My.Resources.StartButtons5
        End If

        setText()
    End Sub

    Private Sub Help_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F1 Then
            ShowVideo()
        End If
    End Sub

    Private Sub Button_OK_LocationChanged(sender As Object, e As EventArgs) Handles Button_OK.LocationChanged
        ' Keeps the video link a fixed offset below OK whenever OK moves, with the 12 passed
        ' through ScaleUp.
        LinkLabel_Video.Top = Button_OK.Top + ScaleUp(12, True)
    End Sub

    Private Sub setText()
        'Text helpers are separated by Line Separation (§)
        Dim txt As String = TextBox_DragNDrop.Text
        Dim words() As String = txt.Split("§"c)

        Select Case DefaultLanguage
            Case "FRANÇAIS"
                txt = words(0)
            Case "ITALIANO"
                txt = words(2)
            Case "ESPAÑOL"
                txt = words(3)
            Case "DEUTSCH"
                txt = words(4)
            Case Else
                txt = words(1)
        End Select

        ' The documents label text comes from GetText(22, 1, False).
        Label_Docs.Text = GetText(22, 1, False)
    End Sub


    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel_Video_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_Video.LinkClicked
        ShowVideo()
    End Sub

    'Open the internet for helper
    Private Sub ShowVideo()
        ' Uses the first two characters of DefaultLanguage, so "FRANÇAIS" gives "FR" and "DEUTSCH"
        ' gives "DE". DefaultLanguage needs at least two characters.
        Dim LanguageCode As String = DefaultLanguage.Chars(0) & DefaultLanguage.Chars(1)
        Using hg As New HourGlass
            ' Audio_Video is tested first, so its anchor wins when both are visible. When neither
            ' is visible no page opens, but the wait still runs.
            If Audio_Video.Visible Then
                Process.Start("http://www.help-site.example/Help/MDCS_" + LanguageCode + ".html#audio_video")
            ElseIf Images.Visible Then
                Process.Start("http://www.help-site.example/Help/MDCS_" + LanguageCode + ".html#images")
            End If
            ' The HourGlass stays alive across Sleep(1000) after the launch and is disposed when
            ' the Using block ends.
            Sleep(1000)
        End Using
    End Sub

    Private Sub Label_Docs_Click(sender As Object, e As EventArgs) Handles Label_Docs.Click
        OpenFileDialog1.Title = GetText(21, 1, False)
        ' The dialog starts in a documents subfolder of OpenPersoFolder, under ExName.
        OpenFileDialog1.InitialDirectory = OpenPersoFolder & "\Branelio Documents\" & ExName
        ' A cancelled dialog opens nothing. Any error from Start is caught and ignored.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim TheDocument As String = OpenFileDialog1.FileName
        Try
            Process.Start(TheDocument)
        Catch ex As Exception

        End Try
    End Sub

End Class
