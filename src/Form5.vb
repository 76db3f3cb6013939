''' <summary>
''' Gives a small movable window whose menu opens Form4 and Form2, tells a joke through a
''' FactJokeUtils instance and controls a Peedy agent character that it loads itself. The window is
''' dragged with the left mouse button: the three mouse handlers share the drag flag and the press
''' point. The character is loaded in Form5_Load, so the Hide and Stop Talking handlers need that to
''' have run first. Hiding the form brings Form1 back and keeps this form's state.
''' </summary>
Public Class Form5
    Dim PeedyController As AgentObjects.Agent
    Dim Peedy As AgentObjects.IAgentCtlCharacter
    Dim jokeUtils As New FactJokeUtils
    Private Sub ChatToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ChatToolStripMenuItem.Click
        Form4.Show()
    End Sub

    Private Sub QuickReadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles QuickReadToolStripMenuItem.Click
        Form2.Show()
    End Sub

    ''' <summary>
    ''' Set by a left-button press and cleared by a left-button release; MouseMove moves the form
    ''' only while it is True.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    ''' <summary>
    ''' Press point in form-relative coordinates, so it stays the cursor's anchor inside the form.
    ''' </summary>
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    Private Sub Form5_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub Form5_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    Private Sub Form5_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point
            temp = Me.Location
            ' Because e is relative to the form, pressing at (10,5) and moving to (14,5) shifts
            ' the form 4 pixels right, which puts the cursor back at (10,5) relative to it.
            temp.X += (e.X - MouseDownX)
            temp.Y += (e.Y - MouseDownY)
            Me.Location = temp
        End If
    End Sub

    Private Sub Form5_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Screen position (0,128), set before the agent character loads.
        Me.Location = New Point(0, 128)
        PeedyController = New AgentObjects.Agent
        PeedyController.Connected = True
        PeedyController.Characters.Load("Peedy", "Peedy.acs")
        Peedy = PeedyController.Characters.Character("Peedy")
    End Sub


    Private Sub HideToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HideToolStripMenuItem.Click
        ' The form is hidden, not closed, so the loaded character and the drag fields are kept for
        ' when it is shown again.
        Peedy.Hide()
        Form1.Show()
        Me.Hide()
    End Sub

    Private Sub TellJokeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TellJokeToolStripMenuItem.Click
        jokeUtils.tellJoke()
    End Sub

    Private Sub StopTalkingToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles StopTalkingToolStripMenuItem.Click
        Peedy.Stop()
    End Sub
End Class
