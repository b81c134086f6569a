''' <summary>The start as the program joins it: Start_Load with its settings and shared folder.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class StartUpTests

    ''' <summary>Starts the program and checks that it shows the one text, then closes.</summary>
    Private Sub StartShows(Expected As Func(Of String))
        LoadXML()
        Dim Text As String = Expected()
        CloseStart = False
        Answer("&OK")
        Dim TheStart = Forms.Start
        TheStart.Show()
        WaitFor(Function() TheStart.IsDisposed Or Not TheStart.Visible, 5)
        Assert.That(CloseStart, [Is].True)
        Assert.That(Shown, [Is].EqualTo({Text}))
    End Sub

    <Test>
    Public Sub TheLicenceCheckRefusesWithoutALicenceOrTrial()
        Dim Folder As String = NewSchool()
        StartShows(Function() ":-(")
        Assert.That(saverep, [Is].EqualTo(Folder))
    End Sub

    <Test>
    Public Sub EachStartUpErrorShowsItsOwnText()
        Dim Folder As String = NewSchool()
        WriteSettings(Nothing)
        StartShows(Function() GetText(183))
        WriteSettings(Folder & "missing/")
        StartShows(Function() GetText(103))
        File.Delete(Folder & "grade.dat")
        WriteSettings(Folder)
        StartShows(Function() GetText(2, 1))
        File.WriteAllText(Folder & "grade.dat", "00")
        WriteSettings(Folder, Nothing)
        StartShows(Function() GetText(40))
    End Sub
End Class
