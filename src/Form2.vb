' Shows a window where the user types text for Peedy to read aloud. Opening the form connects a
' new Agent control, loads Peedy from Peedy.acs and greets the user, and closing the form unloads
' Peedy.
Imports AgentObjects

Public Class Form2

    Private PeedyController As Agent
    Dim Peedy As AgentObjects.IAgentCtlCharacter

    Private Sub Form2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        PeedyController = New Agent()
        PeedyController.Connected = True
        PeedyController.Characters.Load("Peedy", "Peedy.acs")
        Peedy = PeedyController.Characters.Character("Peedy")
        Peedy.Speak("Let's read!")
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' The text is spoken before the box is cleared, so Speak receives the full contents.
        Peedy.Speak(RichTextBox1.Text)
        RichTextBox1.Clear()
    End Sub

    Private Sub Form2_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        PeedyController.Characters.Unload("Peedy")
    End Sub
End Class
