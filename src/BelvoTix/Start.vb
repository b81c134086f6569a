Imports System.Runtime.InteropServices
Imports System.Text
Imports Microsoft.Win32
Imports NAudio
Imports NAudio.Wave
Imports ManagedWinapi
''' <summary>
''' Startup form that carries a student from launch to an opened exercise. On load it reads INI
''' settings and checks the shared data folder, either a licence file or a registry expiry value,
''' this machine's folder and the school-year folders. Clicking the splash starts a one-shot
''' microphone check, after which a timer polls the master machine's list of open classes.
''' ListDisplay records whether a list click picks a class, a student (with password) or an
''' exercise. GetExercises makes the student do one test recording first, and the exercise choice
''' hands off to the image or audio/video form through Transition. State is shared through variables
''' such as saverep, ComputerName, CurrentYear, language, ClassName and Student.
''' </summary>
Public Class Start
    'Here we declare a couple of API calls. These calls are unmanaged
    '(provided by windows, but not easily accessed by the .NET framework)
    <DllImport("user32", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function SetCursorPos(ByVal p As Point) As Long
    End Function
    Declare Auto Function FindWindow Lib "USER32.DLL" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr

    ''' <summary>
    ''' Set to True once the microphone check in Timer_SetVol passes, just before SetCursors runs.
    ''' </summary>
    Public InputSet As Boolean
    Public PlayTemp As Boolean
    ''' <summary>
    ''' DocDir is the teacher's docs folder for the chosen exercise and PersoDir the copy under the
    ''' user's documents; both must be assigned before BackgroundWorker_Docs starts, because DoWork
    ''' reads them from the worker thread.
    ''' </summary>
    Public DocDir As String
    Public PersoDir As String


    ''' <summary>
    ''' Acounter cycles 1 to 3 to pick the speech bubble row, Bcounter counts label blinks (stopping
    ''' at 20), ListDisplay is the list stage (0 class, 1 student, 2 exercise) and MaxNo is the
    ''' licensed machine count set by ReadLicense.
    ''' </summary>
    Private Acounter, Bcounter, ListDisplay, MaxNo As Byte
    ''' <summary>
    ''' Only created briefly to query or set a capture device and disposed straight away; no
    ''' recording runs through this field.
    ''' </summary>
    Private WaveIn As NAudio.Wave.WaveIn = Nothing

    Private Shared WM_QUERYENDSESSION As Integer = &H11

    ''' <summary>
    ''' On the Windows end-session query, ShutDown is set first so Start_FormClosing skips its
    ''' confirmation. The message is still passed to the base WndProc afterwards.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = WM_QUERYENDSESSION Then 'windows(or other app using EndSess) sends this message to apps indicating it wants to shutdown            
            ShutDown = True                'set a 'module' level variable to indicate reason why we are closing; other routines enquire on this determine response
            Try
                Close()
                Application.Exit()  'maybe force it to close, otherwise, depending on ShutDown routine, this may be ineffective
            Catch ex As Exception

            End Try
        End If

        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Unless the close was requested by code (CloseStart) or by Windows (ShutDown), the user is
    ''' asked to confirm. Any answer other than the GetText(117) button cancels the close before
    ''' ClearMyFile runs.
    ''' </summary>
    Private Sub Start_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If CloseStart = False And ShutDown = False Then
            Dim response As String = ShowRequest(GetText(5), GetText(117), GetText(70))
            If Not response = GetText(117) Then e.Cancel = True : Exit Sub
        End If
        ClearMyFile()
    End Sub

    Private Sub Start_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then ShowVideo()
    End Sub

    Private Sub Start_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim SaleTrouve, MonPath, Temp As String
        Dim VexpireDate As Boolean

        LoadXML()
        ' Layout was designed for 1024x768, so ScaleW/ScaleH hold the ratio to the real size; a
        ' 1280-wide form gives ScaleW 1.25 for ScaleUp to use.
        ScaleW = Me.Width / 1024 : ScaleH = Me.Height / 768

        ' Makes both light indicators square by copying the height into the width.
        LightOn.Width = LightOn.Height : LightOff.Width = LightOff.Height
        Panel_RoundShape.Height = ScaleUp(340) : Panel_RoundShape.Width = Button_RoundShape.Height
        Panel_RoundShape.Top = Label_Click.Bottom + ScaleUp(2) : Button_RoundShape.Size = New Point(Panel_RoundShape.Width, Panel_RoundShape.Height)
        ' Label offsets are a fixed fraction of the round panel's width so they move with scaling;
        ' a width of 128 puts Label_Branelio at 22.
        Label_Branelio.Left = Panel_RoundShape.Width / 5.81818181818182
        Label_System.Left = Panel_RoundShape.Width / 8.42105263157895

        Label_System.Left = Label_System.Left + 4

        ' On screens under 770 pixels tall the form is shrunk to 735 so it fits.
        If Screen.PrimaryScreen.Bounds.Height < 770 Then Me.Height = 735
        Cursor.Current = Cursors.WaitCursor
        ' InStr searches the whole OS version text and the first matching branch wins. For example
        ' "Microsoft Windows NT 6.1.7601 Service Pack 1" gives WinVerNo 7, and text matching no
        ' pattern falls through to 8. WinVerNo 5 later changes the speech line choice and skips
        ' the microphone check.
        Dim OSwords = Environment.OSVersion.ToString()
        If InStr(OSwords, "6.0") > 0 Then
            WinVerNo = 6
        ElseIf InStr(OSwords, "6.1") > 0 Then
            WinVerNo = 7
        ElseIf InStr(OSwords, "6.2") > 0 Then
            WinVerNo = 8
        ElseIf InStr(OSwords, "5.1") > 0 = True Or InStr(OSwords, "5.2") > 0 = True Or InStr(OSwords, "5.0") > 0 = True Then 'XP
            WinVerNo = 5
        Else
            WinVerNo = 8
        End If

        Dim p As New IniFile(Application.StartupPath & "\Branelio.ini")

        ' With no language saved, it is derived from the culture name, read as "ll-CC": characters
        ' 3-4 "GB" give ENGLISH, otherwise the first two letters pick French, Italian, Spanish or
        ' German, and anything else, such as "en-US", gives ENGLISH_US.
        Temp = p.GetString("Settings", "DefaultLanguage", Nothing)
        If Temp = Nothing Then
            DefaultLanguage = Globalization.CultureInfo.CurrentCulture.ToString
            If DefaultLanguage(3) & DefaultLanguage(4) = "GB" Then
                DefaultLanguage = "ENGLISH"
            ElseIf DefaultLanguage(0) & DefaultLanguage(1) = "fr" Then
                DefaultLanguage = "FRANÇAIS"
            ElseIf DefaultLanguage(0) & DefaultLanguage(1) = "it" Then
                DefaultLanguage = "ITALIANO"
            ElseIf DefaultLanguage(0) & DefaultLanguage(1) = "es" Then
                DefaultLanguage = "ESPAÑOL"
            ElseIf DefaultLanguage(0) & DefaultLanguage(1) = "de" Then
                DefaultLanguage = "DEUTSCH"
            Else
                DefaultLanguage = "ENGLISH_US"
            End If
        Else
            DefaultLanguage = Temp
        End If

        ' saverep is the shared data root and must end with a path separator, since file names are
        ' appended to it directly. Close does not stop Load, so each failed check needs its own
        ' Exit Sub.
        saverep = p.GetString("Settings", "Common", Nothing)
        If saverep = Nothing Then
            KillStarter()
            ShowRequest(GetText(183), "&OK")
            CloseStart = True : Me.Close()
            Exit Sub
        End If

        If Not IO.Directory.Exists(saverep) Then
            ShowRequest(GetText(103), "&OK")
            CloseStart = True : Me.Close()
            Exit Sub
        End If

        ' grade.dat must exist in the data root; its trimmed text becomes GradeSystem later in
        ' this method.
        If Not IO.File.Exists(saverep & "grade.dat") Then
            ShowRequest(GetText(2, 1))
            CloseStart = True : Me.Close()
            Exit Sub
        End If

        ' The volume INI must hold an InputVol entry before the program may continue.
        Dim p2 As New IniFile(Application.StartupPath & "\MWA_vol.ini")
        Dim InputVol As String = p2.GetString("Volume", "InputVol", Nothing)
        If InputVol = Nothing Then
            ShowRequest(GetText(40), "&OK")
            CloseStart = True : Me.Close()
            Exit Sub
        End If

        Try
            Dim p5 As New IniFile(saverep & "versions.ini")
            Dim VersionNo As String = p5.GetString("Versions", "MDCS", Nothing)
            Dim Version1 As String
            If VersionNo = Nothing Then
                Version1 = "2" : VersionNo = "2.0.1.0"
                p5.WriteString("Versions", "MDCS", VersionNo)
            Else
                Version1 = VersionNo(0)
            End If

            Dim p4 As New IniFile(Application.StartupPath & "\update.ini")
            Dim VersionNo2 As String = p4.GetString("Release", "CurrentNo", Nothing)
            If VersionNo2 = Nothing Then
                VersionNo2 = Version1 & ".0.1.0"
            Else
                VersionNo2 = Version1 & VersionNo2.Substring(1, 6)
            End If
            If Not VersionNo = VersionNo2 Then p5.WriteString("Versions", "MDCS", VersionNo2)
        Catch ex As Exception

        End Try

        ' The registry computer name names this machine's folder under machines and its marker
        ' files under users.
        ComputerName = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\system\currentcontrolset\control\computername\computername", "computername", Nothing)

        ' Despite its name, VexpireDate only records whether the data folder can still be reached.
        Try
            If Not IO.Directory.Exists(saverep) Then VexpireDate = True
        Catch ex As Exception
            VexpireDate = True
        End Try

        If VexpireDate = True Then
            ShowRequest(GetText(103), "&OK")
            CloseStart = True
            Try
                Me.Close() : Application.Exit()
            Catch ex As Exception
            End Try
        Else
            ' Copies the licence file from the program folder into the data root the first time
            ' and marks the copy read-only.
            If Not IO.File.Exists(saverep & "branelio.cle") Then If IO.File.Exists(Application.StartupPath & "\branelio.cle") Then IO.File.Copy(Application.StartupPath & "\branelio.cle", saverep & "branelio.cle") : IO.File.SetAttributes(saverep & "branelio.cle", IO.FileAttributes.ReadOnly)

            Dim ComputerFolder As String = saverep & "machines\" & ComputerName
            Label_ClickToStart.Text = GetText(142)
            ' Licensed mode: ReadLicense sets MaxNo, then each subfolder of machines counts as one
            ' registered machine. With MaxNo 5, six folders raise the warning; five folders and no
            ' folder yet for this machine close the form without a message; otherwise this
            ' machine's folder is created.
            If IO.File.Exists(saverep & "branelio.cle") Then
                ReadLicense()
                Dim subdirs() As String = IO.Directory.GetDirectories(saverep & "machines")
                Dim NoMachDir As Byte = subdirs.Length
                If NoMachDir > MaxNo Then
                    Dim TheWarning As String = GetText(51, 1)
                    TheWarning = TheWarning.Replace("$", MaxNo)
                    ShowRequest(TheWarning, "&OK")
                    CloseStart = True
                    Try
                        Me.Close() : Application.Exit()
                    Catch ex As Exception
                    End Try
                End If

                If Not IO.Directory.Exists(ComputerFolder) Then
                    If NoMachDir = MaxNo Then
                        CloseStart = True
                        Me.Close()
                        Exit Sub
                    Else
                        IO.Directory.CreateDirectory(ComputerFolder)
                    End If
                End If
            Else
                ' Trial mode: CheckExpiryDate returns the expiry date text, text containing "Fail"
                ' once it has passed, or "invalid".
                Label_Details.Top = ScaleUp(160)

                Dim Expiry As String = CheckExpiryDate()

                KillStarter()
                If InStr(Expiry, "Fail") > 0 Then
                    ShowRequest(GetText(141), "&OK")
                    CloseStart = True
                    Me.Close() : Exit Sub
                ElseIf InStr(Expiry, "invalid") > 0 Then
                    ShowRequest(":-(", "&OK")
                    CloseStart = True
                    Me.Close() : Exit Sub
                Else
                    Label_Title.Text = "Médiacours - " & GetText(139)
                    ' Drops the last three characters of the date text, so a format ending in
                    ' ":ss" loses its seconds.
                    Expiry = Expiry.Substring(0, Expiry.Length - 3)
                    Label_Details.Font = Label_Title.Font
                    Label_Details.TextAlign = ContentAlignment.MiddleCenter
                    Label_Details.Text = GetText(140) & " " & Expiry
                    Label_ClickToStart.Text = GetText(142)
                End If

                If Not IO.Directory.Exists(ComputerFolder) Then IO.Directory.CreateDirectory(ComputerFolder)
            End If
            ClearMyFile()

            ' A shutdown request left from an earlier session is removed so Timer_Shutdown does
            ' not act on it.
            If IO.File.Exists(saverep & "machines\" & ComputerName & "\shutdown.ini") Then IO.File.Delete(saverep & "machines\" & ComputerName & "\shutdown.ini")
            ' GetCurrentYear must run first because NewYear builds folders from CurrentYear.
            GetCurrentYear() : NewYear()
            SetButtons()

            ' Deletes recordings left in this machine's folder. MP3 files get Normal attributes
            ' first so read-only ones can be deleted, and any file error ends the cleanup quietly.
            Try
                Dim MyWavFiles() As String = IO.Directory.GetFiles(ComputerFolder, "*.wav")
                Dim sFile As String
                For Each sFile In MyWavFiles
                    IO.File.Delete(sFile.Trim)
                Next sFile

                MyWavFiles = IO.Directory.GetFiles(ComputerFolder, "*.mp3")
                For Each sFile In MyWavFiles
                    IO.File.SetAttributes(sFile.Trim, IO.FileAttributes.Normal)
                    IO.File.Delete(sFile.Trim)
                Next sFile
            Catch ex As Exception

            End Try

            SaleTrouve = ReadThisFile(saverep & "grade.dat")
            SaleTrouve = SaleTrouve.Trim
            GradeSystem = SaleTrouve
            ' When Documents points into OneDrive, the local path is rebuilt from the drive of the
            ' Pictures folder as drive & "Users\" & user name & "\Documents"; OpenPersoFolder is
            ' where exercise documents are copied.
            MonPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            If InStr(MonPath, "OneDrive") > 0 Then
                Dim MonChemin As String
                Try : MonChemin = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures) : Catch ex As Exception : MonChemin = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) : End Try
                Dim MyDisk As String = MonChemin.Substring(0, 3)
                Dim MyWinName As String = Environment.UserName
                OpenPersoFolder = MyDisk & "Users\" & MyWinName & "\Documents"
            Else : OpenPersoFolder = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            End If

            ' Makes sure the GPUCache folder exists under ProgDataFolder.
            If Not IO.Directory.Exists(ProgDataFolder & "\branelio\GPUCache") Then IO.Directory.CreateDirectory(ProgDataFolder & "\branelio\GPUCache")
            Cursor.Current = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Builds the school-year label. month1.dat (default 8) gives the last month that still belongs
    ''' to the year that began the previous calendar year. For example, year 2098 in month 3 with
    ''' separator 8 gives 2097 and "97" + 1 = 98, so "2097_98". In month 9 of 2099, "99" + 1 = 100
    ''' is cut back to "00", giving "2099_00". A separator of 0 keeps the plain calendar year.
    ''' </summary>
    Private Sub GetCurrentYear()
        Dim unedate As Date = Date.Now
        Dim ThisYear As String = unedate.Year
        Dim MonthSeparator As String
        If IO.File.Exists(saverep & "month1.dat") Then
            MonthSeparator = ReadThisFile(saverep & "month1.dat")
            MonthSeparator = MonthSeparator.Trim
        Else
            MonthSeparator = 8
        End If
        If MonthSeparator > 0 Then
            Dim Year1 As String = ThisYear.Substring(2, 2)
            Dim ThisMonth = unedate.Month
            If ThisMonth <= MonthSeparator Then ThisYear = ThisYear - 1
            Year1 = ThisYear.Substring(2, 2)
            Year1 = Year1 + 1
            ' Arithmetic on the two-digit text loses leading zeros or gains a digit: "08" + 1
            ' gives "9", padded back to "09", and 100 keeps only "00".
            If Year1.Length = 1 Then Year1 = "0" & Year1 Else If Year1.Length = 3 Then Year1 = Year1.Substring(1, 2)
            ThisYear = ThisYear & "_" & Year1
        End If
        CurrentYear = ThisYear
    End Sub

    ''' <summary>
    ''' start.dat lists one top-level folder per line. Each listed folder gets a CurrentYear folder
    ''' and a classes folder inside it if they are missing. Without start.dat, only a message is
    ''' shown.
    ''' </summary>
    Private Sub NewYear()
        If Not IO.File.Exists(saverep & "start.dat") Then ShowRequest(GetText(186)) : Exit Sub

        Dim TestLine As String = ReadThisFile(saverep & "start.dat")
        ' The string is converted to its first character, so the split is on carriage returns; the
        ' Trim below removes the line feed left at the start of each piece.
        Dim ExamineList() As String = TestLine.Split(vbCrLf)
        Dim NewDir As String

        For i As Integer = 0 To ExamineList.GetUpperBound(0)
            NewDir = ExamineList(i).Trim
            If Not IO.Directory.Exists(saverep & NewDir & "\" & CurrentYear) Then
                IO.Directory.CreateDirectory(saverep & NewDir & "\" & CurrentYear)
                IO.Directory.CreateDirectory(saverep & NewDir & "\" & CurrentYear & "\classes")
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Called on each Timer_GetSubjects tick. master.dat in this machine's folder names a folder
    ''' under machines2 whose ".op?" files are the open classes, and each file name becomes a
    ''' "language_class" list item. A ".opc" file adds "_c" and maximizes the form. An empty
    ''' master.dat stops polling, shows a message and closes the application.
    ''' </summary>
    Private Sub CheckOpenClasses()
        Dim LoadClass As String
        ListBox_Sorter.Items.Clear()
        Dim MyMasterFolder As String = ReadThisFile(saverep & "machines\" & ComputerName & "\master.dat")
        If Not MyMasterFolder = Nothing Then
            Dim subdirs() As String = IO.Directory.GetFiles(saverep & "machines2\" & MyMasterFolder, "*.op?")
            For i As Integer = 0 To subdirs.GetUpperBound(0)
                LoadClass = subdirs(i).Trim
                If InStr(LoadClass, ".opc") > 0 Then
                    Me.MaximizeBox = False : Me.WindowState = FormWindowState.Maximized
                    LoadClass = IO.Path.GetFileNameWithoutExtension(LoadClass) 'gets rid of path etc - does NOT handle filenames having more than one period '.'
                    LoadClass = LoadClass & "_c"
                Else
                    Me.MaximizeBox = True
                    LoadClass = IO.Path.GetFileNameWithoutExtension(LoadClass) 'gets rid of path etc - does NOT handle filenames having more than one period '.'
                End If
                ListBox_Sorter.Items.Add(LoadClass)
            Next i
            ListBox_Subjects.Items.Clear()
            For i = 0 To ListBox_Sorter.Items.Count - 1
                ListBox_Subjects.Items.Add(ListBox_Sorter.Items.Item(i))
            Next i

            ListBox_Sorter.Items.Clear()

            If ListBox_Subjects.Items.Count > 0 Then
                ' The blink counter is reset only when the label text actually changes, so polling
                ' does not restart the blink on every tick.
                If Not Label_Click.Text = GetText(26) Then Bcounter = 0 : Label_Click.Text = GetText(26)
                ListDisplay = 0
                Panel_SubjectList.Show()
                Label_Message.Hide() : Label_Message_Shadow.Hide()
                Label_Message.Text = GetText(24)

                ' The message is shown again and moved left only when no class is open; when
                ' classes exist it is hidden and placed further right for the Add Name hover.
                Label_Message.Left = ScaleUp(473, False)
                Label_Message_Shadow.Left = ScaleUp(478, False)
                Label_Message_Shadow.Width = Label_Message.Width : Label_Message_Shadow.Height = Label_Message.Height
            Else
                Label_Message.Text = GetText(67)
                Label_Message_Shadow.Width = Label_Message.Width : Label_Message_Shadow.Height = Label_Message.Height
                Label_Message.Left = ScaleUp(173, False) : Label_Message_Shadow.Left = ScaleUp(178, False)
                Label_Message.Show() : Label_Message_Shadow.Show()
            End If
        Else
            Timer_GetSubjects.Stop()
            ShowRequest(GetText(178), "&OK")
            CloseStart = True
            Try
                Me.Close() : Application.Exit()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each tick either hides the speech bubble or shows it with a new line, so the bubble blinks
    ''' on and off. When shown, a random pick places it by the mouth or the ear. Acounter steps 1,
    ''' 2, 3, 1 to choose the row and also the ";"-separated part of the randomly chosen SpeechLines
    ''' item, so Acounter 2 takes part index 1.
    ''' </summary>
    Private Sub Timer_Animation_Tick(sender As Object, e As EventArgs) Handles Timer_Animation.Tick
        Dim MouthOrEar As Integer = RandomNumber(2)
        Dim WordNo As Integer

        If WinVerNo = 5 Then WordNo = RandomNumber(5) Else WordNo = RandomNumber(6)

        If Speech.Visible Then
            Speech.Hide()
        Else
            Speech.Hide()
            If MouthOrEar = 1 Then Speech.Left = ScaleUp(645, False) Else Speech.Left = ScaleUp(777, False)
            Acounter = Acounter + 1 : If Acounter = 4 Then Acounter = 1
            If Acounter = 1 Then Speech.Top = ScaleUp(345) Else If Acounter = 2 Then Speech.Top = ScaleUp(434) Else If Acounter = 3 Then Speech.Top = ScaleUp(530)

            Dim ExamineList() As String
            Dim TheLine As String
            Dim WordList As String = SpeechLines.Items.Item(WordNo)
            ExamineList = WordList.Split(";")
            TheLine = ExamineList(Acounter - 1)
            Speech.Text = TheLine
            Speech.Show()
        End If
    End Sub

    ''' <summary>
    ''' Saves the position and maximized state and covers the form with FrontDoor. It then shows the
    ''' target form for MediaType 0 (teacher console), 1 (images) or 2 (audio/video) and hides this
    ''' form with its timers stopped. Setting TopMost to True and back raises that form above others
    ''' without leaving it always on top.
    ''' </summary>
    Public Sub Transition(ByVal MediaType As Byte)
        TheLeft = Me.Left : TheTop = Me.Top
        If WindowState = FormWindowState.Maximized Then
            LastWindowState = 1
        Else
            LastWindowState = 0
        End If

        FrontDoor.BringToFront()
        FrontDoor.Width = Me.Width : FrontDoor.Height = Me.Height
        FrontDoor.Show() : Me.Update()

        If MediaType = 0 Then
            Teacher_Console.Show() : Teacher_Console.Update()
            If Teacher_Console.TopMost = False Then Teacher_Console.TopMost = True : Teacher_Console.TopMost = False
        ElseIf MediaType = 1 Then
            Images.Show() : Images.Update()
            If Images.TopMost = False Then Images.TopMost = True : Images.TopMost = False
        ElseIf MediaType = 2 Then
            Audio_Video.Show() : Audio_Video.Update()
            If Audio_Video.TopMost = False Then Audio_Video.TopMost = True : Audio_Video.TopMost = False
        End If
        Timer_Animation.Stop() : Timer_Label_Click.Stop() : Me.Opacity = 0
        Me.Hide() : FrontDoor.Hide()
    End Sub

    Private Sub Timer_Label_Click_Tick(sender As Object, e As EventArgs) Handles Timer_Label_Click.Tick
        ' Colours alternate on each tick, so 20 ticks give ten blinks before the label is left
        ' black and the timer stops.
        If Label_Click.ForeColor = Color.White Then Label_Click.ForeColor = Color.Black Else Label_Click.ForeColor = Color.White
        Bcounter = Bcounter + 1
        If Bcounter = 20 Then Label_Click.ForeColor = Color.Black : Timer_Label_Click.Stop()
    End Sub

    Private Sub ListBox_Subjects_Click(sender As Object, e As EventArgs) Handles ListBox_Subjects.Click
        If ListDisplay = 0 Then ' Choosing subject
            If ListBox_Subjects.Items.Count > 0 Then
                Timer_GetSubjects.Enabled = False

                Dim SelectedClass As String = ListBox_Subjects.SelectedItem
                If Not SelectedClass = Nothing Then
                    ' Items look like "language_class" with an optional "_c". For example
                    ' "en_4B_c" gives language "en" and ClassName "4B", and the suffix is ignored.
                    Dim parts() As String = SelectedClass.Split("_")
                    language = parts(0) : ClassName = parts(1)
                    ' Each subfolder of the class folder is one student; the list now shows names.
                    Dim subdirs() As String = IO.Directory.GetDirectories(saverep & language & "\" & CurrentYear & "\classes\" & ClassName)
                    Dim chemin As String
                    ListBox_Subjects.Items.Clear()
                    For i As Integer = 0 To subdirs.GetUpperBound(0)
                        chemin = subdirs(i).Trim
                        chemin = IO.Path.GetFileName(chemin)
                        ' ListDisplay moves to 1 only inside the loop, so a class with no student
                        ' folders leaves an empty list still at stage 0.
                        ListBox_Subjects.Items.Add(chemin) : ListDisplay = 1
                    Next i
                    Button_Quit.Hide() : Button_AddName.Show()
                    Bcounter = 0 : Timer_Label_Click.Start()
                    Label_Click.Text = GetText(27)
                End If
            End If

        ElseIf ListDisplay = 1 Then 'Choosing name
            ' CheckForPassword returns False when the typed password matches, so that branch opens
            ' the exercises. A wrong or cancelled password returns to the class list and restarts
            ' polling.
            Student = ListBox_Subjects.SelectedItem
            If Not Student = Nothing Then
                If CheckPasswordExists() = False Then
                    CreatePassword()
                ElseIf CheckForPassword() = False Then 'ask for password
                    GetExercises()
                Else
                    CheckOpenClasses() : Timer_GetSubjects.Enabled = True
                    Exit Sub
                End If
            End If

        ElseIf ListDisplay = 2 Then  'Choosing exercise
            ClearMyFile()
            Dim Exercise As String = ListBox_Subjects.SelectedItem
            If Not Exercise = Nothing Then
                Dim MachineStudent As String
                ' A "machine-class,student.nin" marker in users means the student is already
                ' signed in. Any marker for this class and student, including one from this
                ' machine, blocks the start and names the machine before the "-".
                Dim subdirs() As String = IO.Directory.GetFiles(saverep & "users", "*.nin")
                Dim StudentNameArray() As String
                Dim LoadClass, Temp As String
                Temp = ""
                For i As Integer = 0 To subdirs.GetUpperBound(0)
                    LoadClass = subdirs(i).Trim
                    LoadClass = IO.Path.GetFileName(LoadClass)
                    If InStr(LoadClass, ClassName & "," & Student) > 0 Then
                        Dim TheWarning As String = GetText(119)
                        StudentNameArray = LoadClass.Split("-")
                        Temp = StudentNameArray(0)
                        TheWarning = TheWarning.Replace("$", Temp)
                        TheWarning = TheWarning.Replace("#", vbCrLf)
                        ShowRequest(TheWarning, "&OK")
                        Exit Sub
                    End If
                Next i

                ' Writes this machine's own marker for the student.
                MachineStudent = ComputerName & "-" & ClassName & "," & Student & ".nin"

                WriteThisFile((saverep & "users\" & MachineStudent), Nothing)
                Dim MyDocumentSelectedStudent As String = saverep & language & "\" & CurrentYear & "\classes\" & ClassName & "\" & Exercise & ".mdc"
                If Not IO.File.Exists(MyDocumentSelectedStudent) Then ShowRequest(GetText(39), "&OK") : Exit Sub
                Dim Thetime1 As DateTime = Date.Now()
                ' Attempt folders end in "-¤¤_yyyy-MM-dd_HH-mm", which is 4 + 10 + 1 + 5 = 20
                ' characters, so cutting 20 leaves the exercise name. If a matching attempt folder
                ' was created less than 50 minutes ago, the exercise counts as still in use.
                Dim AttemptFolders() As String = IO.Directory.GetDirectories(saverep & language & "\" & CurrentYear & "\classes\" & ClassName & "\" & Student)
                For i As Integer = 0 To AttemptFolders.GetUpperBound(0)
                    Dim AttemptFolder As String = AttemptFolders(i)
                    Dim UserExercise As String = AttemptFolder.Substring(0, AttemptFolder.Length - 20)
                    UserExercise = IO.Path.GetFileName(UserExercise)
                    If UserExercise = Exercise Then
                        Dim TheDate2 As DateTime = IO.Directory.GetCreationTime(AttemptFolder)
                        TheDate2 = TheDate2.AddMinutes(50)
                        Select Case DateTime.Compare(TheDate2, Thetime1)
                            Case Is > 0
                                Dim OccupiedComputer As String = GetText(120)
                                OccupiedComputer = OccupiedComputer.Replace("$", Exercise)
                                ShowRequest(OccupiedComputer, "&OK") : Exit Sub
                        End Select
                    End If
                Next i

                ' Builds the new attempt folder name with zero-padded month and day. TimeOfDay
                ' text such as "09:05:42.123" is cut to "09:05" and becomes "09-05".
                Dim MyMonth As String = Thetime1.Month : If MyMonth.Length = 1 Then MyMonth = "0" & MyMonth
                Dim MyDay As String = Thetime1.Day : If MyDay.Length = 1 Then MyDay = "0" & MyDay
                Dim day As String = Thetime1.Year & "-" & MyMonth & "-" & MyDay
                Dim CurrentTimeH As String = Thetime1.TimeOfDay.ToString
                CurrentTimeH = CurrentTimeH.Substring(0, 5) : CurrentTimeH = CurrentTimeH.Replace(":", "-")
                MyExerciseFolder = saverep & language & "\" & CurrentYear & "\classes\" & ClassName & "\" & Student & "\" & Exercise & "-¤¤_" & day & "_" & CurrentTimeH
                CurrentFolderName = Exercise & "-¤¤_" & day & "_" & CurrentTimeH

                ' The .mdc file holds the encrypted name of the teacher folder, and the exercise
                ' definition lives at teachers\teacher\exercise\exercise.jrd.
                Dim ThecleTeacher As String = ReadThisFile(MyDocumentSelectedStudent)
                Dim filename1 As String = IO.Path.GetFileNameWithoutExtension(MyDocumentSelectedStudent)
                ThecleTeacher = psDecrypt(ThecleTeacher, "DECRYPTION_KEY_PLACEHOLDER")
                Dim filename As String = saverep & language & "\teachers\" & ThecleTeacher & "\" & filename1 & "\" & filename1 & ".jrd"

                If IO.File.Exists(filename) Then
                    Dim ExerciseContents As String = ReadThisFile(filename)
                    Dim examineLigne() As String = ExerciseContents.Split(vbCrLf)
                    Dim MyCommand As Byte
                    ' Line index 1 (trimmed of its leading line feed) decides the viewer: "images"
                    ' gives 1 for Images, anything else 2 for Audio_Video, and the same value
                    ' becomes Transition's MediaType.
                    If examineLigne(1).Trim = "images" Then MyCommand = 1 Else MyCommand = 2
                    DocDir = saverep & language & "\teachers\" & ThecleTeacher & "\" & filename1 & "\docs"
                    PersoDir = OpenPersoFolder & "\Branelio Documents\" & filename1
                    ' Audio/video exercises delete any old personal copy before copying again,
                    ' while image exercises copy only when no copy exists; either way
                    ' CopyDirectory never meets existing files.
                    If MyCommand > 1 Then
                        If IO.Directory.Exists(DocDir) Then
                            Audio_Video.Docs = True : Help.Label_Docs.Show()
                            If IO.Directory.Exists(PersoDir) Then My.Computer.FileSystem.DeleteDirectory(PersoDir, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                            BackgroundWorker_Docs.RunWorkerAsync()
                        Else
                            Audio_Video.Docs = False : Help.Label_Docs.Hide()
                        End If
                        Audio_Video.LoadFile(ExerciseContents)
                    Else
                        If IO.Directory.Exists(DocDir) Then
                            Images.Docs = True : Help.Label_Docs.Show()
                            If Not IO.Directory.Exists(PersoDir) Then BackgroundWorker_Docs.RunWorkerAsync()
                        Else
                            Images.Docs = False : Help.Label_Docs.Hide()
                        End If

                        Images.LoadFile(ExerciseContents)
                    End If

                    Transition(MyCommand)
                Else
                    ShowRequest(GetText(39), "")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread: it creates the documents parent folder, copies DocDir to PersoDir
    ''' and gives the top-level copied files Normal attributes so the student can edit them. Files
    ''' in subfolders keep their attributes.
    ''' </summary>
    Private Sub BackgroundWorker_Docs_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_Docs.DoWork
        IO.Directory.CreateDirectory(OpenPersoFolder & "\Branelio Documents") : My.Computer.FileSystem.CopyDirectory(DocDir, PersoDir)
        Dim DocFile As String
        Dim DocFiles() As String = IO.Directory.GetFiles(PersoDir, "*.*")
        For i As Integer = 0 To DocFiles.GetUpperBound(0)
            DocFile = DocFiles(i).Trim
            IO.File.SetAttributes(DocFile, IO.FileAttributes.Normal)
        Next i
    End Sub

    Private Sub Reset()
        Button_AddName.Hide()
        Button_OpenExercises.Hide()
        Timer_GetSubjects.Enabled = True

        Panel_SubjectList.Hide() : ListBox_Subjects.Items.Clear()
        Label_Click.Text = GetText(28) & "..."
        ListDisplay = 0
    End Sub

    Private Sub Button_HideList_Click(sender As Object, e As EventArgs)
        Panel_SubjectList.Hide()
        ListBox_Subjects.Items.Clear()
        Label_Click.Text = GetText(28) & "..."
    End Sub

    ''' <summary>
    ''' Asks for the surname until confirmed, stores it in upper case and shows spaces as
    ''' non-breaking spaces in the confirmation. Then asks for the first name until confirmed and
    ''' joins the two into Student. A cancel at any prompt ends the method without changes.
    ''' </summary>
    Private Sub Button_AddName_Click(sender As Object, e As EventArgs) Handles Button_AddName.Click
        Dim response As String
        Dim response2 As String
        Dim Nom As String = ""
        Dim Prenom As String = ""

        Dim MyStringBuilder As New StringBuilder() : Dim TheChar As String : Dim ok As Boolean
        While ok = False
            response = ShowAsk(GetText(124), GetText(13))
            If response = Nothing Or response = GetText(13) Or response = "Cancel" Then
                Exit Sub
            Else : Nom = response.Trim : Nom = Nom.ToUpper : Nom = Nom.Replace(" ", ChrW(160))
                response = ShowRequest(Nom & " " & GetText(52), GetText(117), GetText(70), GetText(13))
            End If

            If response = Nothing Or response = GetText(13) Or response = "CANCEL" Or response = "Cancel" Then
                Exit Sub
            ElseIf response = GetText(117) Then
                ok = True
            ElseIf response = GetText(70) Then
                ok = False
            End If
        End While

        ok = False
        While ok = False
            response = ShowAsk(GetText(109), GetText(13))
            If response = Nothing Or response = "Cancel" Then Exit Sub
            response = response.Trim
            ' Capitalizes the first letter and any letter after a space or hyphen and lowers the
            ' rest, so "jean-PIERRE" becomes "Jean-Pierre".
            For i = 0 To response.Length - 1
                TheChar = response(i)
                If i = 0 Then
                    TheChar = TheChar.ToUpper
                ElseIf response(i - 1) = " " Or response(i - 1) = "-" Then
                    TheChar = TheChar.ToUpper
                Else
                    TheChar = TheChar.ToLower
                End If
                MyStringBuilder.Append(TheChar)
            Next
            Prenom = MyStringBuilder.ToString()
            response2 = ShowRequest(Prenom & " " & GetText(52), GetText(117), GetText(70), GetText(13))
            If response2 = Nothing Or response2 = GetText(13) Or response2 = "Cancel" Then Exit Sub
            If response2 = GetText(117) Then ok = True Else If response2 = GetText(70) Then ok = False
            ' The builder is emptied so a refused first name is not appended to on the next pass.
            MyStringBuilder.Length = 0
        End While

        ' Non-breaking spaces go back to normal spaces so the name matches folder names.
        Student = Nom & " " & Prenom : Student = Student.Replace(ChrW(160), " ")
        If IO.Directory.Exists(saverep & language & "\" & CurrentYear & "\classes\" & ClassName & "\" & Student) Then
            ShowRequest(GetText(105), "&OK")
        Else
            CreatePassword()
        End If
    End Sub

    ''' <summary>
    ''' Polls for open classes; SetCursors and the list-click handlers switch this timer on and off.
    ''' </summary>
    Private Sub Timer_GetSubjects_Tick(sender As Object, e As EventArgs) Handles Timer_GetSubjects.Tick
        CheckOpenClasses()
    End Sub

    ''' <summary>
    ''' Sets the localized captions, puts the update.ini release number in the title bar and adds a
    ''' localized line above the video link text.
    ''' </summary>
    Private Sub SetButtons()
        Dim VersionNoX As String
        Dim p5 As New IniFile(Application.StartupPath & "\update.ini")
        VersionNoX = p5.GetString("Release", "CurrentNo", Nothing)
        Me.Text = "Médiacours - " & GetText(83) & " - " & VersionNoX
        Label_System.Text = GetText(64)
        Button_AddName.Text = GetText(3)
        Button_Quit.Text = GetText(82) : Button_Quit2.Text = GetText(82)
        Label_Click.Text = GetText(81)
        Label_Message.Text = GetText(67)
        Label_Message_Shadow.Width = Label_Message.Width : Label_Message_Shadow.Height = Label_Message.Height
        Button_OpenExercises.Text = GetText(91) : Button_Record.Text = GetText(134)
        Dim VideoLinkText As String = LinkLabel_Video.Text
        VideoLinkText = GetText(45) & vbCrLf & VideoLinkText
        LinkLabel_Video.Text = VideoLinkText
    End Sub

    Private Sub Label_Message_TextChanged(sender As Object, e As EventArgs) Handles Label_Message.TextChanged
        FitWrappedLines(sender)
    End Sub

    ''' <summary>
    ''' The first call after start (Tested False) makes the student test the microphone: record
    ''' controls appear and the list is disabled. Button_Record sets Tested and calls back here once
    ''' the test is done. The later call lists the class's .mdc files and moves to stage 2, but only
    ''' when at least one exists.
    ''' </summary>
    Private Sub GetExercises()
        If Tested = False Then
            LightOff.Show() : Button_Quit2.Show() : Button_Record.Show() : Button_Volume.Show()
            Button_Record.Enabled = True : ListBox_Subjects.Enabled = False
            Label_Click.Text = GetText(133)
            Button_Picture.Show() : Timer_Animation.Stop() : Bcounter = 0 : Timer_Label_Click.Start() : Me.Refresh()
            Exit Sub
        End If

        Dim ExerciseFile As String
        Dim Exercise As String

        Label_Click.Text = GetText(22)
        Dim ExerciseFiles() As String = IO.Directory.GetFiles(saverep & language & "\" & CurrentYear & "\classes\" & ClassName, "*.mdc")
        If Not ExerciseFiles.GetUpperBound(0) = -1 Then
            ListBox_Subjects.Items.Clear()
            For i As Integer = 0 To ExerciseFiles.GetUpperBound(0)
                ExerciseFile = ExerciseFiles(i).Trim
                Exercise = IO.Path.GetFileNameWithoutExtension(ExerciseFile) 'gets rid of path etc - does NOT handle filenames having more than one period '.'
                ListBox_Subjects.Items.Add(Exercise)
            Next i : ListDisplay = 2
            Label_Click.Text = GetText(22) & "..." : Button_AddName.Hide() : Button_OpenExercises.Show()
        End If
    End Sub

    Private Sub Button_OpenExercises_Click(sender As Object, e As EventArgs) Handles Button_OpenExercises.Click
        Teacher_Console.ShowExercises()
    End Sub

    ''' <summary>
    ''' Password files live under saverep &amp; CurrentYear, without the language folder, so they
    ''' form a tree separate from the student folders.
    ''' </summary>
    Private Function CheckPasswordExists()
        Dim response As Boolean

        If IO.File.Exists(saverep & CurrentYear & "\classes\" & ClassName & "\" & Student & "\" & "user.dat") Then response = True

        Return response
    End Function

    ''' <summary>
    ''' Returns True for a wrong password or a missing file and False for a match. The key uses
    ''' characters 1, 0, 4, 2 and 3 of the student name, so "ABCDE F" gives "BAECD"; names of four
    ''' characters or fewer use a fixed key. CreatePassword builds the key the same way, and both
    ''' must agree for stored passwords to match.
    ''' </summary>
    Private Function CheckForPassword()
        Dim response As Boolean
        If IO.File.Exists(saverep & CurrentYear & "\classes\" & ClassName & "\" & Student & "\" & "user.dat") Then
            Dim password, returnPassword, key As String
            returnPassword = ReadThisFile(saverep & CurrentYear & "\classes\" & ClassName & "\" & Student & "\" & "user.dat")
            If Not Student.Length > 4 Then key = "FALLBACK_KEY_PLACEHOLDER" Else key = Student(1) & Student(0) & Student(4) & Student(2) & Student(3)
            password = ShowAsk(GetText(80), GetText(13), , , True)
            ' A cancelled prompt still counts as a failure, but no wrong-password message is
            ' shown.
            If Not psEncrypt(password, key) = returnPassword Then response = True : If Not password = "Cancel" Then ShowRequest(GetText(106), "")
        Else 'no classes
            response = True
        End If

        Return response
    End Function

    ''' <summary>
    ''' If a password file already exists, this checks the password instead of setting a new one.
    ''' Otherwise it asks twice and repeats until both entries match, and a cancel at either prompt
    ''' stops everything. The encrypted password is then written to user.dat in the password tree
    ''' and the exercises are listed.
    ''' </summary>
    Private Sub CreatePassword()
        If CheckPasswordExists() = True Then
            If CheckForPassword() = False Then 'ask for password
                If Not IO.Directory.Exists(saverep & language & "\" & CurrentYear & "\classes\" & ClassName & "\" & Student) Then
                    IO.Directory.CreateDirectory(saverep & language & "\" & CurrentYear & "\classes\" & ClassName & "\" & Student)
                End If
                GetExercises()
            End If
            Exit Sub
        End If

        Dim response, returnPassword As String
        Dim ok As Boolean
        returnPassword = ""

        While ok = False
            ok = False : response = ShowAsk(GetText(78), GetText(13), , , True)
            If Not response = Nothing And Not response = "Cancel" Then
                returnPassword = response : response = ShowAsk(GetText(79), GetText(13), , , True)
                If Not response = Nothing And Not response = "Cancel" Then
                    If Not response = returnPassword Then
                        ShowRequest(GetText(123), "&OK") : ok = False : Continue While
                    End If
                    ok = True : Continue While
                End If
                returnPassword = Nothing : Exit While
            Else : returnPassword = Nothing : Exit While
            End If
        End While

        If Not returnPassword = Nothing Then
            If Not IO.Directory.Exists(saverep & language & "\" & CurrentYear & "\classes\" & ClassName & "\" & Student) Then
                ' The name is added to the visible list only when its folder is new, so existing
                ' students are not listed twice.
                ListBox_Subjects.Items.Add(Student) : ListBox_Subjects.Update()
                IO.Directory.CreateDirectory(saverep & language & "\" & CurrentYear & "\classes\" & ClassName & "\" & Student)
            End If

            Dim key As String
            If Student.Length > 4 Then key = Student(1) & Student(0) & Student(4) & Student(2) & Student(3) Else key = "FALLBACK_KEY_PLACEHOLDER"
            If Not IO.Directory.Exists(saverep & CurrentYear) Then IO.Directory.CreateDirectory(saverep & CurrentYear)
            If Not IO.Directory.Exists(saverep & CurrentYear & "\classes") Then IO.Directory.CreateDirectory(saverep & CurrentYear & "\classes")
            If Not IO.Directory.Exists(saverep & CurrentYear & "\classes\" & ClassName) Then IO.Directory.CreateDirectory(saverep & CurrentYear & "\classes\" & ClassName)
            IO.Directory.CreateDirectory(saverep & CurrentYear & "\classes\" & ClassName & "\" & Student)
            returnPassword = psEncrypt(returnPassword, key)
            WriteThisFile(saverep & CurrentYear & "\classes\" & ClassName & "\" & Student & "\" & "user.dat", returnPassword, False)
            GetExercises()
        End If
    End Sub

    Private Sub Button_AddName_MouseEnter(sender As Object, e As EventArgs) Handles Button_AddName.MouseEnter
        Label_Message_Shadow.BringToFront() : Label_Message.BringToFront() : Label_Message.Show() : Label_Message_Shadow.Show()
    End Sub

    Private Sub Button_AddName_MouseLeave(sender As Object, e As EventArgs) Handles Button_AddName.MouseLeave
        Label_Message.Hide() : Label_Message_Shadow.Hide()
    End Sub

    ''' <summary>
    ''' One-shot check after the splash. If the product name of capture device 0 differs from
    ''' DeviceMic in the volume INI on a system above WinVerNo 5, the recording process starts and a
    ''' warning names the device and window. The window with that title is then sent a close and the
    ''' application quits. Otherwise the form is made ready and polling starts through SetCursors.
    ''' </summary>
    Private Sub Timer_SetVol_Tick(sender As Object, e As EventArgs) Handles Timer_SetVol.Tick
        Dim x As Integer
        Timer_SetVol.Stop()
        Dim p2 As New IniFile(Application.StartupPath & "\MWA_Vol.ini")
        DeviceRequired = p2.GetString("Volume", "DeviceMic", Nothing)
        WaveIn = New NAudio.Wave.WaveIn()
        Dim TheCapPhoneName As String = Nothing
        If NAudio.Wave.WaveIn.DeviceCount > 0 Then TheCapPhoneName = NAudio.Wave.WaveIn.GetCapabilities(0).ProductName
        WaveIn.Dispose()

        If WinVerNo > 5 AndAlso Not TheCapPhoneName = DeviceRequired AndAlso WinVerNo > 5 Then
            Dim TheWindowText As String = p2.GetString("Volume", "VolWindowName", Nothing)
            Dim TheWindow As ManagedWinapi.Windows.SystemWindow
            Process_Win7Record.Start()
            Dim warning As String = GetText(187)

            warning = warning.Replace("$", DeviceRequired & "...")
            warning = warning.Replace("£", TheWindowText)
            ShowRequest(warning, , , , , 2)
            TheWindow = Nothing
            Dim allWindows As ManagedWinapi.Windows.SystemWindow() = ManagedWinapi.Windows.SystemWindow.AllToplevelWindows
            For x = 0 To allWindows.GetUpperBound(0)
                If allWindows(x).Title = TheWindowText Then
                    TheWindow = (allWindows(x)) : Exit For
                End If
            Next
            CloseStart = True
            Try
                If TheWindow IsNot Nothing Then TheWindow.SendClose()
                Me.Close() : Application.Exit()
            Catch ex As Exception
            End Try
        Else
            InputSet = True : SetCursors()
            ' Volume_Controls is shown at zero opacity and closed at once, so it opens and closes
            ' without being seen.
            Volume_Controls.Opacity = 0 : Volume_Controls.Show() : Volume_Controls.Close() : Volume_Controls.Opacity = 1
            InputSet = True : SetCursors()
        End If
    End Sub


#Region "License"
    Private Sub ReadLicense()
        Label_Title.Text = GetText(55)
        Dim EvicName, LicenseCode, LicenseName2, KeyToOpenFirstChar, KeyToOpenFirstChar64, NoFromNameFirstPartChar64, LicenseNoLine As String
        Dim LicenseLine As Char
        Dim BoxKey, KeyToOpenFirstPartChar64, FirstPartNoFromNameChar64, LicenseMax As Byte
        Dim TestLine As String = ReadThisFile(saverep & "branelio.cle")
        If TestLine = Nothing Then
            ShowRequest(GetText(51), "&OK")
            CloseStart = True : Me.Close()
        Else
            Dim ExamineList() As String = TestLine.Split(vbCrLf)

            NoFromNameFirstPartChar64 = ExamineList(2).Trim

            KeyToOpenFirstChar64 = ExamineList(1).Trim
            LicenseLine = KeyToOpenFirstChar64(3)
            BoxKey = BoxKeyFromBoxChar(LicenseLine)
            FirstPartNoFromNameChar64 = GetValueFromCharInLine(NoFromNameFirstPartChar64, 7)
            KeyToOpenFirstPartChar64 = GetValueFromCharInLine(NoFromNameFirstPartChar64, 5)

            EvicName = ExamineList(20).Trim
            KeyToOpenFirstChar = CodeFromNumber(6, BoxKey)
            EvicName = psDecrypt(EvicName, KeyToOpenFirstChar)

            If EvicName = "0" Then
                ShowRequest(GetText(51), "&OK")
                CloseStart = True : Me.Close()
            Else
                ' A character value of 3 gives 8, so line index 7 is read; a column value of 2
                ' starts the code at Substring index 1.
                FirstPartNoFromNameChar64 = FirstPartNoFromNameChar64 + 5
                LicenseNoLine = ExamineList(FirstPartNoFromNameChar64 - 1).Trim
                LicenseCode = LicenseNoLine.Substring(KeyToOpenFirstPartChar64 - 1, 5)

                If EvicName.Length < 5 Then
                    LicenseName2 = KeyToOpenFirstChar
                Else
                    LicenseName2 = EvicName(2) & EvicName(1) & EvicName(3) & EvicName(0) & EvicName(4)
                End If

                ' When the code is missing, FindStringExact returns -1, so LicenseMax becomes 0,
                ' which equals Nothing for a Byte and leads to the error path.
                LicenseMax = NumberFromCode(LicenseCode, BoxKey) + 1
                If Not LicenseMax = Nothing Then
                    MaxNo = LicenseMax
                    Label_Details.Text = GetText(56) & " " & EvicName & " " & GetText(44) & " " & LicenseMax & " " & GetText(100) & "."
                Else
                    ShowRequest(GetText(51), "&OK")
                    CloseStart = True : Me.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Four characters are paired to keys 1-3; any other character, including the last pair, gives
    ''' 4.
    ''' </summary>
    Private Function BoxKeyFromBoxChar(ByVal BoxChar As Char)
        Dim BoxKey As Byte
        If BoxChar = "8" Or BoxChar = "H" Then
            BoxKey = 1
        ElseIf BoxChar = "6" Or BoxChar = "L" Then
            BoxKey = 2
        ElseIf BoxChar = "2" Or BoxChar = "P" Then
            BoxKey = 3
        Else
            BoxKey = 4
        End If
        Return BoxKey
    End Function

    ''' <summary>
    ''' The character at zero-based index TheKeyChar maps, three characters per group, to 1-12 (for
    ''' example "N" gives 5). A character in no group returns 0.
    ''' </summary>
    Public Function GetValueFromCharInLine(ByVal TheLine As String, ByVal TheKeyChar As Byte)
        Dim theChar As String = TheLine(TheKeyChar)
        Dim AnsKey As Byte

        If theChar = "C" Or theChar = "L" Or theChar = "O" Then
            AnsKey = 1
        ElseIf theChar = "F" Or theChar = "H" Or theChar = "E" Then
            AnsKey = 2
        ElseIf theChar = "M" Or theChar = "0" Or theChar = "4" Then
            AnsKey = 3
        ElseIf theChar = "S" Or theChar = "7" Or theChar = "X" Then
            AnsKey = 4
        ElseIf theChar = "N" Or theChar = "B" Or theChar = "3" Then
            AnsKey = 5
        ElseIf theChar = "5" Or theChar = "Q" Or theChar = "9" Then
            AnsKey = 6
        ElseIf theChar = "D" Or theChar = "U" Or theChar = "8" Then
            AnsKey = 7
        ElseIf theChar = "1" Or theChar = "Y" Or theChar = "6" Then
            AnsKey = 8
        ElseIf theChar = "2" Or theChar = "Z" Or theChar = "G" Then
            AnsKey = 9
        ElseIf theChar = "A" Or theChar = "I" Or theChar = "W" Then
            AnsKey = 10
        ElseIf theChar = "J" Or theChar = "V" Or theChar = "T" Then
            AnsKey = 11
        ElseIf theChar = "P" Or theChar = "K" Or theChar = "R" Then
            AnsKey = 12
        End If

        Return AnsKey
    End Function

    ''' <summary>
    ''' BoxKey 1 uses ListBox4, 2 ListBox3, 3 ListBox1 and anything else ListBox2. The result is the
    ''' zero-based index of the exact match, or -1 when none matches.
    ''' </summary>
    Private Function NumberFromCode(ByVal TheCode As String, ByVal BoxKey As Byte)
        Dim AnsKey As Integer
        If BoxKey = 1 Then
            AnsKey = ListBox4.FindStringExact(TheCode)
        ElseIf BoxKey = 2 Then
            AnsKey = ListBox3.FindStringExact(TheCode)
        ElseIf BoxKey = 3 Then
            AnsKey = ListBox1.FindStringExact(TheCode)
        Else
            AnsKey = ListBox2.FindStringExact(TheCode)
        End If
        Return AnsKey
    End Function

    ''' <summary>
    ''' Reverse of NumberFromCode with the same BoxKey-to-list mapping; an index past the list's end
    ''' throws.
    ''' </summary>
    Private Function CodeFromNumber(ByVal TheNumber As Integer, ByVal BoxKey As Byte)
        Dim AnsKey As String
        If BoxKey = 1 Then
            AnsKey = ListBox4.Items(TheNumber)
        ElseIf BoxKey = 2 Then
            AnsKey = ListBox3.Items(TheNumber)
        ElseIf BoxKey = 3 Then
            AnsKey = ListBox1.Items(TheNumber)
        Else
            AnsKey = ListBox2.Items(TheNumber)
        End If
        Return AnsKey
    End Function

    ''' <summary>
    ''' The registry value is decrypted and read as a Windows file time. A date later than or equal
    ''' to now returns the date text, and a passed date returns "Fail;" plus the date. A value of
    ''' "0", or any error such as a missing or non-numeric value, returns "invalid".
    ''' </summary>
    Private Function CheckExpiryDate()

        Dim DateGiven1 As DateTime
        Dim DateGiven As DateTime
        Dim DateTemp As Long
        Dim Result As Integer
        Dim ReturnString As String

        'Locate reg key
        Try
            Dim regKey As String = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\AppID\{F0F96AF9-566E-4F75-963B-F407BD-7B3D33}", "UINF", Nothing)
            regKey = psDecrypt(regKey, "DECRYPTION_KEY_PLACEHOLDER")
            If Not regKey = "0" Then
                DateTemp = regKey 'convert registry key to date value
                DateGiven1 = Now() 'get present date
                DateGiven = DateTime.FromFileTime(DateTemp)
                Result = DateTime.Compare(DateGiven1, DateGiven)
                If Result < 0 Then ReturnString = DateGiven Else If Result = 0 Then ReturnString = DateGiven Else ReturnString = "Fail;" & DateGiven.ToString
            Else : ReturnString = "invalid"
            End If
        Catch ex As Exception
            ReturnString = "invalid"
        End Try
        Return ReturnString
    End Function
#End Region

    ''' <summary>
    ''' Any click on the splash pieces starts the program.
    ''' </summary>
    Private Sub ClickToStart_Click(sender As Object, e As EventArgs) Handles Label_ClickToStart.Click, Panel_Splash.Click, Panel_Splash_Shadow.Click, Label_Details.Click, Label_Title.Click, Label_Distribution.Click
        Proceed()
    End Sub

    ''' <summary>
    ''' The splash panels are disposed rather than hidden, then the label blink and the one-shot
    ''' microphone check in Timer_SetVol start.
    ''' </summary>
    Private Sub Proceed()
        Panel_Splash.Dispose() : Panel_Splash_Shadow.Dispose() : Me.Update()
        Bcounter = 0 : Label_Click.Show() : Timer_Label_Click.Start()
        Timer_SetVol.Enabled = True
    End Sub

    ''' <summary>
    ''' Besides the cursors, this switches on the animation and class polling, so no class list
    ''' appears before the microphone check passes.
    ''' </summary>
    Public Sub SetCursors()
        Me.Cursor = Cursors.Default
        Panel_Splash.Cursor = Cursors.Hand : Panel_Splash_Shadow.Cursor = Cursors.Hand : Label_Title.Cursor = Cursors.Hand
        Label_Details.Cursor = Cursors.Hand : Label_Distribution.Cursor = Cursors.Hand : Label_ClickToStart.Cursor = Cursors.Hand
        Timer_Animation.Enabled = True : Timer_GetSubjects.Enabled = True

    End Sub

    ''' <summary>
    ''' Keeps TheLeft/TheTop current; Transition also saves them.
    ''' </summary>
    Private Sub Start_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        TheLeft = Me.Left : TheTop = Me.Top
    End Sub

    ''' <summary>
    ''' Timer_CloseStarter ends the starter process shortly after the form appears.
    ''' </summary>
    Private Sub Start_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Timer_Animation.Start() : Timer_CloseStarter.Start()
    End Sub

    Private Sub Start_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        Me.Refresh()
    End Sub
#Region "Record and playback"
    Private Function InputIDFromName(ByVal Name As String)
        Dim Found As Boolean
        Dim DeviceNo As Integer = -1
        For x = 0 To NAudio.Wave.WaveIn.DeviceCount - 1
            If Name = NAudio.Wave.WaveIn.GetCapabilities(x).ProductName Then Found = True : DeviceNo = x : Exit For
        Next
        If Found = False Then DeviceNo = -1
        WaveIn.Dispose()
        Return DeviceNo
    End Function

    Public Sub BeginMonitoring(ByVal recordingDevice As Integer)
        WaveIn = New NAudio.Wave.WaveIn()
        WaveIn.DeviceNumber = recordingDevice
        WaveIn.Dispose()
    End Sub

#End Region
    Private Sub Button_Quit_Click(sender As Object, e As EventArgs) Handles Button_Quit.Click
        Me.Close()
    End Sub

    Private Sub Timer_CloseStarter_Tick(sender As Object, e As EventArgs) Handles Timer_CloseStarter.Tick
        Timer_CloseStarter.Stop()
        KillStarter()
    End Sub

    ''' <summary>
    ''' LightOn shows whether recording is under way. Stopping ends and plays back the recording,
    ''' marks the test done and calls GetExercises, which now lists exercises. Starting also arms
    ''' Timer_StopRecording, which stops the recording automatically through a simulated click.
    ''' </summary>
    Private Sub Button_Record_Click(sender As Object, e As EventArgs) Handles Button_Record.Click
        If LightOn.Visible = True Then
            Timer_StopRecording.Stop()
            Button_Record.Image = My.Resources.MIC_on
            Button_Record.Text = GetText(134)
            LightOn.Visible = False : Me.Update() : EndRecord() : PlayRecord()
            Tested = True
            ListBox_Subjects.Enabled = True
            Bcounter = 0 : Timer_Label_Click.Start()
            Label_Click.Text = GetText(22)
            GetExercises()
        Else
            Timer_Label_Click.Stop()
            Button_Record.Text = GetText(99)
            Button_Record.Image = My.Resources.MIC_paused
            LightOn.Visible = True
            Timer_StopRecording.Start() : StartRecord()
        End If
    End Sub


    ''' <summary>
    ''' Opens the volume dialog owned by this form so it stays above it.
    ''' </summary>
    Private Sub Button_Volume_Click(sender As Object, e As EventArgs) Handles Button_Volume.Click
        Volume_Controls.BackColor = Me.BackColor
        Volume_Controls.VolPic.BackgroundImage = My.Resources.Volume_Pink
        Volume_Controls.Button_Screen.Show() : Volume_Controls.Owner = Me : Volume_Controls.Show()
    End Sub

    ''' <summary>
    ''' Kills every running process with the starter's name; the load checks call it before showing
    ''' a fatal message.
    ''' </summary>
    Private Sub KillStarter()
        For Each p As Process In System.Diagnostics.Process.GetProcessesByName("BelvoTix_Starter2")
            p.Kill()
        Next
    End Sub

    Private Sub Button_Quit2_Click(sender As Object, e As EventArgs) Handles Button_Quit2.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel_Video_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_Video.LinkClicked
        ShowVideo()
    End Sub

    ''' <summary>
    ''' Uses the first two letters of DefaultLanguage, e.g. "ENGLISH" gives "EN", in the help page
    ''' name. The hourglass stays for one second while the browser opens.
    ''' </summary>
    Private Sub ShowVideo()
        Dim DefLanguage = DefaultLanguage(0) & DefaultLanguage(1)
        Using hg As New HourGlass
            Process.Start("https://help.example/Help/MDCS_" & DefLanguage & ".html#start")
            Sleep(1000)
        End Using
    End Sub

    ''' <summary>
    ''' One-shot: stops the test recording when its time runs out.
    ''' </summary>
    Private Sub Timer_StopRecording_Tick(sender As Object, e As EventArgs) Handles Timer_StopRecording.Tick
        Timer_StopRecording.Stop()
        Button_Record.PerformClick()
    End Sub

    ''' <summary>
    ''' Polls for a shutdown request file in this machine's folder. The file is deleted first so the
    ''' request is carried out once. CloseStart prevents the exit confirmation, and shutdown.exe -p
    ''' -f powers the machine off at once, forcing other programs to close.
    ''' </summary>
    Private Sub Timer_Shutdown_Tick(sender As Object, e As EventArgs) Handles Timer_Shutdown.Tick
        If IO.File.Exists(saverep & "machines\" & ComputerName & "\shutdown.ini") Then IO.File.Delete(saverep & "machines\" & ComputerName & "\shutdown.ini") : Timer_Shutdown.Stop() : CloseStart = True : Process.Start("shutdown.exe", "-p -f") 'Shutdown Windows
    End Sub
End Class
