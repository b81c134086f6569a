''' <summary>
''' The forms' resources (issue 7): every form builds from its .resx, opens and closes; the
''' keyboards' buttons carry their characters; RecordingHelp's text lists keep their numbers.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class FormsTests

    <SetUp>
    Public Sub NewDay()
        NewSchool()
    End Sub

    ''' <summary>
    ''' Each of the program's forms (its default instances, as the code uses them) is built anew
    ''' from its resources, opens with its own Load code and closes with its own closing code.
    ''' Start is left to StartUpTests: it opens on the licence check, which closes it.
    ''' </summary>
    <Test>
    Public Sub EveryFormOpensAndCloses()
        Dim Opened As New List(Of String)
        MyExerciseFolder = Nothing : QuitExercise = False
        For Each p In Forms.GetType.GetProperties.Where(Function(x) GetType(Form).IsAssignableFrom(x.PropertyType) And x.PropertyType IsNot GetType(Start))
            p.SetValue(Forms, Nothing)
            Dim f As Form = p.GetValue(Forms)
            If TypeOf f Is WebTool Then CType(f, WebTool).AllowClose = True
            If TypeOf f Is Pad Then CType(f, Pad).NoConfirmation = True
            f.Show()
            Transitioning = True
            If f.Visible Then Opened.Add(f.Name)
            f.Close()
            Assert.That(f.Visible, [Is].False, f.Name)
        Next
        Transitioning = False
        Assert.That(Opened, [Is].EquivalentTo({"Audio_Video", "Exercise_Viewer", "Help", "Images", "Images2", "Keyboards", "LangTool", "Pad",
                                                "RecordingHelp", "Request", "Teacher_Console", "UserSelectList", "Volume_Controls", "WebTool"}))
    End Sub

    ''' <summary>
    ''' The exercise windows' text labels, built under the text rendering that My.Application sets,
    ''' hold every line of a one-line and a two-line text inside their border and padding (Mono
    ''' draws no line that does not fit whole).
    ''' </summary>
    <Test>
    Public Sub ExerciseTextLabelsHoldEveryLineOfTheirText()
        OnNewFormsUnderDefaultRendering({"Images", "Images2", "Audio_Video"},
            Sub(Name, f)
                Dim Label1 As Label = f.Controls.Find("Label1", True)(0)
                For Each Text As String In {"Look at the house.", "Listen to the greeting.¶Hello‚ how are you?"}
                    CallPrivate(f, "FitText", Text)
                    Dim Needed As Size = TextRenderer.MeasureText(Label1.Text, Label1.Font, New Size(Label1.ClientSize.Width - Label1.Padding.Horizontal, 0), TextFormatFlags.WordBreak)
                    Assert.That(Label1.ClientSize.Height - Label1.Padding.Vertical, [Is].AtLeast(Needed.Height), Name & ": " & Text)
                Next
            End Sub)
    End Sub

    ''' <summary>
    ''' Runs Check on each named form, new, under the text rendering that My.Application sets.
    ''' </summary>
    Private Sub OnNewFormsUnderDefaultRendering(Names As String(), Check As Action(Of String, Form))
        Application.SetCompatibleTextRenderingDefault(False)
        Try
            For Each Name As String In Names
                Dim p = Forms.GetType.GetProperty(Name)
                p.SetValue(Forms, Nothing)
                Check(Name, p.GetValue(Forms))
                p.SetValue(Forms, Nothing)
            Next
        Finally
            Application.SetCompatibleTextRenderingDefault(True)
        End Try
    End Sub

    ''' <summary>
    ''' Wrapping labels (AutoSize with a MaximumSize), under the text rendering that My.Application
    ''' sets, hold their text wrapped at their maximum width: RecordingHelp's pages, and the
    ''' exercise windows' hover hint after ShowInstructions3.
    ''' </summary>
    <Test>
    Public Sub WrappingLabelsHoldTheirTextWrappedAtTheirMaximumWidth()
        OnNewFormsUnderDefaultRendering({"RecordingHelp", "Images", "Audio_Video"},
            Sub(Name, f)
                If Name = "RecordingHelp" Then f.Show() Else CallPrivate(f, "ShowInstructions3", "Listen to the recording again, then answer the question.", 10, 10)
                Dim Names = If(Name = "RecordingHelp", Enumerable.Range(1, 10).Select(Function(i) "Label" & i).Concat(Enumerable.Range(1, 7).SelectMany(Function(i) {"Label_XP" & i, "Label_XR" & i})), {"Instructions"})
                For Each L As Label In Names.Select(Function(n) f.Controls.Find(n, True)(0))
                    ' The text drawn at the label's width takes as many lines as at its maximum width, and fits.
                    Using g = L.CreateGraphics()
                        Dim Lines = g.MeasureString(L.Text, L.Font, L.MaximumSize.Width - L.Width + L.ClientSize.Width).Height
                        Dim Here = g.MeasureString(L.Text, L.Font, L.ClientSize.Width).Height
                        Assert.That(Here, [Is].EqualTo(Lines), Name & "." & L.Name)
                        Assert.That(L.ClientSize.Height, [Is].AtLeast(Here), Name & "." & L.Name)
                    End Using
                Next
                f.Close()
            End Sub)
    End Sub

    <Test>
    Public Sub KeyboardButtonsCarryTheirCharactersOnTheirPanels()
        ' Two-letter names give their second letter; the others are named for their mark.
        Dim Marks As New Dictionary(Of String, String) From {
            {"ELGuillemet", "«"}, {"ERGuillemet", "»"}, {"ELICommas", ChrW(&H201C)}, {"ERICommas", ChrW(&H201D)}, {"IQMark", "¿"}, {"NQMark", "?"},
            {"IExclamation", "¡"}, {"NExclamation", "!"}, {"ILGuillemet", "«"}, {"IRGuillemet", "»"}, {"ILICommas", ChrW(&H201C)}, {"IRICommas", ChrW(&H201D)},
            {"DSS", "ß"}, {"DLICommas", ChrW(&H201E)}, {"DRICommas", ChrW(&H201C)}, {"DLSIComma", ChrW(&H201A)}, {"DRSIComma", ChrW(&H2018)}, {"DLGuillemet", "»"},
            {"DRGuillemet", "«"}, {"DLSGuillemet", "›"}, {"DRSGuillemet", "‹"}, {"FLGuillemet", "«"}, {"FRGuillemet", "»"},
            {"FCadratin", "—"}, {"FColon", ":"}, {"FSemicolon", ";"}, {"FQuestionMark", "?"}, {"FExclamationMark", "!"}}
        Dim K = Forms.Keyboards
        Dim Count As Integer = 0
        For Each Panel As Panel In {K.Panel_D, K.Panel_E, K.Panel_F, K.Panel_I}
            Dim Keys = Panel.Controls.OfType(Of Button).ToList
            For Each b In Keys
                Dim Expected As String = If(b.Name.Length = 2, Char.ToLower(b.Name(1)).ToString, Marks(b.Name))
                Assert.That(b.Text, [Is].EqualTo(Expected), b.Name)
                Assert.That(New Rectangle(Point.Empty, Panel.Size).Contains(b.Bounds), b.Name)
                Assert.That(Keys.Where(Function(o) o IsNot b AndAlso o.Bounds.IntersectsWith(b.Bounds)), [Is].Empty, b.Name)
            Next
            Assert.That(K.ClientSize.Width >= Panel.Width And K.ClientSize.Height >= Panel.Height, Panel.Name)
            Count += Keys.Count
        Next
        Assert.That(Count, [Is].EqualTo(60))
    End Sub

    <Test>
    Public Sub RecordingHelpListsKeepTheirNumbers()
        Dim R = Forms.RecordingHelp
        Dim Lists = {R.ListBox_FR, R.ListBox_EN, R.ListBox_IT, R.ListBox_ES, R.ListBox_DE}
        Dim Languages = {"FRANÇAIS", "ENGLISH", "ITALIANO", "ESPAÑOL", "DEUTSCH"}
        Dim Titles = {"Aide", "Help", "Aiuto", "Ayuda", "Hilfe"}
        For i As Integer = 0 To 4
            DefaultLanguage = Languages(i)
            Assert.That(Lists(i).Items(0), [Is].EqualTo(Languages(i)))
            Assert.That(Lists(i).Items.Count, [Is].EqualTo(R.ListBox_EN.Items.Count))
            ' Item 126 is the window's title.
            Assert.That(GetVolText(126), [Is].EqualTo(Titles(i)))
        Next
        DefaultLanguage = "ENGLISH"
    End Sub
End Class
