''' <summary>
''' Drives the WebBrowser form's WebBrowser1 control with navigate, back, forward and refresh
''' buttons. Navigate uses the address typed in TextBox1 and has the Peedy character announce the
''' search. The character is loaded on this form's own agent connection in Form6_Load and unloaded
''' by the same id when the form closes.
''' </summary>
Public Class Form6
    ''' <summary>
    ''' Both fields are set only in Form6_Load, and Button4_Click uses the character, so it depends
    ''' on the form having loaded.
    ''' </summary>
    Public PeedyController As AgentObjects.Agent
    Public Peedy As AgentObjects.IAgentCtlCharacter
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Peedy.Play("Searching")
        Peedy.Speak("I'm on it!")
        ' Passes the text exactly as typed, with no check on the address.
        WebBrowser.WebBrowser1.Navigate(TextBox1.Text)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        WebBrowser.WebBrowser1.GoBack()
    End Sub

    Private Sub Form6_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        PeedyController = New AgentObjects.Agent
        PeedyController.Connected = True
        PeedyController.Characters.Load("Peedy", "Peedy.acs")
        Peedy = PeedyController.Characters.Character("Peedy")
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        WebBrowser.WebBrowser1.GoForward()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        WebBrowser.WebBrowser1.Refresh()
    End Sub

    Private Sub Form6_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the character that Form6_Load loaded under the id "Peedy".
        PeedyController.Characters.Unload("Peedy")
    End Sub
End Class
