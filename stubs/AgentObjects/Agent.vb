' Stand-in for the Microsoft Agent ActiveX control (AgentCtl.dll, seen through the interop
' namespace AgentObjects), which cannot be had here. Only the members the program calls.
Public Class Agent

    ' Button is 1 for the left button; Shift is always 0; X and Y are screen coordinates.
    Public Event Click(ByVal CharacterID As String, ByVal Button As Short, ByVal Shift As Short, ByVal X As Short, ByVal Y As Short)
    Public Event DblClick(ByVal CharacterID As String, ByVal Button As Short, ByVal Shift As Short, ByVal X As Short, ByVal Y As Short)
    Public Event DragStart(ByVal CharacterID As String, ByVal Button As Short, ByVal Shift As Short, ByVal X As Short, ByVal Y As Short)
    Public Event Command(ByVal UserInput As Object)

    Public Property Connected As Boolean
    Public ReadOnly Property Characters As New AgentCharacters(Me)

    Friend Sub RaiseClick(ByVal id As String, ByVal at As Point)
        RaiseEvent Click(id, 1, 0, CShort(at.X), CShort(at.Y))
    End Sub

    Friend Sub RaiseDblClick(ByVal id As String, ByVal at As Point)
        RaiseEvent DblClick(id, 1, 0, CShort(at.X), CShort(at.Y))
    End Sub

    Friend Sub RaiseDragStart(ByVal id As String, ByVal at As Point)
        RaiseEvent DragStart(id, 1, 0, CShort(at.X), CShort(at.Y))
    End Sub

    Friend Sub RaiseCommand(ByVal name As String)
        RaiseEvent Command(New AgentUserInput(name))
    End Sub
End Class

''' <summary>What the Command event hands on: the name given to Commands.Add.</summary>
Public Class AgentUserInput
    Public ReadOnly Property Name As String

    Friend Sub New(ByVal name As String)
        Me.Name = name
    End Sub
End Class

''' <summary>The characters one Agent control has loaded, by ID.</summary>
Public Class AgentCharacters
    Private ReadOnly owner As Agent
    Private ReadOnly loaded As New Dictionary(Of String, IAgentCtlCharacter)

    Friend Sub New(ByVal owner As Agent)
        Me.owner = owner
    End Sub

    ''' <summary>The .acs file holds the real server's art: it is neither read nor needed here.</summary>
    Public Sub Load(ByVal CharacterID As String, ByVal LoadKey As Object)
        loaded(CharacterID) = New Character(CharacterID, owner)
    End Sub

    ''' <summary>Releases this control's character: it gets no more events, and the other controls keep theirs.</summary>
    Public Sub Unload(ByVal CharacterID As String)
        CharacterWindow.ForID(CharacterID).Clients.Remove(loaded(CharacterID))
        loaded.Remove(CharacterID)
    End Sub

    Public Function Character(ByVal CharacterID As String) As IAgentCtlCharacter
        Return loaded(CharacterID)
    End Function
End Class
