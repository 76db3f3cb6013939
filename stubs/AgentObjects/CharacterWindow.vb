' Stand-in for the Microsoft Agent character server: one small topmost window per character ID
' for the whole process, however many controls load it, with the character's name and the last
' thing it said. Each request is also printed as one line on standard output. A left click raises
' Click once the double-click time has passed without a second click, a double-click raises
' DblClick, and a left-button drag moves the window and raises DragStart once, on every control
' that loaded the ID; a right click opens the commands of the controls whose character has
' AutoPopupMenu on.
Imports System.ComponentModel

Friend Class CharacterWindow
    Inherits Form

    Private Shared ReadOnly windows As New Dictionary(Of String, CharacterWindow)
    Friend ReadOnly Clients As New List(Of Character)
    Private pressed, dragged As Boolean
    Private grab, clicked As Point
    Private WithEvents clickTimer As New Timer With {.Interval = SystemInformation.DoubleClickTime}

    Friend Shared Function ForID(ByVal id As String) As CharacterWindow
        If Not windows.ContainsKey(id) Then windows(id) = New CharacterWindow(id)
        Return windows(id)
    End Function

    Private Sub New(ByVal id As String)
        Text = id
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        ControlBox = False
        TopMost = True
        ShowInTaskbar = False
        ClientSize = New Size(240, 80)
        ContextMenuStrip = New ContextMenuStrip()
        AddHandler ContextMenuStrip.Opening, AddressOf ListCommands
    End Sub

    Private said As String = ""

    Friend Sub Speak(ByVal text As String)
        said = text
        Invalidate()
        Report(": " & text)
    End Sub

    Friend Sub Report(ByVal request As String)
        Console.WriteLine(Text & request)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        e.Graphics.DrawString(said, Font, SystemBrushes.ControlText, ClientRectangle)
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        pressed = e.Button = MouseButtons.Left AndAlso e.Clicks = 1
        dragged = False
        grab = e.Location
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If Not pressed OrElse e.Location = grab Then Return
        Location += New Size(e.X - grab.X, e.Y - grab.Y)
        If Not dragged Then
            dragged = True
            RaiseOnEach(Sub(agent) agent.RaiseDragStart(Text, PointToScreen(e.Location)))
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        If pressed AndAlso Not dragged Then
            clicked = PointToScreen(e.Location)
            clickTimer.Start()
        End If
        pressed = False
    End Sub

    Private Sub clickTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles clickTimer.Tick
        clickTimer.Stop()
        RaiseOnEach(Sub(agent) agent.RaiseClick(Text, clicked))
    End Sub

    Protected Overrides Sub OnMouseDoubleClick(ByVal e As MouseEventArgs)
        MyBase.OnMouseDoubleClick(e)
        If e.Button <> MouseButtons.Left Then Return
        clickTimer.Stop()
        RaiseOnEach(Sub(agent) agent.RaiseDblClick(Text, PointToScreen(e.Location)))
    End Sub

    ''' <summary>Raises an event on every control that loaded this character; a handler may load more.</summary>
    Private Sub RaiseOnEach(ByVal raise As Action(Of Agent))
        For Each client In Clients.ToArray()
            raise(client.Owner)
        Next
    End Sub

    Private Sub ListCommands(ByVal sender As Object, ByVal e As CancelEventArgs)
        ContextMenuStrip.Items.Clear()
        For Each client In Clients.ToArray()
            If Not client.AutoPopupMenu Then Continue For
            For Each entry In client.Commands.Added
                Dim owner = client.Owner, name = entry.Key
                ContextMenuStrip.Items.Add(entry.Value, Nothing, Sub() owner.RaiseCommand(name))
            Next
        Next
        e.Cancel = ContextMenuStrip.Items.Count = 0
    End Sub
End Class
