' Hosts an animated Agent character and acts as its control panel: the form loads the character,
' adds custom commands to its popup menu, shows it and starts a timer for random remarks. The
' window then hides itself when first shown. It comes back when the user double-clicks the
' character, double-clicks the tray icon or picks the open item in the context menu. Two text
' files in the working directory hold state between runs: name.txt stores the user's name for
' greetings and remarks, and intro.txt holds "Yes" once the first-run introduction has finished.
' Jokes and facts come from one shared FactJokeUtils instance, whose rn generator also picks
' greetings and drag remarks.
Imports AgentObjects ' see Project > Add Reference > Browse > "C:\WINDOWS\msagent\AgentCtl.DLL"
Public Class Form1 ' MS Agent

    ''' <summary>
    ''' Declared WithEvents so the Click, DblClick, DragStart and Command handlers below attach to
    ''' it once Form1_Load assigns it.
    ''' </summary>
    Public WithEvents PeedyController As Agent
    ''' <summary>
    ''' Every handler that speaks or animates goes through this handle, so it is Nothing until
    ''' Form1_Load has loaded the character.
    ''' </summary>
    Public Peedy As IAgentCtlCharacter
    ''' <summary>
    ''' Its rn field is reused here for the random greeting and drag lines, in addition to its joke
    ''' and fact methods.
    ''' </summary>
    Dim jokeUtils As New FactJokeUtils
    ''' <summary>
    ''' Captured once when the form is built; every name.txt and intro.txt path is this value with a
    ''' file name appended.
    ''' </summary>
    Private currentdir = System.IO.Directory.GetCurrentDirectory()
    ''' <summary>
    ''' Read when the form is constructed, before Form1_Load runs, and set again wherever Form1
    ''' writes name.txt: at the first-run prompt and by Button6.
    ''' </summary>
    Private userName = If(System.IO.File.Exists(currentdir & "\name.txt"), System.IO.File.ReadAllText(currentdir & "\name.txt"), "")
    ''' <summary>
    ''' Stays 0 until the first timer tick completes and is 1 afterward, so the first tick only arms
    ''' the timer and says nothing.
    ''' </summary>
    Dim startedTimer As Integer = 0

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PeedyController = New Agent
        PeedyController.Connected = True ' necessary
        PeedyController.Characters.Load("Peedy", "Peedy.acs") ' from "C:\WINDOWS\msagent\chars\peedy.acs"
        ' The lookup uses the same "Peedy" id passed to Characters.Load just above.
        Peedy = PeedyController.Characters.Character("Peedy") ' assign a variable name
        Peedy.autopopupmenu = True ' gives access to all functions on all Context Mode
        ' agent_Command matches these first arguments exactly; the & in each caption marks the
        ' accelerator key in the popup menu.
        Peedy.Commands.Add("stoptalk", "&Stop Talking / Animation") ' custom commands
        Peedy.Commands.Add("chat", "&Chat")
        Peedy.Commands.Add("telljoke", "&Tell Joke")
        Peedy.Commands.Add("tellfact", "&Tell Fact")
        Peedy.Commands.Add("exitprgm", "&Exit Program")
        Peedy.Show() ' required, otherwise character not visible
        RandMessageTimer.Start()

        ' Creating empty files here lets the ReadAllText below run without a missing-file
        ' exception; userName was already read at construction, so on a first run it stays ""
        ' until the prompt fills it.
        If (Not System.IO.File.Exists(currentdir & "\name.txt")) Then
            System.IO.File.Create(currentdir & "\name.txt").Close()
        End If

        If (Not System.IO.File.Exists(currentdir & "\intro.txt")) Then
            System.IO.File.Create(currentdir & "\intro.txt").Close()
        End If

        ' Only the exact text "Yes" skips the introduction; an empty, freshly created intro.txt or
        ' any other content runs it again.
        If (System.IO.File.ReadAllText(currentdir & "\intro.txt") <> "Yes") Then
            Peedy.Speak("Hello!")
            System.Threading.Thread.Sleep(1000)
            Peedy.Speak("My name is Peedy. Please enter yours in the box. I won't give it to anyone. I promise.")
            ' VB's InputBox returns "" when cancelled, and that empty name is still saved and
            ' intro.txt still marked, so the prompt is not shown again; Button6 can set the name
            ' later.
            Dim enteredName As String = InputBox("Please enter your name:", "Name")
            System.IO.File.WriteAllText(currentdir & "\name.txt", enteredName)
            userName = enteredName
            System.IO.File.WriteAllText(currentdir & "\intro.txt", "Yes")
            Peedy.Play("Greet")
            Peedy.Speak(enteredName & ". That's a nice name.")
            System.Threading.Thread.Sleep(4000)
            ' After the four-second pause, this ends what the character is doing before the final
            ' instruction is queued.
            Peedy.Stop()
            Peedy.Speak("The main program is minimized. Double-click on me to open it.")
        Else
            ' Next(0, 7) yields 0 to 6. On 0 no greeting is said, only the line about the
            ' minimized program.
            Dim num As Integer = jokeUtils.rn.Next(0, 7)
            If (num = 1) Then
                Peedy.Speak("Hello again, " & userName & "!")
            End If
            If (num = 2) Then
                Peedy.Speak("Glad to see you again, " & userName & "!")
            End If
            If (num = 3) Then
                Peedy.Speak("Hi, " & userName & "!")
            End If
            If (num = 4) Then
                Peedy.Speak("Hey, " & userName & "! What's up?")
            End If
            If (num = 5) Then
                Peedy.Speak("Hi again, " & userName & "!")
            End If
            If (num = 6) Then
                Peedy.Speak("Hey, " & userName & "!")
            End If
            Peedy.Speak("The main program is minimized. Double-click on me to open it.")
        End If

    End Sub

    Sub agent_Click(ByVal CharacterID As Object, ByVal Button As Object, ByVal Shift As Object, ByVal X As Object, ByVal Y As Object) Handles PeedyController.Click
        ' A single click opens the form's own ContextMenuStrip at the mouse position.
        ContextMenuStrip1.Show(Cursor.Position)
    End Sub

    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires after Load, so the first-run prompt and greeting happen before the window
        ' hides; the character and tray icon stay available.
        Me.Visible = False
    End Sub

    Sub agent_DragStart(ByVal CharacterID As Object, ByVal Button As Object, ByVal Shift As Object, ByVal X As Object, ByVal Y As Object) Handles PeedyController.DragStart
        ' Next(0, 6) yields 0 to 5, and 0 matches no branch, so about one drag in six gets no
        ' remark.
        Dim num As Integer = jokeUtils.rn.Next(0, 6)
        If (num = 1) Then
            Peedy.Speak("Whoa, too fast!")
        End If
        If (num = 2) Then
            Peedy.Speak("Please be careful...")
        End If
        If (num = 3) Then
            Peedy.Speak("Where do you think you're putting me?")
        End If
        If (num = 4) Then
            Peedy.Speak("That's a little too fast. Please slow down?")
        End If
        If (num = 5) Then
            Peedy.Speak("That's enough dragging me! Do you have to put me exactly where you want?")
        End If
    End Sub

    Sub agent_Command(ByVal UserInput As Object) Handles PeedyController.Command ' involves custom commands
        ' The checks are independent Ifs on distinct names, so at most one branch runs per
        ' command; Name is read late-bound from the Object argument.
        If UserInput.Name = "stoptalk" Then
            Peedy.Stop()
        End If
        If UserInput.Name = "exitprgm" Then
            ' Environment.Exit ends the process at once without running the form's closing events.
            Environment.Exit(0)
        End If
        If UserInput.Name = "chat" Then
            MiniChat.Show()
        End If
        If UserInput.Name = "telljoke" Then
            jokeUtils.tellJoke()
            Peedy.Play("Pleased")
        End If
        If UserInput.Name = "tellfact" Then
            jokeUtils.tellFact()
        End If
    End Sub

    Sub agent_DblClick(ByVal CharacterID As Object, ByVal Button As Object, ByVal Shift As Object, ByVal X As Object, ByVal Y As Object) Handles PeedyController.DblClick ' open main program
        Peedy.Speak("Opening my program...")
        Me.Show()
        ' Setting TopMost and then clearing it brings the window in front of other windows and
        ' then returns it to normal stacking.
        Me.TopMost = True
        System.Threading.Thread.Sleep(10)
        Me.TopMost = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Hiding rather than closing keeps the form and its fields alive, so the double-click and
        ' menu paths can show it again.
        Me.Hide()
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.Show()
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Peedy.Stop()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Peedy.Show()
    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Peedy.Hide()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Any exception from speaking the box's text is answered with a spoken message instead
            ' of reaching the user as an error.
            Peedy.Speak(RichTextBox1.Text)
        Catch ex As Exception
            Peedy.Speak("There was a problem.")
        End Try
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Writing the file makes the next start's greeting use the new name; setting userName
        ' updates the timer remarks immediately.
        System.IO.File.WriteAllText(currentdir & "\name.txt", TextBox1.Text)
        userName = TextBox1.Text
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try
            ' An exception from reading the clipboard or from Speak falls through to the spoken
            ' explanation below.
            Peedy.Speak(My.Computer.Clipboard.GetText())
        Catch ex As Exception
            Peedy.Speak("There was a problem. You probably have something besides text in your clipboard.")
        End Try
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Form2.Show()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form4.Show()
    End Sub

    Private Sub ChatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form4.Show()
    End Sub

    Private Sub StopAnimationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Peedy.StopAll()
    End Sub

    Private Sub HideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Peedy.Hide()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form5.Show()
    End Sub


    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Peedy.Show()
        Form5.Show()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Peedy.Hide()
        Form5.Hide()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        jokeUtils.tellJoke()
        Peedy.Play("Pleased")
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Try
            Peedy.Speak("Here goes.")
            Peedy.Play("Idle3_3")
            ' WaitToComplete blocks until the sound ends, so Stop runs only after playback
            ' finishes and then ends the Idle3_3 animation.
            My.Computer.Audio.Play(TextBox2.Text, AudioPlayMode.WaitToComplete)
            Peedy.Stop()
        Catch ex As Exception
            ' The exception's full text is appended to the message that is spoken.
            Peedy.Speak("Either that file doesn't exist or I couldn't play it. I can only play Wave files. Details: " & ex.ToString)
        End Try
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' Stops any sound played through My.Computer.Audio as well as the character's current
        ' action.
        My.Computer.Audio.Stop()
        Peedy.Stop()
    End Sub

    Private Sub RandMessageTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RandMessageTimer.Tick
        If startedTimer = 1 Then
            ' Int(Rnd() * 12) gives a whole number from 0 to 11, for example Rnd 0.53 gives 6.36
            ' and then 6, which is the "One joke just for you" branch; 0 matches no branch and
            ' says nothing.
            Dim randNum As Single = Int(Rnd() * 12)
            If (randNum = 1) Then
                Peedy.Speak("Here's a joke:")
                jokeUtils.tellJoke()
            End If
            If (randNum = 2) Then
                Peedy.Speak("Sometimes I think I'm smarter around you, " & userName & "!")
            End If
            If (randNum = 3) Then
                Peedy.Speak("It's fantastic how well you work on everything! Keep on going!")
            End If
            If (randNum = 4) Then
                Peedy.Speak("Sometimes I wonder what I would do without you, " & userName & "!")
            End If
            If (randNum = 5) Then
                Peedy.Speak("You have always been a good friend to me, " & userName & "! I just wanted to say, Thanks.")
            End If
            If (randNum = 6) Then
                Peedy.Speak("One joke just for you:")
                jokeUtils.tellJoke()
            End If
            If (randNum = 7) Then
                Peedy.Speak("I wish you lived forever, so I could always enjoy your company! Of course I would have to live forever, too!")
            End If
            If (randNum = 8) Then
                Peedy.Speak("A joke:")
                jokeUtils.tellJoke()
            End If
            If (randNum = 9) Then
                Peedy.Speak("I just love your company! I wish I could get more of it!")
            End If
            If (randNum = 10) Then
                Peedy.Speak("You are the best thing that has ever happened to me, " + userName + "!")
            End If
            If (randNum = 11) Then
                Peedy.Speak("You keep me good company, " + userName + "! I am never bored anymore!")
            End If
        End If
        ' Set after the check, so the very first tick is skipped and every later tick may speak.
        startedTimer = 1
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        AboutBox1.Show()
    End Sub


    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        jokeUtils.tellFact()
    End Sub


    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        WebBrowser.Show()
        ' Opens both forms together from one button.
        Form6.Show()
    End Sub


    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Me.TabControl1.SelectedTab = TabPage2
    End Sub

    Private Sub StopTalkingAnimationsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopTalkingAnimationsToolStripMenuItem.Click
        ' Hides the character and brings back the main form.
        Peedy.Hide()
        Me.Show()
    End Sub

    Private Sub StopTalkingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopTalkingToolStripMenuItem.Click
        Peedy.Stop()
    End Sub


    Private Sub TellJokeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TellJokeToolStripMenuItem.Click
        ' Unlike Button13 and the telljoke command, this path tells a joke without playing the
        ' Pleased animation.
        jokeUtils.tellJoke()
    End Sub

    Private Sub ChatToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChatToolStripMenuItem.Click
        Form4.Show()
    End Sub

    Private Sub QuickReadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickReadToolStripMenuItem.Click
        Form2.Show()
    End Sub

    Private Sub Button18_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        MiniChat.Show()
    End Sub

    Private Sub OpenProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenProgramToolStripMenuItem.Click
        Me.Show()
    End Sub

    Private Sub ExitProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitProgramToolStripMenuItem.Click
        ' Ends the process the same way as the exitprgm command.
        Environment.Exit(0)
    End Sub
End Class
