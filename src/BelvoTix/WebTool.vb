''' <summary>
''' The web document of an Images item whose field 1 is "web" (Images.ShowWebPage), LangTool's
''' twin. Images closes it itself, with AllowClose, when the item is over.
''' </summary>
Public Class WebTool
    Public FileToPlay As String     'Phase 1 prompt that Images hands over while this window opens
    Public IsLimited As Boolean     'True for a timed phase (Images.StartSoundPlayer2), False for an untimed one
    Public PlayStarted As Boolean
    Public AllowClose As Boolean

    Private Sub WebTool_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Not AllowClose Then e.Cancel = True : Exit Sub
        ' Stops any page still loading as the window closes.
        WebBrowser1.Stop()
    End Sub

    Private Sub WebTool_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Width = Screen.PrimaryScreen.Bounds.Width
        Height = Screen.PrimaryScreen.Bounds.Height - ScaleUp(40, True)
        WebBrowser1.Width = Width - ScaleUp(30, False)
        WebBrowser1.Height = Height - ScaleUp(40, True)
    End Sub

    Private Sub WebTool_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Images sets FileToPlay and IsLimited after showing this window, in the same tick; the
        ' prompt starts once that tick is over. Nothing waits for the page itself.
        BeginInvoke(New MethodInvoker(AddressOf StartPhase))
    End Sub

    ''' <summary>
    ''' What Images.Timer_Counter_Tick does for a picture item: the prompt plays once; without
    ''' one the counter runs on, except in an untimed ("xxxx") exercise phase, where the student
    ''' goes on with Button_Next.
    ''' </summary>
    Private Sub StartPhase()
        If FileToPlay <> Nothing Then
            If Not PlayStarted Then
                PlayStarted = True
                If IsLimited Then Images.StartSoundPlayer2(FileToPlay) Else Images.StartSoundPlayer(FileToPlay)
            End If
        ElseIf Not (Images.Exercise And Images.Pdetails(Images.Nombre - 1, 3) = "xxxx") Then
            Images.Timer_Counter.Enabled = True
        End If
        Images.Button_Volume3.Enabled = True
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Timer_Progress.Enabled = False
        EndProgress()
    End Sub

    ''' <summary>
    ''' As in LangTool: each tick shows the first hidden block, left to right; the tick after all
    ''' ten are visible hides them all, so the bar loops.
    ''' </summary>
    Private Sub Timer_Progress_Tick(sender As Object, e As EventArgs) Handles Timer_Progress.Tick
        For Each b As Button In {block1, block2, block3, block4, block5, block6, block7, block8, block9, block10}
            If Not b.Visible Then b.Show() : Update() : Exit Sub
        Next
        EndProgress()
    End Sub

    Private Sub EndProgress()
        For Each b As Button In {block1, block2, block3, block4, block5, block6, block7, block8, block9, block10}
            b.Visible = False
        Next
        Update()
    End Sub
End Class
