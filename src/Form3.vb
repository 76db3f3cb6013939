' Serves as a launcher that loads and shows Peedy on its own Agent control. Its buttons stop
' Peedy, have Peedy read the clipboard text aloud, or open Form2 and Form4, which each connect
' their own Agent control and load their own Peedy.
Imports System
Imports AgentObjects

Public Class Form3

    Private PeedyController As Agent
    Dim Peedy As AgentObjects.IAgentCtlCharacter

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Peedy.StopAll()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Form2.Show()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Peedy.Speak(My.Computer.Clipboard.GetText)
    End Sub

    Private Sub Form3_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        PeedyController = New Agent()
        PeedyController.Connected = True
        PeedyController.Characters.Load("Peedy", "Peedy.acs")
        Peedy = PeedyController.Characters.Character("Peedy")
        ' Turning off the automatic pop-up menu keeps a click on Peedy from opening the
        ' character's own menu.
        Peedy.autopopupmenu = False
        Peedy.Show()
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Form4.Show()
    End Sub

End Class
