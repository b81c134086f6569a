Imports System.Runtime.InteropServices
Imports System.Text
Imports System.IO
Imports System.Text.Encoding

Module Module1
    Public Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer
    Public Declare Sub Sleep Lib "kernel32.dll" (ByVal WaitTime As Integer)
    Public Declare Auto Function SetForegroundWindow Lib "user32.dll" (ByVal Hwnd As IntPtr) As Boolean
    Public Declare Sub dmm_RegVolume Lib "dmm_volume.dll" (ByVal code As String)
    Public Declare Auto Function dmm_SetVolume Lib "dmm_volume.dll" (ByVal chanel As Integer, ByVal value As Integer) As Integer
    Public Declare Auto Function dmm_GetVolume Lib "dmm_volume.dll" (ByVal chanel As Integer) As Integer
    Public Declare Auto Function dmm_SetMute Lib "dmm_volume.dll" (ByVal chanel As Integer, ByVal value As Boolean) As Boolean
    Public Declare Auto Function dmm_GetMute Lib "dmm_volume.dll" (ByVal chanel As Integer) As Boolean
    Public Declare Auto Function dmm_SetSelect Lib "dmm_volume.dll" (ByVal chanel As Integer, ByVal value As Boolean) As Boolean
    Public Declare Auto Function dmm_GetSelect Lib "dmm_volume.dll" (ByVal chanel As Integer) As Boolean
    Public Declare Auto Function dmm_IsSoundCard Lib "dmm_volume.dll" () As Boolean
    Public Declare Function GetKeyState Lib "user32.dll" (ByVal nVirtKey As Integer) As Short

    ''' <summary>
    ''' One shared dialog instance is used by ShowAsk and ShowRequest. Captions, widths and
    ''' positions carry over between calls unless ResetDialogue sets them again.
    ''' </summary>
    Public Dialogue As New Request    'Create the dialog

    Public ComputerName As String

    Public DefaultLanguage As String

    Public saverep As String
    Public TakeNumber As Integer
    Public ScaleW As Double
    Public ScaleH As Double
    Public IsXP As Boolean
    Public ShutDown As Boolean

    Public language, ClassName, Student, CurrentYear, CurrentFolderName, MyExerciseFolder, FilesHome, ExName As String
    Public GradeSystem, DeviceRequired, OpenPersoFolder As String
    Public ProgDataFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
    Public TheSeparator As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    Public UseLanguage, CloseStart, QuitExercise, Tested, Replay, Transitioning, ToLeft As Boolean
    Public ExerciseStarted, ExerciseFinished, IsVideo, PlayerReady, CefInit, AMPlayerRun, ASPlayerRun, ISPlayerRun As Boolean
    Public WinVerNo, Attempts, Previews, Dtype, R2L, ActionCode, CharPos, LastWindowState, TheLeft, TheTop As Integer
    Public PercentDone As Integer
    Public RecStart, PauseStart, PauseLength As Long

    Public Function ScaleUp(ByVal Dimension As Integer, Optional ByVal IsHeight As Boolean = True) As Integer
        'Widescreen support
        If IsHeight = False Then
            ' Assigning a Double to an Integer rounds to the nearest value, with halves going to
            ' the even number. For example, 75 × 1.25 = 93.75 becomes 94.
            Dimension = Dimension * ScaleW
        Else
            Dimension = Dimension * ScaleH
        End If
        Return Dimension
    End Function
    Public Function GetText(ByVal LineNo As Integer, Optional ItemNo As Integer = 0, Optional IsDefaultLanguage As Boolean = False)
        Dim TheText As String = ""
        ' The exercise's language is used when it is on the list; answer-file names always use
        ' DefaultLanguage.
        Dim TheLanguage As String = DefaultLanguage
        If UseLanguage And Not IsDefaultLanguage Then TheLanguage = language
        ' Matches only these exact upper-case names with their accents. Any other language name
        ' returns "".
        If TheLanguage = "FRANÇAIS" Then
            TheText = Start.ListBox_FR.Items(LineNo)
        ElseIf TheLanguage = "ENGLISH" Then
            TheText = Start.ListBox_EN.Items(LineNo)
        ElseIf TheLanguage = "ITALIANO" Then
            TheText = Start.ListBox_IT.Items(LineNo)
        ElseIf TheLanguage = "ESPAÑOL" Then
            TheText = Start.ListBox_ES.Items(LineNo)
        ElseIf TheLanguage = "DEUTSCH" Then
            TheText = Start.ListBox_DE.Items(LineNo)
        ElseIf TheLanguage = "ENGLISH_US" Then
            ' US English reuses the English list and swaps spellings. Replace is case-sensitive,
            ' so each capitalised form needs its own entry.
            TheText = Start.ListBox_EN.Items(LineNo)
            TheText = TheText.Replace("Marking", "Grading")
            TheText = TheText.Replace("marking", "grading")
            TheText = TheText.Replace("Marks", "Grades")
            TheText = TheText.Replace("licence", "license")
            TheText = TheText.Replace("dialogue", "dialog")
            TheText = TheText.Replace("programme", "program")
        End If
        ' A list entry holds the items of its line separated by tabs.
        If TheText <> "" Then TheText = Split(TheText, vbTab)(ItemNo)
        ' "#" in a list entry marks a line break, so a literal "#" cannot be shown.
        TheText = TheText.Replace("#", vbNewLine)
        Return TheText
    End Function
    Public Function GetVolText(ByVal LineNo As Integer, Optional ItemNo As Integer = 0, Optional IsDefaultLanguage As Boolean = False)
        Dim TheText As String = ""
        If DefaultLanguage = "FRANÇAIS" Then
            TheText = RecordingHelp.ListBox_FR.Items(LineNo)
        ElseIf DefaultLanguage = "ITALIANO" Then
            TheText = RecordingHelp.ListBox_IT.Items(LineNo)
        ElseIf DefaultLanguage = "ESPAÑOL" Then
            TheText = RecordingHelp.ListBox_ES.Items(LineNo)
        ElseIf DefaultLanguage = "DEUTSCH" Then
            TheText = RecordingHelp.ListBox_DE.Items(LineNo)
        Else
            TheText = RecordingHelp.ListBox_EN.Items(LineNo)
        End If
        TheText = TheText.Replace("#", vbNewLine)
        ' The English list for this form uses "dialog", so only British English gets "dialogue".
        ' ENGLISH_US keeps the list spelling.
        If DefaultLanguage = "ENGLISH" Then
            TheText = TheText.Replace("dialog", "dialogue")
        End If
        Return TheText
    End Function
    Public Sub StartRecord()
        ' saverep must end with a path separator, because "machines\" is appended to it directly.
        If File.Exists(saverep & "machines\" & ComputerName & "\" & TakeNumber & ".wav") Then
            File.Delete(saverep & "machines\" & ComputerName & "\" & TakeNumber & ".wav")
        End If
        ' The old file for the current number is deleted first, then the number moves on, so the
        ' new take is saved under TakeNumber + 1. EndRecord and PlayRecord build the same path from
        ' TakeNumber, so nothing may change TakeNumber between StartRecord, EndRecord and PlayRecord.
        TakeNumber += 1
        ' The alias "nouveau" ties this open to the set, record, stop, save and close commands.
        ' The alias is only released by the close in EndRecord.
        mciSendString("open new type waveAudio alias nouveau buffer 6 wait", Nothing, 0, 0)
        ' The rates must agree: 44100 samples per second × 1 channel × 2 bytes = 88200 bytes per
        ' second, and alignment 2 is the bytes in one sample frame.
        mciSendString("set nouveau bitspersample 16 channels 1 samplespersec 44100 bytespersec 88200 alignment 2 wait", Nothing, 0, 0)
        ' Without "wait" this call returns at once and recording runs on until EndRecord stops the
        ' alias.
        mciSendString("record nouveau", Nothing, 0, 0)
    End Sub
    Public Sub EndRecord()
        Dim SaveCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        ' Recording must be stopped before saving. The close afterwards frees the alias so the
        ' next StartRecord can open it again.
        mciSendString("stop nouveau wait", Nothing, 0, 0)
        ' The file name is quoted, so a shared folder whose path has spaces still takes the save.
        mciSendString("save nouveau """ & saverep & "machines\" & ComputerName & "\" & TakeNumber & ".wav"" wait", Nothing, 0, 0)
        mciSendString("close nouveau wait", Nothing, 0, 0)
        Cursor.Current = SaveCursor
    End Sub
    Public Sub PlayRecord()
        ' WaitToComplete blocks the calling thread until playback ends.
        My.Computer.Audio.Play(saverep & "machines\" & ComputerName & "\" & TakeNumber & ".wav", AudioPlayMode.WaitToComplete)
    End Sub
    Public Function ShowAsk(ByVal Question As String, Optional ByVal ButtonText2 As String = "", Optional ByVal Answer As String = "", Optional ByVal ShowCheckBox As Boolean = False, Optional IsPassword As Boolean = False)
        ' Returns Nothing while the shared dialog is already showing, so a second caller cannot
        ' rebuild it underneath the first.
        If Dialogue.Visible Then Return Nothing
        ' Caps the label at 255 scaled pixels wide. The 10000 height is high enough that only the
        ' width limit matters in practice.
        Dim MaxSize As New Point(ScaleUp(255, False), ScaleUp(10000, True)) 'El tamaño especificado por el usuario
        ResetDialogue()
        Dialogue.Label1.MaximumSize = MaxSize
        Dialogue.TextBox1.Show()
        If IsPassword Then
            ' ChrW(9679) is the black circle "●" used to mask the password.
            Dialogue.TextBox1.PasswordChar = ChrW(9679)
        Else
            Dialogue.TextBox1.PasswordChar = ""
        End If
        Dialogue.Label1.Text = Question
        FitWrappedLines(Dialogue.Label1)
        ' Comparing a String to Nothing is also true for "", so an empty Answer leaves the box
        ' empty.
        If Not Answer = Nothing Then Dialogue.TextBox1.Text = Answer
        Dialogue.Button1.Text = "&OK"
        Dialogue.Button2.Show()
        If Not ButtonText2 = Nothing Then
            Dialogue.Button2.Text = ButtonText2
        Else
            Dialogue.Button2.Text = "&Cancel"
        End If
        Dialogue.Button3.Hide()
        Dim WidestButton As Integer
        If Dialogue.Button1.Width > Dialogue.Button2.Width Then
            WidestButton = Dialogue.Button1.Width
            Dialogue.Button2.Width = WidestButton
        Else
            WidestButton = Dialogue.Button2.Width
            Dialogue.Button1.Width = WidestButton
        End If
        ' Label1 already holds the question text, so its width here reflects that text.
        If Dialogue.Label1.Width > Dialogue.TextBox1.Width Then
            Dialogue.Width = Dialogue.Label1.Width + ScaleUp(30, False)
            Dialogue.Label1.Left = ScaleUp(15, False)
        Else
            Dialogue.Width = ScaleUp(290, False)
            Dialogue.Label1.Left = Dialogue.TextBox1.Left
        End If
        Dialogue.TextBox1.Show()
        Dialogue.Height = Dialogue.Label1.Height + ScaleUp(90, True) + Dialogue.Button1.Height + Dialogue.TextBox1.Height
        Dialogue.TextBox1.Top = Dialogue.Label1.Bottom + ScaleUp(15, True)
        Dialogue.Button1.Top = Dialogue.TextBox1.Bottom + ScaleUp(15, True)
        Dialogue.Button2.Top = Dialogue.TextBox1.Bottom + ScaleUp(15, True)
        If ShowCheckBox Then
            Dialogue.Height = Dialogue.Height + ScaleUp(15, True)
        Else
            Dialogue.CheckBox1.Hide()
        End If
        ' Button1 ends 7 px left of the centre and Button2 starts 15 px after it. Example with
        ' width 290 and buttons 75 wide: Button1Left = 145 - 7 - 75 = 63, so Button2.Left = 153.
        Dim Button1Left As Integer = Dialogue.Width / 2
        Button1Left = Button1Left - ScaleUp(7, False) - Dialogue.Button1.Width
        ' When the captions are too wide the question text is replaced by this message, but the
        ' dialog is still laid out and shown.
        If Button1Left < ScaleUp(5, False) Then
            Dialogue.Label1.Text = "ERROR: one or more captions too long."
        End If
        Dialogue.Button1.Left = Button1Left
        Dialogue.Button2.Left = Dialogue.Button1.Left + Dialogue.Button1.Width + ScaleUp(15, False)
        Dialogue.Button3.Left = Dialogue.Button2.Left + Dialogue.Button2.Width + ScaleUp(15, False)
        ' Preselects any preset answer so that typing replaces it.
        If Not Dialogue.TextBox1.Text = Nothing Then
            Dialogue.TextBox1.SelectionStart = 0
            Dialogue.TextBox1.SelectionLength = Dialogue.TextBox1.Text.Length
        End If
        If ShowCheckBox Then
            Dialogue.CheckBox1.Top = Dialogue.Button1.Bounds.Bottom + ScaleUp(15, True)
            Dialogue.CheckBox1.Show()
            Dialogue.Height += ScaleUp(50, True)
        End If
        Dialogue.ShowDialog()
        If Dialogue.DialogResult = Windows.Forms.DialogResult.OK Then
            Answer = Dialogue.TextBox1.Text
        ElseIf Dialogue.DialogResult = DialogResult.Yes Then
            Answer = "Cancel"
        Else
            Answer = "Cancel"
        End If
        ' The box is unticked here so the next use of the shared dialog starts clear.
        If Dialogue.CheckBox1.Checked Then
            Dialogue.CheckBox1.Checked = False
            Dialogue.CheckBox1.Hide()
            Answer += ";"
        End If
        Return Answer
    End Function
    Public Function ShowRequest(ByVal Question As String,
                            Optional ByVal text1 As String = "",
                            Optional ByVal text2 As String = "",
                            Optional ByVal text3 As String = "", _
                            Optional ByVal ShowCheckBox As Boolean = False,
                            Optional Custom As Byte = 0)
        ' Custom 1 places the dialog near the top-left corner and not topmost. Custom 2 centres it
        ' and keeps it topmost. Any other value centres it and leaves it not topmost.
        If Custom = 1 Then
            Dialogue.StartPosition = FormStartPosition.Manual
            Dialogue.Left = ScaleUp(20, False)
            Dialogue.Top = ScaleUp(20, True)
            Dialogue.TopMost = False
        ElseIf Custom = 2 Then
            Dialogue.StartPosition = FormStartPosition.CenterScreen
            Dialogue.TopMost = True
        Else
            Dialogue.StartPosition = FormStartPosition.CenterScreen
            Dialogue.TopMost = False
        End If
        ' Same guard as in ShowAsk. The position and TopMost settings above have already been
        ' applied by this point.
        If Dialogue.Visible Then Return Nothing
        ' Initialize the MaximumSize property of the first
        ' Label control with the size that we want.
        Dim MaxSize As New Point(ScaleUp(350, False), ScaleUp(10000, True)) 'El tamaño especificado por el usuario
        ResetDialogue()
        Dialogue.TextBox1.Hide()
        Dialogue.Label1.MaximumSize = MaxSize
        Dialogue.Label1.Text = Question
        FitWrappedLines(Dialogue.Label1)
        If Not text1 = Nothing Then
            Dialogue.Button1.Text = text1
        Else
            Dialogue.Button1.Text = "&OK"
        End If
        Dim button3shows As Boolean
        If Not text2 = Nothing Then
            Dialogue.Button2.Show()
            Dialogue.Button2.Text = text2
        Else
            Dialogue.Button2.Hide()
        End If
        If Not text3 = Nothing Then
            button3shows = True
            Dialogue.Button3.Show()
            Dialogue.Button3.Text = text3
        Else
            Dialogue.Button3.Hide()
        End If
        Dim WidestButton As Integer
        If Not button3shows Then
            If Dialogue.Button1.Width > Dialogue.Button2.Width Then
                WidestButton = Dialogue.Button1.Width
                Dialogue.Button2.Width = WidestButton
            Else
                WidestButton = Dialogue.Button2.Width
                Dialogue.Button1.Width = WidestButton
            End If
        Else
            ' These are strict comparisons, so when two buttons tie for widest, the widths are
            ' left as they are.
            If Dialogue.Button1.Width > Dialogue.Button2.Width And Dialogue.Button1.Width > Dialogue.Button3.Width Then
                WidestButton = Dialogue.Button1.Width
                Dialogue.Button2.Width = WidestButton
                Dialogue.Button3.Width = WidestButton
            ElseIf Dialogue.Button2.Width > Dialogue.Button1.Width And Dialogue.Button2.Width > Dialogue.Button3.Width Then
                WidestButton = Dialogue.Button2.Width
                Dialogue.Button1.Width = WidestButton
                Dialogue.Button3.Width = WidestButton
            ElseIf Dialogue.Button3.Width > Dialogue.Button1.Width And Dialogue.Button3.Width > Dialogue.Button2.Width Then
                WidestButton = Dialogue.Button3.Width
                Dialogue.Button1.Width = WidestButton
                Dialogue.Button2.Width = WidestButton
            End If
        End If
        ' Provisional positions, used only to measure the span of the visible buttons. The buttons
        ' are moved again once the dialog width is known.
        Dialogue.Button2.Left = Dialogue.Button1.Bounds.Right + ScaleUp(15, False)
        Dialogue.Button3.Left = Dialogue.Button2.Bounds.Right + ScaleUp(15, False)

        Dim RowLeft As Integer
        Dim RowRight As Integer
        If Not text3 = Nothing Then
            RowLeft = Dialogue.Button1.Left
            RowRight = Dialogue.Button3.Bounds.Right
        ElseIf Not text2 = Nothing Then
            RowLeft = Dialogue.Button1.Left
            RowRight = Dialogue.Button2.Bounds.Right
        Else
            RowLeft = Dialogue.Button1.Left
            RowRight = Dialogue.Button1.Bounds.Right
        End If
        Dialogue.Width = RowRight - RowLeft + ScaleUp(30, False)
        If Dialogue.Width < Dialogue.Label1.Width + 30 Then
            Dialogue.Width = Dialogue.Label1.Width + ScaleUp(30, False)
        End If
        Dim RowWidth As Integer = RowRight - RowLeft
        ' This centres the button row. Example with ScaleW = 1: span 170 and width 300 give Button1Left =
        ' 150 - 85 = 65.
        Dim Button1Left As Integer = Dialogue.Width / 2
        Dim HalfRowWidth As Integer = RowWidth / 2
        Button1Left = Button1Left - HalfRowWidth
        Dialogue.Button1.Left = Button1Left
        Dialogue.Button2.Left = Dialogue.Button1.Bounds.Right + ScaleUp(15, False)
        Dialogue.Button3.Left = Dialogue.Button2.Bounds.Right + ScaleUp(15, False)

        Dialogue.Label1.Left = (Dialogue.Width - Dialogue.Label1.Width) / 2
        Dialogue.Height = Dialogue.Label1.Height + ScaleUp(75, True) + Dialogue.Button1.Height
        Dialogue.Button1.Top = Dialogue.Label1.Bottom + ScaleUp(15, True)
        Dialogue.Button2.Top = Dialogue.Label1.Bottom + ScaleUp(15, True)
        Dialogue.Button3.Top = Dialogue.Label1.Bottom + ScaleUp(15, True)
        If ShowCheckBox Then
            Dialogue.CheckBox1.Top = Dialogue.Button1.Bounds.Bottom + ScaleUp(15, True)
            Dialogue.CheckBox1.Show()
            Dialogue.Height += ScaleUp(50, True)
        End If
        Dialogue.ShowDialog()
        Dim Answer As String
        ' The answer is the caption of the pressed button, including any "&" accelerator. Callers
        ' must compare against the text they passed in, e.g. "&OK". OK maps to Button1, Yes to
        ' Button2, No to Button3, and anything else to "Cancel".
        If Dialogue.DialogResult = Windows.Forms.DialogResult.OK Then
            Answer = Dialogue.Button1.Text
        ElseIf Dialogue.DialogResult = DialogResult.Yes Then
            Answer = Dialogue.Button2.Text
        ElseIf Dialogue.DialogResult = DialogResult.No Then
            Answer = Dialogue.Button3.Text
        Else
            Answer = "Cancel"
        End If
        ' A ticked check box adds ";" to the end of the answer, so callers must test for or strip
        ' that suffix. The box is unticked here so the next use of the shared dialog starts clear.
        If Dialogue.CheckBox1.Checked Then
            Dialogue.CheckBox1.Checked = False
            Dialogue.CheckBox1.Hide()
            Answer += ";"
        End If
        Return Answer
    End Function
    ''' <summary>
    ''' Restores the default captions and a 75 × 23 layout. The lefts of 15, 105 and 195 leave a 15
    ''' px gap between buttons.
    ''' </summary>
    Public Sub ResetDialogue()
        Dialogue.TextBox1.Text = Nothing
        Dialogue.Label1.Text = Nothing

        Dialogue.Button1.Text = "&Yes"
        Dialogue.Button1.Width = ScaleUp(75, False)
        Dialogue.Button1.Height = ScaleUp(23, True)
        Dialogue.Button1.Left = ScaleUp(15, False)
        Dialogue.Button1.Top = ScaleUp(90, True)

        Dialogue.Button2.Text = "&No"
        Dialogue.Button2.Width = ScaleUp(75, False)
        Dialogue.Button2.Height = ScaleUp(23, True)
        Dialogue.Button2.Left = ScaleUp(105, False)
        Dialogue.Button2.Top = ScaleUp(90, True)

        Dialogue.Button3.Text = "&Cancel"
        Dialogue.Button3.Width = ScaleUp(75, False)
        Dialogue.Button3.Height = ScaleUp(23, True)
        Dialogue.Button3.Left = ScaleUp(195, False)
        Dialogue.Button3.Top = ScaleUp(90, True)
    End Sub
    Public Function ReadThisFile(ByVal FileName As String, Optional IsDefault As Boolean = False)
        Dim data As String = ""
        Dim TheEncoding As System.Text.Encoding
        Try
            ' UTF-8 is the default; IsDefault switches to the system ANSI code page. This
            ' StreamReader constructor still honours a byte order mark if the file has one.
            If IsDefault = False Then TheEncoding = UTF8 Else TheEncoding = Encoding.Default
            Dim fs As New FileStream(FileName, FileMode.Open, FileAccess.Read)
            Dim s As New StreamReader(fs, TheEncoding)
            data = s.ReadToEnd()
            fs.Close()
            s.Close()
            Return data
        Catch e As IOException
            Return Nothing
        End Try
    End Function
    Public Function WriteThisFile(ByVal FileName As String, Optional Contents As String = "", Optional IsDefault As Boolean = False)
        Try
            ' Encoding.UTF8 writes a byte order mark at the start of the file; IsDefault switches
            ' to the system ANSI code page.
            Dim TheEncoding As System.Text.Encoding = UTF8
            If IsDefault Then TheEncoding = Encoding.Default
            ' The delete is required, because FileMode.CreateNew throws IOException when the file
            ' already exists.
            If File.Exists(FileName) Then File.Delete(FileName)
            Dim fs As New FileStream(FileName, FileMode.CreateNew, FileAccess.Write)
            Dim s As New StreamWriter(fs, TheEncoding)
            s.Write(Contents)
            s.Close()
            fs.Close()
            Return 1
        Catch e As IOException
            ShowRequest(GetText(31), "&OK")
            Return 0
        End Try
    End Function
    Public Function WriteThisFile2(ByVal FileName As String, Optional Contents As String = "")
        Try
            ' ASCII encoding writes any character above 127 as "?".
            Dim TheEncoding As System.Text.Encoding = ASCII
            If File.Exists(FileName) Then File.Delete(FileName)
            Dim fs As New FileStream(FileName, FileMode.CreateNew, FileAccess.Write)
            Dim s As New StreamWriter(fs, TheEncoding)
            s.Write(Contents)
            s.Close()
            fs.Close()
            Return 1
        Catch e As IOException
            ShowRequest(GetText(31), "&OK")
            Return 0
        End Try
    End Function
    Public Class IniFile
        ' API functions
        Private Declare Ansi Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Private Declare Ansi Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpstring As String, ByVal lpFileName As String) As Integer
        Private Declare Ansi Function GetPrivateProfileInt Lib "kernel32.dll" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
        ''' <summary>
        ''' This is WritePrivateProfileStringA again, declared with integer arguments so that zero
        ''' can be passed for section, key and value. With all three null, the call flushes the
        ''' cached file to disk.
        ''' </summary>
        Private Declare Ansi Function FlushPrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As Integer, ByVal lpKeyName As Integer, ByVal lpstring As Integer, ByVal lpFileName As String) As Integer
        ' Private Variables
        Private strFilename As String      ' Stores complete file and path
        ''' <summary>Create a new instance of a class based on an INI file.</summary>
        ''' <param name="Filename">The complete path and filename to your .INI file.</param>
        Public Sub New(ByVal Filename As String)
            strFilename = Filename
        End Sub
        ''' <summary>Get the complete path and filename of the .INI file.</summary>
        ''' <value>Filename and path or its empty if this class was created with out specifying a file.</value>
        Public ReadOnly Property FileName() As String
            Get
                Return strFilename
            End Get
        End Property
        ''' <summary>Get a String value from the .INI file.</summary>
        ''' <param name="Section">Section header (without square brackets).</param>
        ''' <param name="Key">Key to retrieve.</param>
        ''' <param name="Default">If the key is not found, this will be returned.</param>
        ''' <returns>Value is returned as a string.</returns>
        Public Function GetString(ByVal Section As String, ByVal Key As String, ByVal [Default] As String) As String
            ' Values longer than 255 characters come back truncated by the API.
            Dim sb As New StringBuilder(256)
            GetPrivateProfileString(Section, Key, [Default], sb, sb.Capacity, strFilename)
            ' Returns the buffer contents, which is Default when the key is missing.
            Return sb.ToString
        End Function
        ''' <summary>Get an Integer value from the .INI file.</summary>
        ''' <param name="Section">Section header (without square brackets).</param>
        ''' <param name="Key">Key to retrieve.</param>
        ''' <param name="Default">If the key is not found, this will be returned.</param>
        ''' <returns>Value is returned as an Integer.</returns>
        Public Function GetInteger(ByVal Section As String, ByVal Key As String, ByVal [Default] As Integer) As Integer
            ' A missing key returns Default.
            Return GetPrivateProfileInt(Section, Key, [Default], strFilename)
        End Function
        ''' <summary>Get a Boolean value from the .INI file.</summary>
        ''' <param name="Section">Section header (without square brackets).</param>
        ''' <param name="Key">Key to retrieve.</param>
        ''' <param name="Default">If the key is not found, this will be returned.</param>
        ''' <returns>Value is returned as a Boolean.</returns>
        ''' <remarks>Nonzero numbers are returned as True, anything else is returned as False.</remarks>
        Public Function GetBoolean(ByVal Section As String, ByVal Key As String, ByVal [Default] As Boolean) As Boolean
            Return (GetPrivateProfileInt(Section, Key, CInt([Default]), strFilename) <> 0)
        End Function
        ''' <summary>Write any String value to the .INI file.</summary>
        ''' <param name="Section">Section header (without square brackets).</param>
        ''' <param name="Key">Key to update.</param>
        ''' <param name="Value">Key's contents.</param>
        ''' <remarks>Section will be created if it doesn't exist.</remarks>
        Public Sub WriteString(ByVal Section As String, ByVal Key As String, ByVal Value As String)
            WritePrivateProfileString(Section, Key, Value, strFilename)
            Flush()
        End Sub
        ''' <summary>Write any Integer value to the .INI file.</summary>
        ''' <param name="Section">Section header (without square brackets).</param>
        ''' <param name="Key">Key to update.</param>
        ''' <param name="Value">Key's contents.</param>
        ''' <remarks>Section will be created if it doesn't exist.</remarks>
        Public Sub WriteInteger(ByVal Section As String, ByVal Key As String, ByVal Value As Integer)
            WriteString(Section, Key, CStr(Value))
            Flush()
        End Sub
        ''' <summary>Write any Boolean value to the .INI file.</summary>
        ''' <param name="Section">Section header (without square brackets).</param>
        ''' <param name="Key">Key to update.</param>
        ''' <param name="Value">Key's contents.</param>
        ''' <remarks>Section will be created if it doesn't exist.</remarks>
        Public Sub WriteBoolean(ByVal Section As String, ByVal Key As String, ByVal Value As Boolean)
            ' CInt(True) is -1, so True is written as "-1". GetBoolean treats any nonzero value as
            ' True, so the two methods agree.
            WriteString(Section, Key, CStr(CInt(Value)))
            Flush()
        End Sub
        ' Private Function to flush the .INI file to disk
        Private Sub Flush()
            'Stores all the cache in the specified .INI
            FlushPrivateProfileString(0, 0, 0, strFilename)
        End Sub
    End Class
    ''' <summary>
    ''' Meant for a Using block. The wait cursor is shown on construction and cleared on Dispose.
    ''' Nested instances share one flag, so the inner Dispose clears it for the outer one.
    ''' </summary>
    Public Class HourGlass
        Implements IDisposable

        <DllImport("user32.dll")> _
        Private Shared Function SendMessage(ByVal hWnd As IntPtr, _
                                            ByVal msg As Integer, _
                                            ByVal wp As IntPtr, _
                                            ByVal lp As IntPtr) As IntPtr
        End Function


        Public Shared Property Enabled() As Boolean
            Get
                Return Windows.Forms.Application.UseWaitCursor
            End Get
            Set(ByVal value As Boolean)
                Const WM_SETCURSOR As Integer = &H20
                ' Returns early when nothing changes, so no extra WM_SETCURSOR is sent.
                If value = Application.UseWaitCursor Then Return
                Application.UseWaitCursor = value
                Dim f As Form = Form.ActiveForm
                If (Not f Is Nothing) AndAlso f.Handle <> IntPtr.Zero Then
                    ' lParam 1 is the HTCLIENT hit-test code. Sending WM_SETCURSOR makes the
                    ' active form redraw the cursor now rather than on the next mouse move.
                    SendMessage(f.Handle, WM_SETCURSOR, _
                                f.Handle, CType(1, IntPtr))
                End If
            End Set
        End Property

        Public Sub New()
            Enabled = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Enabled = False
        End Sub
    End Class
    Public Sub LoadXML()
        ' texts.xml holds, for each language, one Line per text number with its items; a list
        ' entry keeps the items of a line separated by tabs, at the index of its number.
        Dim Texts As XDocument = XDocument.Parse(ReadThisFile(Application.StartupPath & "\texts.xml"))
        For Each Lang As XElement In Texts.Root.<Language>
            Dim TheList As ListBox = Nothing
            Select Case Lang.@Name
                Case "FRANÇAIS" : TheList = Start.ListBox_FR
                Case "ENGLISH" : TheList = Start.ListBox_EN
                Case "ITALIANO" : TheList = Start.ListBox_IT
                Case "ESPAÑOL" : TheList = Start.ListBox_ES
                Case "DEUTSCH" : TheList = Start.ListBox_DE
            End Select
            TheList.Items.Clear()
            For Each TheLine As XElement In Lang.<Line>
                TheList.Items.Add(String.Join(vbTab, TheLine.<Item>.Select(Function(x) x.Value)))
            Next
        Next
    End Sub
    Public Function LanguageIsOnList() As Boolean
        Return language = "FRANÇAIS" Or language = "ENGLISH" Or language = "ITALIANO" Or language = "ESPAÑOL" Or language = "DEUTSCH"
    End Function
    ''' <summary>
    ''' A check number drawn from the text and the key comes first, then each byte of the text
    ''' shifted by the key's bytes in turn, all in hexadecimal so that the result fits in a text
    ''' file. psDecrypt returns "0" when the check does not match, as with a wrong key.
    ''' </summary>
    Public Function psEncrypt(ByVal Text As String, ByVal Key As String)
        Dim Data() As Byte = UTF8.GetBytes(Text & "")
        Dim KeyBytes() As Byte = UTF8.GetBytes("k" & Key)
        Dim Result As New StringBuilder(CipherCheck(Data, KeyBytes).ToString("X4"))
        For i As Integer = 0 To Data.Length - 1
            Result.Append(((CInt(Data(i)) + KeyBytes(i Mod KeyBytes.Length) + i) Mod 256).ToString("X2"))
        Next
        Return Result.ToString
    End Function
    Public Function psDecrypt(ByVal Text As String, ByVal Key As String)
        Text = (Text & "").Trim
        If Text.Length < 4 Or Text.Length Mod 2 = 1 Then Return "0"
        Dim KeyBytes() As Byte = UTF8.GetBytes("k" & Key)
        Dim Data((Text.Length - 4) \ 2 - 1) As Byte
        Try
            For i As Integer = 0 To Data.Length - 1
                Data(i) = (Global.System.Convert.ToInt32(Text.Substring(4 + i * 2, 2), 16) - KeyBytes(i Mod KeyBytes.Length) - i Mod 256 + 512) Mod 256
            Next
            If Global.System.Convert.ToInt32(Text.Substring(0, 4), 16) <> CipherCheck(Data, KeyBytes) Then Return "0"
        Catch ex As FormatException
            Return "0"
        End Try
        Return UTF8.GetString(Data)
    End Function
    Private Function CipherCheck(ByVal Data() As Byte, ByVal KeyBytes() As Byte) As Integer
        Dim Check As Integer = 7
        For i As Integer = 0 To Data.Length - 1
            Check = (Check * 31 + Data(i)) Mod 65521
        Next
        For i As Integer = 0 To KeyBytes.Length - 1
            Check = (Check * 37 + KeyBytes(i)) Mod 65521
        Next
        Return Check
    End Function
    Public Sub PauseRecord()
        mciSendString("pause nouveau", Nothing, 0, 0)
    End Sub
    Public Sub ResumeRecord()
        mciSendString("resume nouveau", Nothing, 0, 0)
    End Sub
    ''' <summary>
    ''' Runs the encoder (Branelio.ini [Settings] Encoder, else lame.exe beside the program) on the
    ''' WAV file and follows its progress lines in PercentDone, which ends at 100 in any case.
    ''' </summary>
    Public Sub ConvertToMP3(ByVal WavPath As String, ByVal Mp3Path As String)
        PercentDone = 0
        Dim p As New IniFile(Application.StartupPath & "\Branelio.ini")
        Dim Encoder As New Process
        Encoder.StartInfo.FileName = p.GetString("Settings", "Encoder", Application.StartupPath & "\lame.exe")
        ' The encoder is another program, so it gets the paths with this system's separator.
        Encoder.StartInfo.Arguments = """" & WavPath.Replace("\", Path.DirectorySeparatorChar) & """ """ & Mp3Path.Replace("\", Path.DirectorySeparatorChar) & """"
        Encoder.StartInfo.UseShellExecute = False
        Encoder.StartInfo.CreateNoWindow = True
        Encoder.StartInfo.RedirectStandardError = True
        Dim ProgressLine As New RegularExpressions.Regex("(\d+)/(\d+)\s+\((\d+)%\)\|\s*(\S+)/\s*(\S+)\|\s*(\S+)/\s*(\S+)\|\s*([\d.]+)x\|\s*(\S+)")
        Try
            Encoder.Start()
            ' The progress line is rewritten after each carriage return.
            Dim TheLine As New StringBuilder
            Dim c As Integer = Encoder.StandardError.Read()
            Do Until c = -1
                If c = 13 Or c = 10 Then
                    Dim m As RegularExpressions.Match = ProgressLine.Match(TheLine.ToString)
                    If m.Success Then PercentDone = New LameProgress(m).PercentDone
                    TheLine.Length = 0
                Else
                    TheLine.Append(ChrW(c))
                End If
                c = Encoder.StandardError.Read()
            Loop
            Encoder.WaitForExit()
        Catch ex As ComponentModel.Win32Exception
        End Try
        PercentDone = 100
    End Sub
    Public Sub ClearMyFile()
        ' Removes this computer's login marker, which tells other computers whom it holds.
        If Not Directory.Exists(saverep & "users") Then Exit Sub
        For Each MyFile As String In Directory.GetFiles(saverep & "users", ComputerName & "-*.nin")
            File.Delete(MyFile)
        Next
    End Sub
    Public Function RandomNumber(ByVal Max As Integer) As Integer
        Static Generator As New Random
        Return Generator.Next(Max)
    End Function
    Public Function SecondsToMinSec(ByVal Seconds As Integer) As String
        Return Format(Seconds \ 60, "00") & ":" & Format(Seconds Mod 60, "00")
    End Function
    ''' <summary>
    ''' Exercise files are split into lines and comma-separated fields, so a field writes a line
    ''' break as "¶" and a comma as "‚" (low quotation mark); this gives the text to display.
    ''' </summary>
    Public Function restoreCRLF(ByVal Text As String) As String
        Return Text.Replace("¶", vbCrLf).Replace("‚", ",")
    End Function
    ''' <summary>
    ''' Keeps a wrapping label (AutoSize, with a MaximumSize) at least its text's size wrapped inside
    ''' its MaximumSize and border, so that Mono shows every line.
    ''' </summary>
    Public Sub FitWrappedLines(ByVal TheLabel As Label)
        TheLabel.UseCompatibleTextRendering = True
        TheLabel.MinimumSize = Nothing
        TheLabel.MinimumSize = TheLabel.GetPreferredSize(TheLabel.MaximumSize - TheLabel.Size + TheLabel.ClientSize)
    End Sub
    Public Function RecNameFromImageName(ByVal Name As String) As String
        ' The prompt sounds are named after the picture or web page, without its folders, address
        ' and extension.
        Dim Parts() As String = Name.Trim.Split("\"c, "/"c)
        Return Path.GetFileNameWithoutExtension(Parts(Parts.GetUpperBound(0)))
    End Function
    Public Function GetSolHenTotal(ByVal Lines() As String) As String
        ' sol.hen holds a mark on lines 9, 19, 29, ..., after two leading characters.
        Dim Total As Double = 0
        For i As Integer = 9 To Lines.GetUpperBound(0) Step 10
            If Lines(i).Trim.Length > 2 Then Total += Val(Lines(i).Trim.Substring(2))
        Next
        Return CStr(Total)
    End Function
    Public Sub ShowLanguageTools()
        ' The address of each language's web tools is a setting: Branelio.ini [LangTools].
        Dim TheLanguage As String = DefaultLanguage
        If UseLanguage Then TheLanguage = language
        Dim p As New IniFile(Application.StartupPath & "\Branelio.ini")
        LangTool.Show()
        LangTool.Timer_Progress.Enabled = True
        LangTool.WebBrowser1.Navigate(p.GetString("LangTools", TheLanguage, "about:blank"))
    End Sub

End Module
