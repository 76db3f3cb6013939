Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once as My.Application does: Form1's default instance, shown in a working
''' folder where intro.txt is "Yes" and name.txt holds "Ann". It keeps what the Agent stand-in
''' prints, answers every name box with "Ann", and handles the mouse on the character's window.
''' </summary>
Module Harness
    Private ReadOnly printed As New StringWriter
    Private ReadOnly nameBoxTimer As New Timer With {.Interval = 100}
    Public ReadOnly Main As Form1
    Public ReadOnly StartSaid As String()
    Public ReadOnly Peedy As Form

    Sub New()
        Console.SetOut(printed)
        AddHandler nameBoxTimer.Tick, AddressOf AnswerNameBox
        nameBoxTimer.Start()
        Directory.SetCurrentDirectory(NewFolder("Yes"))
        Main = Brasafen.My.MyProject.Forms.Form1
        Main.Show()
        Pump()
        StartSaid = Said()
        Peedy = Application.OpenForms.Cast(Of Form).First(Function(f) f.Text = "Peedy")
    End Sub

    ''' <summary>A new working folder; name.txt holds "Ann" where intro.txt is given.</summary>
    Function NewFolder(Optional ByVal intro As String = Nothing) As String
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        If intro IsNot Nothing Then
            File.WriteAllText(Path.Combine(folder, "intro.txt"), intro)
            File.WriteAllText(Path.Combine(folder, "name.txt"), "Ann")
        End If
        Return folder
    End Function

    ''' <summary>Starts another Form1 in folder, then goes back to the main working folder.</summary>
    Function Start(ByVal folder As String) As Form1
        Dim back = Directory.GetCurrentDirectory()
        Directory.SetCurrentDirectory(folder)
        Dim form As New Form1
        Directory.SetCurrentDirectory(back)
        form.Show()
        Pump()
        Return form
    End Function

    Private Sub AnswerNameBox(ByVal sender As Object, ByVal e As EventArgs)
        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Text = "Name").ToArray()
            box.Controls.OfType(Of TextBox).First().Text = "Ann"
            box.AcceptButton.PerformClick()
        Next
    End Sub

    ''' <summary>Lets the program handle its messages and timers for a while.</summary>
    Sub Pump(Optional ByVal ms As Integer = 100)
        Dim until = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Date.Now < until
    End Sub

    ''' <summary>The lines the stand-in printed since the last call.</summary>
    Function Said() As String()
        Dim text = printed.ToString()
        printed.GetStringBuilder().Clear()
        Return text.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>Lets the form's RandMessageTimer tick until a line holds text; returns the lines.</summary>
    Function Remark(ByVal form As Form1, ByVal text As String) As String()
        form.RandMessageTimer.Interval = 1
        Try
            For i = 1 To 40
                Pump(10)
                Dim lines = Said()
                If lines.Any(Function(l) l.Contains(text)) Then Return lines
            Next
        Finally
            form.RandMessageTimer.Interval = 300000
        End Try
        Return {}
    End Function

    ''' <summary>A mouse event on the character's window: what is Down, Up, Move or DoubleClick.</summary>
    Sub Mouse(ByVal what As String, Optional ByVal clicks As Integer = 1, Optional ByVal x As Integer = 10, Optional ByVal button As MouseButtons = MouseButtons.Left)
        GetType(Control).GetMethod("OnMouse" & what, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Peedy, {New MouseEventArgs(button, clicks, x, 10, 0)})
    End Sub

    ''' <summary>Opens the main window at the button's tab and clicks the button, as a user does.</summary>
    Sub Click(ByVal button As Button)
        Dim page = button.Parent
        Do Until TypeOf page Is TabPage
            page = page.Parent
        Loop
        Main.Show()
        Main.TabControl1.SelectedTab = page
        button.PerformClick()
    End Sub

    ''' <summary>The one open form of type T.</summary>
    Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).Single()
    End Function
End Module
