''' <summary>
''' Hosts a WebBrowser in a form that is sized from the primary screen, with back, forward and close
''' buttons whose captions come from GetText by numeric index. While a page loads, a ten-block
''' progress strip is animated. Timer_Progress is switched on when the form is first shown and calls
''' Progress on each tick. DocumentCompleted stops the timer and clears the strip through
''' EndProgress. The back and forward buttons are enabled only while the browser reports history in
''' that direction.
''' </summary>
Public Class LangTool
    Dim saverep As String
    Dim DefaultLanguage As String

    Private Sub WebBack_Click(sender As Object, e As EventArgs) Handles WebBack.Click
        WebBrowser1.GoBack()
    End Sub

    Private Sub WebForward_Click(sender As Object, e As EventArgs) Handles WebForward.Click
        WebBrowser1.GoForward()
    End Sub

    Private Sub WebClose_Click(sender As Object, e As EventArgs) Handles WebClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Runs whenever the browser's history changes, so the button state never needs polling.
    ''' </summary>
    Private Sub WebBrowser1_CanGoBackChanged(sender As Object, e As EventArgs) Handles WebBrowser1.CanGoBackChanged
        WebBack.Enabled = WebBrowser1.CanGoBack
    End Sub

    Private Sub WebBrowser1_CanGoForwardChanged(sender As Object, e As EventArgs) Handles WebBrowser1.CanGoForwardChanged
        WebForward.Enabled = WebBrowser1.CanGoForward
    End Sub

    Private Sub LangTool_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Halts any navigation still pending, so nothing keeps loading while the form closes.
        WebBrowser1.Stop()
    End Sub

    Dim WinVerNo As Boolean

    Private Sub LangTool_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = GetText(57, 0, False)
        WebBack.Text = GetText(9, 0, False)
        WebForward.Text = GetText(137, 0, False)
        WebClose.Text = GetText(82, 0, False)
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        ' The margins depend on Module1.WinVerNo, not on the same-named field of this class. Above
        ' 5 the form keeps ScaleUp(40) of screen height free and the browser ScaleUp(80);
        ' otherwise 30 and 70 are used.
        If Module1.WinVerNo > 5 Then
            Me.Height = (Screen.PrimaryScreen.Bounds.Height - ScaleUp(40, True))
        Else
            Me.Height = (Screen.PrimaryScreen.Bounds.Height - ScaleUp(30, True))
        End If
        WebBrowser1.Width = Screen.PrimaryScreen.Bounds.Width
        ' The browser ends up ScaleUp(30, False) narrower than the screen-wide form.
        WebBrowser1.Width = (Screen.PrimaryScreen.Bounds.Width - ScaleUp(30, False))
        If Module1.WinVerNo > 5 Then
            WebBrowser1.Height = (Screen.PrimaryScreen.Bounds.Height - ScaleUp(80, True))
        Else
            WebBrowser1.Height = (Screen.PrimaryScreen.Bounds.Height - ScaleUp(70, True))
        End If
    End Sub
    ' Doit etre réinitialisé quelle que soit la page
    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Dim ValURL As String = WebBrowser1.Document.Url.ToString()
        ' The timer is stopped before the strip is cleared so that a late tick cannot show a block
        ' again after EndProgress.
        Timer_Progress.Enabled = False
        EndProgress()

        ' ShowRequest is called only when the loaded URL contains navcancl.
        If InStr(ValURL, "navcancl") > 0 Then
            ShowRequest(GetText(132, 0, False), "&OK", "", "", False, 0)
        End If

    End Sub
    ''' <summary>
    ''' Each call shows the first hidden block, checking them in order from block1 to block10. Once
    ''' all ten are visible, the next call hides them all, so the cycle lasts eleven ticks: ticks 1
    ''' to 10 add one block each and tick 11 empties the strip.
    ''' </summary>
    Private Sub Progress()
        If (block1.Visible = False) Then
            block1.Show()
            ' Forces an immediate repaint so each step is visible even while the UI thread is
            ' busy.
            Me.Update()
            Exit Sub
        End If
        If (block2.Visible = False) Then
            block2.Show()
            Me.Update()
            Exit Sub
        End If
        If (block3.Visible = False) Then
            block3.Show()
            Me.Update()
            Exit Sub
        End If
        If (block4.Visible = False) Then
            block4.Show()
            Me.Update()
            Exit Sub
        End If
        If (block5.Visible = False) Then
            block5.Show()
            Me.Update()
            Exit Sub
        End If
        If (block6.Visible = False) Then
            block6.Show()
            Me.Update()
            Exit Sub
        End If
        If (block7.Visible = False) Then
            block7.Show()
            Me.Update()
            Exit Sub
        End If
        If (block8.Visible = False) Then
            block8.Show()
            Me.Update()
            Exit Sub
        End If
        If (block9.Visible = False) Then
            block9.Show()
            Me.Update()
            Exit Sub
        End If
        If (block10.Visible = False) Then
            block10.Show()
            Me.Update()
            Exit Sub
        End If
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
        Me.Update()
    End Sub

    ''' <summary>
    ''' Hides all ten blocks at once, whatever point the cycle had reached.
    ''' </summary>
    Public Sub EndProgress()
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
        Me.Update()
    End Sub

    Private Sub Timer_Progress_Tick(sender As Object, e As EventArgs) Handles Timer_Progress.Tick
        Progress()
    End Sub

    Private Sub LangTool_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Timer_Progress.Enabled = True
    End Sub
    Private Sub LangTool_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        ' AutoScroll is only switched on here, never off, so it stays on after the form is widened
        ' again.
        If Me.Width < WebBrowser1.Width Then
            AutoScroll = True
        End If
    End Sub
End Class
