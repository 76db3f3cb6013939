' Runs a keyword chat with Peedy. Each send checks the typed line against a fixed run of
' independent rules, plays any animations tied to them, then speaks the chosen reply and logs both
' sides in the list box. No rule stops the later ones, so the last matching rule sets the reply.
Imports AgentObjects
Imports System.IO

Public Class Form4

    Private PeedyController As Agent
    Dim Peedy As AgentObjects.IAgentCtlCharacter
    ''' <summary>
    ''' The file name.txt is read from the current working directory when the form object is built,
    ''' so it must exist there, and its whole text is inserted into the replies.
    ''' </summary>
    Dim userName = File.ReadAllText(System.IO.Directory.GetCurrentDirectory() + "\name.txt")
    Dim jokeUtils As New FactJokeUtils

    ''' <summary>
    ''' For example, "hi, thanks" first matches \bhi\b and sets "Hi, ...", then "thanks" overwrites
    ''' that with "You're welcome, ...", so later rules win.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ListBox1.Items.Add("You: " + TextBox1.Text)
        Dim saying = "Oops, I don't get it."

        ' The \b anchors make "hi" a whole word, so "this" does not match, while the Contains
        ' checks below match anywhere, for example "hello" inside "othello".
        If (Regex.IsMatch(TextBox1.Text.ToLower, "\bhi\b")) Then
            saying = "Hi, " & userName & "!"
        End If

        If (Regex.IsMatch(TextBox1.Text.ToLower, "\bhey\b")) Then
            saying = "Hey, " & userName & "!"
        End If

        If (TextBox1.Text.ToLower.Contains("hello")) Then
            saying = "Hello, " & userName & "!"
        End If

        If (TextBox1.Text.ToLower.Contains("what's up")) Then
            saying = "I'm being your friend, as usual. What's up with you?"
        End If

        If (TextBox1.Text.ToLower.Contains("what's going on")) Then
            saying = "I'm being your friend, as usual. What's going on with you?"
        End If

        If (TextBox1.Text.ToLower.Contains("what are you doing")) Then
            saying = "I'm being your friend, as usual. What are you doing?"
        End If

        If (TextBox1.Text.ToLower.Contains("what are you up to")) Then
            saying = "I'm being your friend, as usual. What are you up to?"
        End If

        If (TextBox1.Text.ToLower.Contains("who is your father")) Then
            saying = "I guess you could say Microsoft is my mother and father."
        End If

        If (TextBox1.Text.ToLower.Contains("who is your mother")) Then
            saying = "I guess you could say Microsoft is my mother and father."
        End If

        If (TextBox1.Text.ToLower.Contains("who's your father")) Then
            saying = "I guess you could say Microsoft is my mother and father."
        End If

        If (TextBox1.Text.ToLower.Contains("who is your mother")) Then
            saying = "I guess you could say Microsoft is my mother and father."
        End If

        If (TextBox1.Text.ToLower.Contains("who's your mother")) Then
            saying = "I guess you could say Microsoft is my mother and father."
        End If

        If (TextBox1.Text.ToLower.Contains("who are you")) Then
            saying = "I'm Peedy, your personal parrot assistant or PPA!"
        End If

        If (TextBox1.Text.ToLower.Contains("who are your friends")) Then
            saying = "My only friend is you, " & userName & "!"
        End If

        If (TextBox1.Text.ToLower.Contains("what do you eat")) Then
            saying = "Crackers, crackers, and only crackers!"
            ' Play runs as soon as the rule matches, so the animation still plays when a later
            ' rule replaces the reply, as in "what do you eat? thanks".
            Peedy.Play("Idle2_2")
        End If

        ' This is a broad substring test, so "you're" anywhere, even in "you're funny", gives this
        ' reply unless a later rule such as "thanks" overrides it.
        If (TextBox1.Text.ToLower.Contains("you are")) Or (TextBox1.Text.ToLower.Contains("you're")) Then
            saying = "If you say so."
        End If

        If (TextBox1.Text.ToLower.Contains("i love you")) Then
            Peedy.Play("Pleased")
            saying = "I love you too, " + userName + "! You have always been a good friend to me!"
        End If

        If (TextBox1.Text.ToLower.Contains("i hate you")) Then
            Peedy.Play("Sad")
            saying = "Really? After all I've done for you, you hate me?"
        End If

        ' "ok" matches only at the start of a word: "okay" counts, "look" and "book" don't.
        If (Regex.IsMatch(TextBox1.Text.ToLower, "\bok")) Then
            saying = "I'm glad that we agree!"
        End If

        ' The whole-word tests keep "know" and "yesterday" from counting, and because this rule
        ' comes after the "ok" rule, "ok, yes" ends with "OK.".
        If (Regex.IsMatch(TextBox1.Text.ToLower, "\byes\b")) Or (Regex.IsMatch(TextBox1.Text.ToLower, "\bno\b")) Then
            saying = "OK."
        End If

        If (TextBox1.Text.ToLower.Contains("thanks")) Then
            saying = "You're welcome, " + userName + "!"
        End If

        If (TextBox1.Text.ToLower.Contains("a joke")) Then
            saying = "Ha ha ha! Get it?"
            jokeUtils.tellJoke()
            Peedy.Play("Pleased")
        End If

        If (TextBox1.Text.ToLower.Contains("what's my name")) Then
            saying = "Really? You're gonna ask? Well, it's " & userName & "!"
        End If

        ' The fallback is detected by comparing against the initial text of saying, so both strings
        ' must stay identical.
        If saying = "Oops, I don't get it." Then
            ' DontRecognize plays only when no rule has changed the reply.
            Peedy.Play("DontRecognize")
        End If

        ' Speaking and logging use the same final text, so the list always shows what Peedy was
        ' told to say.
        Peedy.Speak(saying)
        ListBox1.Items.Add("Peedy: " + saying)
        TextBox1.Clear()

    End Sub

    Private Sub Form4_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        PeedyController = New Agent()
        PeedyController.Connected = True
        PeedyController.Characters.Load("Peedy", "Peedy.acs")
        Peedy = PeedyController.Characters.Character("Peedy")
        Peedy.autopopupmenu = False
        Peedy.Show()

    End Sub

    Private Sub Form4_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The character is unloaded by the same "Peedy" id that Characters.Load used when the form
        ' opened.
        PeedyController.Characters.Unload("Peedy")
    End Sub
End Class
