''' <summary>
''' Module1's rules that the jobs rest on (issue 3): the texts GetText gives, the cipher of the
''' passwords, marks and teacher names, the exercise-field and time helpers, the encoder's end;
''' and the ini calls as Start_Load makes them on versions.ini (issue 4).
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ModuleTests
    ''' <summary>
    ''' This is the shared folder that NewSchool made for the test.
    ''' </summary>
    Private Folder As String

    <SetUp>
    Public Sub SetUp()
        Folder = NewSchool()
    End Sub

    <Test>
    Public Sub EachLanguageHasItsTextsWithTheirSecondItemsAndLineBreaks()
        Dim Expected As New Dictionary(Of String, String) From {
            {"FRANÇAIS", "&Oui"}, {"ENGLISH", "&Yes"}, {"ITALIANO", "&Sì"}, {"ESPAÑOL", "&Sí"}, {"DEUTSCH", "&Ja"}}
        For Each l As String In Expected.Keys
            ' Text 117 is checked in every language.
            DefaultLanguage = l
            Assert.That(GetText(117), [Is].EqualTo(Expected(l)))
        Next
        ' The loop ends on DEUTSCH, so this reads the German second item of text 9.
        Assert.That(GetText(9, 1), [Is].EqualTo("Zurück zur Startseite."))
        DefaultLanguage = "ENGLISH"
        Assert.That(GetText(9) & "|" & GetText(9, 1), [Is].EqualTo("&Back|Go back to the home page."))
        ' Text 67 comes with real line breaks and no "#" left in it.
        Assert.That(GetText(67), [Does].Contain(vbNewLine).And.Not.Contain("#"))
    End Sub

    <Test>
    Public Sub TheExercisesLanguageIsUsedWhenSetExceptForAnswerFileNames()
        ' language is the exercise's language. It is used only while UseLanguage is set, and a
        ' third argument of True keeps DefaultLanguage for answer file names.
        DefaultLanguage = "ENGLISH" : language = "FRANÇAIS"
        UseLanguage = False
        Assert.That(GetText(117), [Is].EqualTo("&Yes"))
        UseLanguage = True
        Assert.That(GetText(117), [Is].EqualTo("&Oui"))
        Assert.That(GetText(86, 0, True) & "|" & GetText(86), [Is].EqualTo("Recording|Enregistrement"))
        ' This resets UseLanguage so that later tests see the default.
        UseLanguage = False
    End Sub

    <Test>
    Public Sub UsEnglishSwapsTheBritishSpellings()
        DefaultLanguage = "ENGLISH"
        Dim British As String = GetText(51) & GetText(82, 1) & GetText(102) & GetText(187)
        DefaultLanguage = "ENGLISH_US"
        Dim American As String = GetText(51) & GetText(82, 1) & GetText(102) & GetText(187)
        ' ENGLISH_US changes exactly these four words in these texts and nothing else.
        Assert.That(American, [Is].EqualTo(British.Replace("licence", "license").Replace("programme", "program").Replace("Marks", "Grades").Replace("dialogue", "dialog")))
        Assert.That(American, [Is].Not.EqualTo(British))
    End Sub

    <Test>
    Public Sub TheCipherGivesBackTheTextOnlyWithItsKey()
        ' The same input with the same key gives the same cipher. A wrong key, Nothing or a string
        ' that is not a cipher decrypts to "0".
        Dim Secret As String = psEncrypt("Élève 14.5", "X1DUPON")
        Assert.That(psEncrypt("Élève 14.5", "X1DUPON"), [Is].EqualTo(Secret))
        Assert.That(psDecrypt(Secret, "X1DUPON"), [Is].EqualTo("Élève 14.5"))
        Assert.That(psDecrypt(Secret, "X1DUPOM"), [Is].EqualTo("0"))
        Assert.That(psDecrypt(Nothing, "X1DUPON"), [Is].EqualTo("0"))
        Assert.That(psDecrypt("not a cipher", "X1DUPON"), [Is].EqualTo("0"))
    End Sub

    <Test>
    Public Sub ExerciseFieldsTimesAndMarksReadAsTheFormsShowThem()
        ' restoreCRLF turns ¶ into a line break and "‚" into a comma. Running it again changes
        ' nothing.
        Dim Shown As String = restoreCRLF("Hello¶How are you‚ Sam?")
        Assert.That(Shown, [Is].EqualTo("Hello" & vbCrLf & "How are you, Sam?"))
        Assert.That(restoreCRLF(Shown), [Is].EqualTo(Shown))
        ' For example, 125 s is 2 min 5 s, which gives "02:05".
        Assert.That({SecondsToMinSec(0), SecondsToMinSec(59), SecondsToMinSec(125), SecondsToMinSec(600)}, [Is].EqualTo({"00:00", "00:59", "02:05", "10:00"}))
        Dim Lines(29) As String
        For i As Integer = 0 To 29 : Lines(i) = "" : Next
        Lines(8) = "M:3" : Lines(9) = "M:8" : Lines(19) = "M:6.5" : Lines(29) = "M:"
        Assert.That(GetSolHenTotal(Lines), [Is].EqualTo(CStr(14.5)))
    End Sub

    <Test>
    Public Sub TheEncodersEndIsReachedAlsoWhenItCannotRun()
        Using w As New NAudio.Wave.WaveFileWriter(Folder & "1.wav", New NAudio.Wave.WaveFormat(44100, 16, 1))
            ' 88200 zero bytes make one second of silent 16-bit mono audio at 44100 Hz.
            w.Write(New Byte(88199) {}, 0, 88200)
        End Using
        Dim Settings As String = Path.Combine(ProgramFolder, "Branelio.ini")
        ' The encoder is pointed at a path that does not exist, so the conversion cannot run.
        File.WriteAllText(Settings, File.ReadAllText(Settings).Replace("Encoder=lame", "Encoder=" & Folder & "no-encoder"))
        Try
            ' PercentDone starts at 50, so reading 100 afterwards shows the end was reached even
            ' though no MP3 was written.
            PercentDone = 50
            ConvertToMP3(Folder & "1.wav", Folder & "1.mp3")
            Assert.That(PercentDone, [Is].EqualTo(100))
            Assert.That(File.Exists(Folder & "1.mp3"), [Is].False)
        Finally
            ' This rewrites the settings with Encoder=lame for the tests that follow.
            WriteSettings(Folder)
        End Try
    End Sub

    <Test>
    Public Sub StartUpKeepsTheSharedVersionsFileInStepWithTheRelease()
        Dim Release As String = File.ReadAllLines(Path.Combine(ProgramFolder, "update.ini")).First(Function(l) l.StartsWith("CurrentNo=")).Substring(10)
        For Each Before As String In {Nothing, "3.0.0.0"}
            If Before IsNot Nothing Then File.WriteAllText(Folder & "versions.ini", "[Versions]" & vbCrLf & "MDCS=" & Before & vbCrLf)
            CloseStart = False
            Answer("&OK")
            Dim TheStart = Forms.Start
            TheStart.Show()
            Assert.That(WaitFor(Function() TheStart.IsDisposed), [Is].True)
            ' Major is the first character of the earlier version, or "2" when there was none. The
            ' expected entry is that character followed by six characters of the release, starting
            ' at its second character.
            Dim Major As String = If(Before, "2")(0)
            Assert.That(File.ReadAllText(Folder & "versions.ini"), [Does].Contain("MDCS=" & Major & Release.Substring(1, 6)))
        Next
    End Sub
End Class
