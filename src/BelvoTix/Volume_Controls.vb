''' <summary>
''' The mixer channels given to the dmm_* calls: 0 is the headphones (playback) volume, 1 the
''' microphone (recording) volume. Volumes run from 0 to 100, as the track bars do.
''' </summary>
Public Class Volume_Controls
    ''' <summary>
    ''' The Windows sound window that Button_Screen opened, or Nothing; RecordingHelp closes it.
    ''' </summary>
    Public VolWindow As ManagedWinapi.Windows.SystemWindow

    Private Sub Volume_Controls_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = GetText(111, 0, False)
        Label_Headphones.Text = GetVolText(25)
        Label_Microphone.Text = GetVolText(26)
        CheckBox_MuteHeadphones.Text = GetVolText(37)
        CheckBox_MuteMicrophone.Text = GetVolText(37)
        Button_Mixer.Text = GetVolText(8)
        Button_Screen.Text = GetVolText(122)
        ' The microphone level kept by the audio set-up is applied each time this window opens;
        ' Start opens it unseen at start-up for that alone.
        Dim p2 As New IniFile(Application.StartupPath & "\MWA_vol.ini")
        dmm_SetVolume(1, CInt(p2.GetString("Volume", "InputVol", "")))
        TrackBar_Headphones.Value = dmm_GetVolume(0)
        TrackBar_Microphone.Value = dmm_GetVolume(1)
        CheckBox_MuteHeadphones.Checked = dmm_GetMute(0)
        CheckBox_MuteMicrophone.Checked = dmm_GetMute(1)
    End Sub

    Private Sub Volume_Controls_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The volume buttons show a wait cursor from their click until this window is up.
        If Application.OpenForms.OfType(Of Images).Any Then Images.Button_Volume.Cursor = Cursors.Hand : Images.Button_Volume2.Cursor = Cursors.Hand : Images.Button_Volume3.Cursor = Cursors.Hand
        If Application.OpenForms.OfType(Of Audio_Video).Any Then Audio_Video.Button_Volume.Cursor = Cursors.Hand
    End Sub

    Private Sub TrackBar_Headphones_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar_Headphones.ValueChanged
        dmm_SetVolume(0, TrackBar_Headphones.Value)
    End Sub

    Private Sub TrackBar_Microphone_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar_Microphone.ValueChanged
        dmm_SetVolume(1, TrackBar_Microphone.Value)
    End Sub

    Private Sub CheckBox_MuteHeadphones_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_MuteHeadphones.CheckedChanged
        dmm_SetMute(0, CheckBox_MuteHeadphones.Checked)
    End Sub

    Private Sub CheckBox_MuteMicrophone_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_MuteMicrophone.CheckedChanged
        dmm_SetMute(1, CheckBox_MuteMicrophone.Checked)
    End Sub

    Private Sub Button_Mixer_Click(sender As Object, e As EventArgs) Handles Button_Mixer.Click
        ' The input lines are listed in their own order, so that the index UserSelectList writes
        ' into Label_Test as it closes (-1 when none was clicked) is the line's number.
        UserSelectList.ChooseMixer = True
        UserSelectList.ListBox_UserSelect.Sorted = False
        For x As Integer = 0 To NAudio.Wave.WaveIn.DeviceCount - 1
            UserSelectList.ListBox_UserSelect.Items.Add(NAudio.Wave.WaveIn.GetCapabilities(x).ProductName)
        Next
        UserSelectList.Text = GetVolText(8)
        UserSelectList.TopMost = True
        UserSelectList.ShowDialog()
        If CInt(Label_Test.Text) >= 0 Then dmm_SetSelect(CInt(Label_Test.Text), True)
    End Sub

    Private Sub Button_Screen_Click(sender As Object, e As EventArgs) Handles Button_Screen.Click
        Dim p2 As New IniFile(Application.StartupPath & "\MWA_vol.ini")
        Dim TheWindowText As String = p2.GetString("Volume", "VolWindowName", "")
        Process_Win7Record.Start()
        ' The sound window takes a moment to open: it is looked for during two seconds at most.
        For x As Integer = 1 To 10
            Sleep(200)
            For Each TheWindow As ManagedWinapi.Windows.SystemWindow In ManagedWinapi.Windows.SystemWindow.AllToplevelWindows
                If TheWindow.Title = TheWindowText Then VolWindow = TheWindow
            Next
            If VolWindow IsNot Nothing Then Exit For
        Next
        ' This window steps aside while the help guides the student through the sound window;
        ' RecordingHelp closes both when it closes.
        Opacity = 0
        RecordingHelp.Show()
    End Sub
End Class
