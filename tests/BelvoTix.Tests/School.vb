''' <summary>
''' Test support. Tests begin behind the licence check: they lay out a school's shared folder and
''' the settings beside the program, and set the state that Start_Load leaves once the check has
''' passed. The program's dialogs (Module1.Dialogue) are answered from a WinForms timer.
''' </summary>
Friend Module School
    Public ReadOnly Property Forms As Global.BelvoTix.My.MyProject.MyForms
        Get
            Return Global.BelvoTix.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>The texts of the dialogs shown since the last Answer call.</summary>
    Public Shown As New List(Of String)
    Private Replies As New Queue(Of String)
    Private WithEvents Answerer As Timer

    ''' <summary>
    ''' Queues the answers to the next dialogs: a button caption to press ("Cancel" closes the
    ''' dialog), or "=text" to type text in the dialog's box and press its first button.
    ''' </summary>
    Public Sub Answer(ParamArray Answers() As String)
        Shown.Clear() : Replies.Clear()
        For Each a As String In Answers
            Replies.Enqueue(a)
        Next
        If Answerer Is Nothing Then Answerer = New Timer With {.Interval = 50}
        Answerer.Start()
    End Sub

    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        If Not Dialogue.Visible Then Exit Sub
        Shown.Add(Dialogue.Label1.Text)
        Dim Reply As String = If(Replies.Count > 0, Replies.Dequeue(), "Cancel")
        If Reply.StartsWith("=") Then
            Dialogue.TextBox1.Text = Reply.Substring(1)
            Dialogue.Button1.PerformClick()
        ElseIf Reply = "Cancel" Then
            Dialogue.DialogResult = DialogResult.Cancel
        Else
            For Each b As Button In {Dialogue.Button1, Dialogue.Button2, Dialogue.Button3}
                If b.Visible And b.Text = Reply Then b.PerformClick() : Exit Sub
            Next
            Dialogue.DialogResult = DialogResult.Cancel
        End If
    End Sub

    ''' <summary>Runs the message loop until the condition holds or the time is up.</summary>
    Public Function WaitFor(Condition As Func(Of Boolean), Optional Seconds As Double = 10) As Boolean
        Dim Until As Date = Now.AddSeconds(Seconds)
        Do Until Condition()
            If Now > Until Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>Calls a member that is private to a form, as its own event would.</summary>
    Public Function CallPrivate(Target As Object, Name As String, ParamArray Args() As Object) As Object
        Dim Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
        Return Target.GetType().GetMethod(Name, Flags).Invoke(Target, Args)
    End Function

    Public Function GetPrivate(Target As Object, Name As String) As Object
        Dim Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
        Return Target.GetType().GetField(Name, Flags).GetValue(Target)
    End Function

    Public ReadOnly Property ProgramFolder As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    ''' <summary>Writes the settings that ship beside the program, with the given shared folder.</summary>
    Public Sub WriteSettings(SharedFolder As String, Optional InputVol As String = "70")
        File.WriteAllText(Path.Combine(ProgramFolder, "Branelio.ini"),
            "[Settings]" & vbLf & "DefaultLanguage=ENGLISH" & vbLf &
            If(SharedFolder Is Nothing, "", "Common=" & SharedFolder & vbLf) &
            "Encoder=lame" & vbLf & "[LangTools]" & vbLf & "ENGLISH=http://127.0.0.1/tools/en" & vbLf)
        File.WriteAllText(Path.Combine(ProgramFolder, "MWA_vol.ini"),
            "[Volume]" & vbLf & If(InputVol Is Nothing, "", "InputVol=" & InputVol & vbLf) &
            "DeviceMic=" & MicName & vbLf & "VolWindowName=Sound" & vbLf)
    End Sub

    Public ReadOnly Property MicName As String
        Get
            Return If(Environment.GetEnvironmentVariable("STANDIN_MIC_NAME"), NAudio.Wave.WaveIn.GetCapabilities(0).ProductName)
        End Get
    End Property

    ''' <summary>
    ''' A new shared folder laid out as the teacher's program leaves it (grade.dat, start.dat,
    ''' machines, users), and the state Start_Load leaves behind the licence check. Its path has a
    ''' space, as a school's shared folder may.
    ''' </summary>
    Public Function NewSchool() As String
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "school " & Guid.NewGuid.ToString("N").Substring(0, 8)) & "/"
        Directory.CreateDirectory(Folder & "machines/PC1")
        Directory.CreateDirectory(Folder & "users")
        File.WriteAllText(Folder & "grade.dat", "00")
        File.WriteAllText(Folder & "start.dat", "ENGLISH")
        WriteSettings(Folder)
        LoadXML()
        saverep = Folder : ComputerName = "PC1" : DefaultLanguage = "ENGLISH"
        ScaleW = 1 : ScaleH = 1 : WinVerNo = 8 : UseLanguage = False : CloseStart = False
        language = "ENGLISH" : ClassName = "3A" : GradeSystem = "00"
        CallPrivate(Forms.Start, "GetCurrentYear")
        CallPrivate(Forms.Start, "NewYear")
        Directory.CreateDirectory(Folder & "ENGLISH/" & CurrentYear & "/classes/3A")
        Return Folder
    End Function

    ''' <summary>
    ''' Start as Start_Load leaves it once the licence check has passed: showing it again (Back from an
    ''' exercise) does not run Start_Load a second time, as in the program.
    ''' </summary>
    Public Sub StartLoaded()
        GetType(Form).GetEvent("Load").RemoveEventHandler(Forms.Start, [Delegate].CreateDelegate(GetType(EventHandler), Forms.Start, "Start_Load"))
    End Sub

    ''' <summary>The length of a real MP3 (an ID3 tag or an MPEG frame sync first), from its frames.</summary>
    Public Function Mp3Seconds(FileName As String) As Double
        Dim b() As Byte = File.ReadAllBytes(FileName)
        Assert.That(Text.Encoding.ASCII.GetString(b, 0, 3) = "ID3" Or (b(0) = &HFF And (b(1) And &HE0) = &HE0), FileName)
        Dim Seconds As Double
        Using s As New MemoryStream(b)
            NAudio.Wave.Id3v2Tag.ReadTag(s)
            Dim Frame = NAudio.Wave.Mp3Frame.LoadFromStream(s)
            Do While Frame IsNot Nothing
                Seconds += Frame.SampleCount / Frame.SampleRate
                Frame = NAudio.Wave.Mp3Frame.LoadFromStream(s)
            Loop
        End Using
        Return Seconds
    End Function
End Module
