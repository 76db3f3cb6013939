Imports System.IO

''' <summary>Jobs 3 to 10 and 14 to 16: the buttons of the main window, Form1.</summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Drops the lines left by earlier tests.
    ''' </summary>
    Public Sub New()
        Said()
    End Sub

    <Fact>
    Public Sub DoubleClickOnPeedyOpensTheWindowAndSystemTrayHidesIt()
        ' The window is hidden first, so Visible afterwards shows that the double-click opened it.
        ' A Down with Clicks = 2 leaves the left-button press flag off, so Up starts no click
        ' timer and only DblClick is raised.
        Main.Hide()
        Mouse("Down", 2)
        Mouse("DoubleClick", 2)
        Mouse("Up", 2)

        Assert.Contains("Peedy: Opening my program...", Said())
        Assert.True(Main.Visible)
        Click(Main.Button1)
        Assert.False(Main.Visible)
    End Sub

    <Fact>
    Public Sub ShowAndHideReachPeedy()
        Click(Main.Button5)
        Assert.False(Peedy.Visible)
        Click(Main.Button4)
        Assert.True(Peedy.Visible)
        Assert.Equal({"Peedy hides", "Peedy shows"}, Said())
    End Sub

    <Fact>
    Public Sub StopButtonStopsPeedy()
        Click(Main.Button3)
        Assert.Equal({"Peedy stops"}, Said())
    End Sub

    <Fact>
    Public Sub ChangeNameSavesItAndPeedyUsesIt()
        ' The current folder is the harness's working folder, where name.txt starts as Ann.
        Dim file = Path.Combine(Directory.GetCurrentDirectory(), "name.txt")
        Main.TextBox1.Text = "Bo"
        Click(Main.Button6)
        Try
            Assert.Equal("Bo", IO.File.ReadAllText(file))
            Assert.NotEmpty(Remark(Main, ", Bo!"))
        Finally
            ' Runs even when an assertion fails, and puts back the name "Ann" that other tests
            ' expect in remarks.
            Main.TextBox1.Text = "Ann"
            Click(Main.Button6)
        End Try
    End Sub

    <Fact>
    Public Sub TellJokeSaysARiddleAndItsAnswer()
        Click(Main.Button13)
        Dim lines = Said()
        ' A riddle and its answer are spoken, then the Pleased animation plays last.
        Assert.Equal(3, lines.Length)
        Assert.All(lines.Take(2), Sub(l) Assert.StartsWith("Peedy: ", l))
        Assert.Equal("Peedy plays Pleased", lines(2))
    End Sub

    <Fact>
    Public Sub TellFactSaysOneFact()
        Click(Main.Button17)
        ' Exactly one printed line must be a speech line longer than 40 characters.
        Assert.Single(Said(), Function(l) l.StartsWith("Peedy: ") AndAlso l.Length > 40)
    End Sub

    <Fact>
    Public Sub ReadTabReadsTheText()
        Click(Main.Button21)
        ' Button21 moves to the second tab; Click then selects the tab that holds Button2 before
        ' pressing it.
        Assert.Same(Main.TabPage2, Main.TabControl1.SelectedTab)
        Main.RichTextBox1.Text = "Read this aloud."
        Click(Main.Button2)
        Assert.Equal({"Peedy: Read this aloud."}, Said())
    End Sub

    <Fact>
    Public Sub ReadClipboardReadsItsText()
        My.Computer.Clipboard.SetText("Copied words.")
        Click(Main.Button7)
        Assert.Equal({"Peedy: Copied words."}, Said())
    End Sub

    <Fact>
    Public Sub PlaySoundPlaysTheFileOrSaysTheError()
        Main.TextBox2.Text = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "silence.wav")
        Click(Main.Button14)
        Assert.Equal({"Peedy: Here goes.", "Peedy plays Idle3_3", "Peedy stops"}, Said())

        ' NewFolder() with no argument makes an empty folder, so the file cannot exist; only the
        ' start of the third line is checked.
        Main.TextBox2.Text = Path.Combine(NewFolder(), "missing.wav")
        Click(Main.Button14)
        Dim lines = Said()
        Assert.StartsWith("Peedy: Either that file doesn't exist or I couldn't play it.", lines(2))

        Click(Main.Button15)
        Assert.Equal({"Peedy stops"}, Said())
    End Sub

    <Fact>
    Public Sub BrowserGoesThereWithPeedy()
        Click(Main.Button19)
        Dim controls = Opened(Of Form6)()
        ' The name is qualified to tell the program's form from the Windows Forms control of the
        ' same name.
        Dim browser = Opened(Of Brasafen.WebBrowser)()
        controls.TextBox1.Text = "about:blank"
        controls.Button4.PerformClick()
        controls.Button1.PerformClick()
        controls.Button2.PerformClick()
        controls.Button3.PerformClick()
        Assert.Equal({"Peedy plays Searching", "Peedy: I'm on it!"}, Said())

        ' Mono has no browser engine, so the finished page is raised by hand.
        Dim completed = GetType(Windows.Forms.WebBrowser).GetMethod("OnDocumentCompleted", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' The method is protected, so it is reached through reflection.
        completed.Invoke(browser.WebBrowser1, {New WebBrowserDocumentCompletedEventArgs(New Uri("about:blank"))})
        controls.Close()
        browser.Close()
        Assert.Equal({"Peedy stops", "Peedy: Found it!"}, Said())
    End Sub

    <Fact>
    Public Sub AboutBoxShowsNameAndVersionAndCloses()
        Click(Main.Button16)
        Dim about = Opened(Of AboutBox1)()
        Assert.Contains("Brasafen", about.Label1.Text)
        ' The expected version is read from Form1's assembly, the same value the About box takes
        ' from My.Application.Info.
        Assert.Contains("Version " & GetType(Form1).Assembly.GetName().Version.ToString(), about.Label1.Text)
        about.OKButton.PerformClick()
        ' OKButton closes the form, and the closed form is disposed.
        Assert.True(about.IsDisposed)
    End Sub
End Class
