' Shows a browser form with its own agent character, loaded when the form opens and unloaded when
' it closes, which speaks up each time WebBrowser1 finishes loading a document.
Imports System
Imports AgentObjects

Public Class WebBrowser
    Public PeedyController As Agent
    Public Peedy As IAgentCtlCharacter

    Private Sub WebBrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PeedyController = New Agent()
        PeedyController.Connected = True
        PeedyController.Characters.Load("Peedy", "Peedy.acs")
        Peedy = PeedyController.Characters.Character("Peedy")
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Stopping first keeps "Found it!" from waiting behind whatever the character is already
        ' doing.
        Peedy.Stop()
        Peedy.Speak("Found it!")
    End Sub

    Private Sub WebBrowser_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        PeedyController.Characters.Unload("Peedy")
    End Sub
End Class
