' Runs a small chat window in which a desktop agent character answers whatever the user types.
' Loading the form connects an agent control and loads the character. Each button click picks one
' reply from a chain of keyword checks and has the character speak it. Closing the form unloads
' the character. The click handler depends on the load handler having run first, because it uses
' the character without checking for Nothing.
Imports System
Imports AgentObjects
Imports System.IO

Public Class MiniChat
    Dim PeedyController As Agent
    Dim Peedy As IAgentCtlCharacter
    ''' <summary>
    ''' Read once when the form instance is built, before its Load event, from name.txt in the
    ''' current working directory. File.ReadAllText throws if the file is absent, and its whole
    ''' text, including any trailing newline, goes into the replies.
    ''' </summary>
    Dim userName = File.ReadAllText(Directory.GetCurrentDirectory() & "\name.txt")
    Dim jokeUtils As New FactJokeUtils
    Private Sub MiniChat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PeedyController = New Agent()
        PeedyController.Connected = True
        ' The ID "Peedy" given here is the key used by Character below and by Unload on close, so
        ' all three must match.
        PeedyController.Characters.Load("Peedy", "Peedy.acs")
        Peedy = PeedyController.Characters.Character("Peedy")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This default also serves as the not-understood marker checked at the end, so the two
        ' strings must stay identical.
        Dim saying As String = "Oops, I don't get it."
        ' The checks are not exclusive: every matching If overwrites saying, so the last match
        ' wins. For "hi, i'm bored", this rule sets a greeting and the later "i'm" rule replaces
        ' it with "Interesting." Word-boundary patterns keep "hi" from matching inside "this",
        ' while the Contains checks match anywhere, so "hello" matches inside "othello".
        If Regex.IsMatch(TextBox1.Text.ToLower, "\bhi\b") = True Then
            saying = "Hi, " & userName & "!"
        End If
        If Regex.IsMatch(TextBox1.Text.ToLower, "\bhey\b") = True Then
            saying = "Hey, " & userName & "!"
        End If
        If TextBox1.Text.ToLower.Contains("hello") = True Then
            saying = "Hello, " & userName & "!"
        End If
        If TextBox1.Text.ToLower.Contains("what's up") = True Then
            saying = "I'm being your friend, as usual. What's up with you?"
        End If
        If TextBox1.Text.ToLower.Contains("what's going on") = True Then
            saying = "I'm being your friend, as usual. What's going on with you?"
        End If
        If TextBox1.Text.ToLower.Contains("what are you doing") = True Then
            saying = "I'm being your friend, as usual. What are you doing?"
        End If
        If TextBox1.Text.ToLower.Contains("what are you up to") = True Then
            saying = "I'm being your friend, as usual. What are you up to?"
        End If
        If TextBox1.Text.ToLower.Contains("who is your father") = True Then
            saying = "I guess you could say Microsoft is my mother and father."
        End If
        If TextBox1.Text.ToLower.Contains("who is your mother") = True Then
            saying = "I guess you could say Microsoft is my mother and father."
        End If
        If TextBox1.Text.ToLower.Contains("who's your father") = True Then
            saying = "I guess you could say Microsoft is my mother and father."
        End If
        If TextBox1.Text.ToLower.Contains("who is your mother") = True Then
            saying = "I guess you could say Microsoft is my mother and father."
        End If
        If TextBox1.Text.ToLower.Contains("who's your mother") = True Then
            saying = "I guess you could say Microsoft is my mother and father."
        End If
        If TextBox1.Text.ToLower.Contains("who are you") = True Then
            saying = "I'm Peedy, your personal parrot assistant or PPA!"
        End If
        If TextBox1.Text.ToLower.Contains("who are your friends") = True Then
            saying = "My only friend is you, " & userName & "!"
        End If
        If TextBox1.Text.ToLower.Contains("what do you eat") = True Then
            saying = "Crackers, crackers, and only crackers!"
            ' Animations start as soon as their rule matches, even if a later rule replaces the
            ' reply: "what do you eat, i'm hungry" plays Idle2_2 but speaks "Interesting."
            Peedy.Play("Idle2_2")
        End If
        If TextBox1.Text.ToLower.Contains("you are") = True Or TextBox1.Text.ToLower.Contains("you're") Then
            saying = "If you say so."
        End If
        If TextBox1.Text.ToLower.Contains("i love you") = True Then
            Peedy.Play("Pleased")
            saying = "I love you too, " + userName + "! You have always been a good friend to me!"
        End If
        If TextBox1.Text.ToLower.Contains("i hate you") = True Then
            Peedy.Play("Sad")
            saying = "Really? After all I've done for you, you hate me?"
        End If
        ' Only a leading word boundary, so "okay" matches as well as "ok".
        If Regex.IsMatch(TextBox1.Text.ToLower, "\bok") = True Then
            saying = "I'm glad that we agree!"
        End If
        If TextBox1.Text.ToLower.Contains("i'm") = True Then
            saying = "Interesting."
        End If
        If TextBox1.Text.ToLower.Contains("i am") = True Then
            saying = "Interesting."
        End If
        If TextBox1.Text.ToLower.Contains("i've gotta") = True Then
            saying = "Sheesh."
        End If
        If TextBox1.Text.ToLower.Contains("i've got to") = True Then
            saying = "Sheesh."
        End If
        If TextBox1.Text.ToLower.Contains("i have gotta") = True Then
            saying = "Sheesh."
        End If
        If TextBox1.Text.ToLower.Contains("i have got to") = True Then
            saying = "Sheesh."
        End If
        If Regex.IsMatch(TextBox1.Text.ToLower, "\byes\b") = True Or Regex.IsMatch(TextBox1.Text.ToLower, "\bno\b") Then
            saying = "OK."
        End If
        If TextBox1.Text.ToLower.Contains("thanks") = True Then
            saying = "You're welcome, " + userName + "!"
        End If
        If TextBox1.Text.ToLower.Contains("a joke") = True Then
            saying = "Ha ha ha! Get it?"
            jokeUtils.tellJoke()
            Peedy.Play("Pleased")
        End If
        If TextBox1.Text.ToLower.Contains("what's my name") = True Then
            saying = "Really? You're gonna ask? Well, it's " & userName & "!"
        End If
        ' True only when no rule changed saying, so the puzzled animation plays before the
        ' fallback line.
        If saying = "Oops, I don't get it." Then
            Peedy.Play("DontRecognize")
        End If
        Peedy.Speak(saying)
        TextBox1.Clear()
    End Sub

    Private Sub MiniChat_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        PeedyController.Characters.Unload("Peedy")
    End Sub
End Class
