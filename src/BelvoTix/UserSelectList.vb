''' <summary>
''' Shows a list box for picking an item in one of two modes, set by the ChooseDefaultLanguage or
''' ChooseMixer flag before the form opens. When the form is shown, a one-shot timer displays the
''' first line of any pending TextBox_Request message. A click stores the pick as DefaultLanguage,
''' or in mixer mode closes so FormClosing copies the selected index to Volume_Controls. FormClosed
''' then resets the list, sizes, title and mixer flag.
''' </summary>
Public Class UserSelectList

    Public ChooseDefaultLanguage
    Public ChooseMixer


    Private Sub UserSelectList_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TopMost = False
        ListBox_UserSelect.Items.Clear()
        ListBox_UserSelect.Sorted = True
        ListBox_UserSelect.Height = ScaleUp(228, True)
        Me.Height = ScaleUp(256, True)
        Me.Text = Nothing
        ChooseMixer = False
    End Sub

    Private Sub UserSelectList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ChooseMixer = True Then
            ' SelectedIndex is -1 when nothing is selected.
            Volume_Controls.Label_Test.Text = ListBox_UserSelect.SelectedIndex
        End If

    End Sub

    Private Sub UserSelectList_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Timer_Request.Enabled = True
    End Sub

    Private Sub Timer_Request_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Request.Tick
        ' The timer is disabled first, so each Shown event triggers at most one request.
        Timer_Request.Enabled = False
        If TextBox_Request.Text <> Nothing Then
            ' The last ShowRequest argument is 2 while Volume_Controls is visible and 0 otherwise.
            If Volume_Controls.Visible = True Then
                ShowRequest(TextBox_Request.Lines(0), "&OK", "", "", False, 2)
            Else
                ShowRequest(TextBox_Request.Lines(0), "&OK", "", "", False, 0)
            End If
            TextBox_Request.Text = Nothing
        End If
    End Sub

    Private Sub ListBox_UserSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_UserSelect.Click
        If ChooseDefaultLanguage = True Then
            DefaultLanguage = ListBox_UserSelect.SelectedItem
            Start.Label_Test.Text = DefaultLanguage
            Me.Close()
        ElseIf ChooseMixer = True Then
            Me.Close()
        End If
    End Sub


End Class
