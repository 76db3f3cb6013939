' Stand-in for a Microsoft Agent character as one control sees it. The requests go to the one
' CharacterWindow of its ID; the popup menu setting and the commands belong to this control.
Public Interface IAgentCtlCharacter
    Property AutoPopupMenu As Boolean
    ReadOnly Property Commands As AgentCommands
    Sub Show()
    Sub Hide()
    Sub Speak(ByVal Text As String)
    Sub Play(ByVal Animation As String)
    Sub [Stop]()
    Sub StopAll()
End Interface

''' <summary>The entries a control adds to its character's popup menu: name and caption.</summary>
Public Class AgentCommands
    Friend ReadOnly Added As New Dictionary(Of String, String)

    Public Sub Add(ByVal Name As String, ByVal Caption As String)
        Added.Add(Name, Caption)
    End Sub
End Class

Friend Class Character
    Implements IAgentCtlCharacter

    Friend ReadOnly Owner As Agent
    Private ReadOnly window As CharacterWindow

    Friend Sub New(ByVal id As String, ByVal owner As Agent)
        Me.Owner = owner
        window = CharacterWindow.ForID(id)
        window.Clients.Add(Me)
    End Sub

    Public Property AutoPopupMenu As Boolean Implements IAgentCtlCharacter.AutoPopupMenu
    Public ReadOnly Property Commands As New AgentCommands Implements IAgentCtlCharacter.Commands

    Public Sub Show() Implements IAgentCtlCharacter.Show
        window.Report(" shows")
        window.Show()
    End Sub

    Public Sub Hide() Implements IAgentCtlCharacter.Hide
        window.Report(" hides")
        window.Hide()
    End Sub

    Public Sub Speak(ByVal Text As String) Implements IAgentCtlCharacter.Speak
        window.Speak(Text)
    End Sub

    Public Sub Play(ByVal Animation As String) Implements IAgentCtlCharacter.Play
        window.Report(" plays " & Animation)
    End Sub

    Public Sub [Stop]() Implements IAgentCtlCharacter.Stop
        window.Report(" stops")
    End Sub

    Public Sub StopAll() Implements IAgentCtlCharacter.StopAll
        window.Report(" stops all")
    End Sub
End Class
