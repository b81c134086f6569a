' Stand-in for the teacher's program, a host that is not part of this project: on the teacher's
' computer it fills the school's shared folder that the student program reads (settings, the classes
' opened for a computer, exercises with their media, marked work) and commands the student computers
' through files in that folder. This stand-in does both for a demo:
'   Teacher.exe layout <SharedFolder> <ComputerName>
'       lays out a demo shared folder for the current school year (see notes/exercise-formats.md);
'   Teacher.exe pause|restart|shutdown <SharedFolder> <ComputerName>
'       drops pause.ini, restart.ini or shutdown.ini into <SharedFolder>/machines/<ComputerName>/.
' The teacher name in the .mdc files and the total in sol.hen are encrypted with the program's own
' Module1.psEncrypt. Module1's type initializer creates the program's dialog form, so this needs an X
' display (the start command's Xvfb, or xvfb-run). MP3 files are made by the LAME encoder (lame on PATH).
Module Program

    Const Language As String = "ENGLISH"
    Const ClassName As String = "Class1"
    Const Master As String = "MASTER"
    Const TeacherName As String = "SMITH"
    Const StudentName As String = "MARTIN Alice"

    Function Main(ByVal args() As String) As Integer
        If args.Length = 3 AndAlso args(0) = "layout" Then
            Layout(args(1), args(2))
        ElseIf args.Length = 3 AndAlso (args(0) = "pause" Or args(0) = "restart" Or args(0) = "shutdown") Then
            WriteText(IO.Path.Combine(args(1), "machines", args(2)), args(0) & ".ini", "")
        Else
            Console.Error.WriteLine("Usage: Teacher.exe layout|pause|restart|shutdown <SharedFolder> <ComputerName>")
            Return 1
        End If
        Return 0
    End Function

    Sub Layout(ByVal Share As String, ByVal Computer As String)
        ' The school year as Start.GetCurrentYear names it without month1.dat: it turns after August,
        ' so December 2026 is "2026_27" and March 2027 too.
        Dim Year1 As Integer = Date.Now.Year
        If Date.Now.Month <= 8 Then Year1 -= 1
        Dim CurrentYear As String = Year1 & "_" & ((Year1 + 1) Mod 100).ToString("00")

        ' "00" is the not-marked mark of the school's grade system (marks out of 20).
        WriteText(Share, "grade.dat", "00")
        WriteText(Share, "start.dat", Language)
        WriteText(IO.Path.Combine(Share, "machines", Computer), "master.dat", Master)
        WriteText(IO.Path.Combine(Share, "machines2", Master), Language & "_" & ClassName & ".opn", "")
        IO.Directory.CreateDirectory(IO.Path.Combine(Share, "users"))

        Dim Classes As String = IO.Path.Combine(Share, Language, CurrentYear, "classes", ClassName)
        Dim Teachers As String = IO.Path.Combine(Share, Language, "teachers", TeacherName)
        For Each Exercise As String In {"Greetings", "Station", "House"}
            WriteText(Classes, Exercise & ".mdc", BelvoTix.Module1.psEncrypt(TeacherName, "DECRYPTION_KEY_PLACEHOLDER"))
        Next

        ' Audio exercise: every trigger type 1 to 7, and documents in docs\.
        Dim Folder As String = IO.Path.Combine(Teachers, "Greetings")
        WriteText(Folder, "Greetings.jrd", MediaExercise("audio", "Greetings", "audio.mp3", 10000, 2, {
            "500,1,Listen to the greeting.¶Hello‚ how are you?,,",
            "1500,3,cue,1500,A cue sound plays.",
            "2500,2,1500,,Pause: say it silently.",
            "3500,6,question,2000,Answer the question after the beep.",
            "3700,4,3000,1,1",
            "5000,7,Repeat after me:¶Hello!,2000",
            "5500,4,3000,2,1",
            "8000,5,1,"}))
        MakeMp3(IO.Path.Combine(Folder, "audio.mp3"), 10, 220)
        MakeMp3(IO.Path.Combine(Folder, "cue.mp3"), 1, 880)
        MakeMp3(IO.Path.Combine(Folder, "question.mp3"), 1, 660)
        WriteText(IO.Path.Combine(Folder, "docs"), "vocabulary.txt", "hello - a greeting" & vbCrLf & "goodbye - said when leaving" & vbCrLf)

        ' Video exercise: the player stand-in times WAV and MP3 files only, so its media is a WAV.
        Folder = IO.Path.Combine(Teachers, "Station")
        WriteText(Folder, "Station.jrd", MediaExercise("video", "Station", "video.wav", 8000, 1, {
            "500,1,Watch the clip.¶Then write what you saw.,1000",
            "1000,5,1,10000",
            "3000,2,1500,,Short pause.",
            "4500,1,Now describe the clip aloud‚ then press Stop.,",
            "5000,4,,1,"}))
        MakeWav(IO.Path.Combine(Folder, "video.wav"), 8, 330)

        ' Image exercise: a picture item (observe, speak, write, all timed) and a web-document item
        ' (observe timed, speak untimed, no writing). No line break may follow the last item.
        Folder = IO.Path.Combine(Teachers, "House")
        WriteText(Folder, "House.jrd", String.Join(vbCrLf, {
            "Exercise 4.0.0.0 " & Language, "images", "", "House", "", "2,0", "2", "1", "files," & TeacherName & "\House\",
            "house.png,400‚300,,10,8,20,Look at the house.,Describe the house.,Write two sentences about the house.",
            "https://www.example.org/lesson.html,web,,10,xxxx,,Read the document.,Say what it is about‚ then press Next.,"}))
        Using Picture As New Bitmap(400, 300), g As Graphics = Graphics.FromImage(Picture)
            g.Clear(Color.LightSkyBlue)
            g.FillRectangle(Brushes.BurlyWood, 120, 130, 160, 130)
            g.FillPolygon(Brushes.Firebrick, {New Point(100, 130), New Point(200, 50), New Point(300, 130)})
            g.FillRectangle(Brushes.SaddleBrown, 185, 190, 30, 70)
            Picture.Save(IO.Path.Combine(Folder, "house.png"), Imaging.ImageFormat.Png)
        End Using
        MakeMp3(IO.Path.Combine(Folder, "house1.mp3"), 2, 523)
        MakeMp3(IO.Path.Combine(Folder, "house2.mp3"), 2, 587)
        MakeMp3(IO.Path.Combine(Folder, "lesson1.mp3"), 2, 659)

        ' One marked attempt of the video exercise (2 tasks), from yesterday: a written answer marked
        ' on sol.hen's line 9 and an oral answer on line 19, the total encrypted on line 0.
        Dim Attempt As Date = Date.Today.AddDays(-1).AddHours(10).AddMinutes(30)
        Folder = IO.Path.Combine(Classes, StudentName, "Station-02_" & Attempt.ToString("yyyy-MM-dd_HH-mm"))
        WriteText(Folder, "Writing 1.rtf", "{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\f0\fs24 I saw a train at the station.\par}")
        MakeMp3(IO.Path.Combine(Folder, "Recording 1.mp3"), 3, 440)
        Dim Sol(19) As String
        Sol(0) = BelvoTix.Module1.psEncrypt("14", "X1" & StudentName.Substring(0, 5))
        Sol(9) = "M:8"
        Sol(19) = "M:6"
        WriteText(Folder, "sol.hen", String.Join(vbCrLf, Sol))
        ' Start refuses an exercise whose attempt folder is under 50 minutes old.
        IO.Directory.SetCreationTime(Folder, Attempt)
        IO.Directory.SetLastWriteTime(Folder, Attempt)
    End Sub

    ' An audio or video exercise file: header lines 0 to 23 (the lines left empty are not read), then
    ' one line per trigger, then "#Objects".
    Function MediaExercise(ByVal Kind As String, ByVal Name As String, ByVal Media As String, ByVal Length As Integer, ByVal Dtype As Integer, ByVal Triggers() As String) As String
        Dim Lines As New List(Of String) From {
            "Exercise 4.0.0.0 " & Language & " Stretch=1", Kind, Name, "", "3,0", "2", Dtype,
            "media," & TeacherName & "\" & Name & "\" & Media, "files," & TeacherName & "\" & Name & "\",
            "", "", "", "", "", Length, "", "", Triggers.Length, Kind.ToUpper, "", "", "0", Length, "Objects"}
        Lines.AddRange(Triggers)
        Lines.Add("#Objects")
        Return String.Join(vbCrLf, Lines)
    End Function

    Sub WriteText(ByVal Folder As String, ByVal FileName As String, ByVal Contents As String)
        IO.Directory.CreateDirectory(Folder)
        IO.File.WriteAllText(IO.Path.Combine(Folder, FileName), Contents)
    End Sub

    ' A 44.1 kHz 16-bit mono WAV file: a tone of the given frequency.
    Sub MakeWav(ByVal FileName As String, ByVal Seconds As Integer, ByVal Frequency As Integer)
        Dim Samples As Integer = 44100 * Seconds
        Using w As New IO.BinaryWriter(IO.File.Create(FileName))
            w.Write("RIFF".ToCharArray) : w.Write(36 + Samples * 2) : w.Write("WAVEfmt ".ToCharArray) : w.Write(16)
            w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(44100) : w.Write(88200) : w.Write(CShort(2)) : w.Write(CShort(16))
            w.Write("data".ToCharArray) : w.Write(Samples * 2)
            For i As Integer = 0 To Samples - 1
                w.Write(CShort(3000 * Math.Sin(2 * Math.PI * Frequency * i / 44100)))
            Next
        End Using
    End Sub

    Sub MakeMp3(ByVal FileName As String, ByVal Seconds As Integer, ByVal Frequency As Integer)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FileName))
        Dim Wav As String = FileName & ".wav"
        MakeWav(Wav, Seconds, Frequency)
        Dim Encoder As New ProcessStartInfo("lame", "--quiet """ & Wav & """ """ & FileName & """") With {.UseShellExecute = False}
        Process.Start(Encoder).WaitForExit()
        IO.File.Delete(Wav)
    End Sub

End Module
