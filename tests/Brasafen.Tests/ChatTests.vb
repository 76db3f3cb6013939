''' <summary>Jobs 11 to 13: Quick Read (Form2), MiniChat and the chat window Form4.</summary>
Public Class ChatTests

    ''' <summary>
    ''' Said() empties the shared buffer of printed lines, so each test sees only what it caused
    ''' itself; the harness runs tests one at a time.
    ''' </summary>
    Public Sub New()
        Said()
    End Sub

    <Fact>
    Public Sub QuickReadSaysTheTextAndEmptiesTheBox()
        Click(Main.Button8)
        ' Opened needs exactly one Form2 to be open, so the form is closed before this test ends
        ' and another test opens one.
        Dim quickRead = Opened(Of Form2)()
        quickRead.RichTextBox1.Text = "Quick words."
        quickRead.Button1.PerformClick()
        quickRead.Close()

        Assert.Equal({"Peedy: Let's read!", "Peedy: Quick words."}, Said())
        Assert.Equal("", quickRead.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub MiniChatRepliesByKeywordWithTheName()
        Click(Main.Button18)
        Dim chat = Opened(Of MiniChat)()
        ' Each call returns only the lines printed for that one message, because Said() empties
        ' the buffer as it reads it.
        Dim send = Function(text As String)
                       chat.TextBox1.Text = text
                       chat.Button1.PerformClick()
                       Return Said()
                   End Function

        Assert.Equal({"Peedy: Hello, Ann!"}, send("Hello there"))
        Assert.Equal({"Peedy plays DontRecognize", "Peedy: Oops, I don't get it."}, send("I think I don't know"))
        Assert.Equal({"Peedy plays Idle2_2", "Peedy: You're welcome, Ann!"}, send("What do you eat? Thanks"))
        Assert.Equal("", chat.TextBox1.Text)
        chat.Close()
    End Sub

    <Fact>
    Public Sub ChatWindowListsBothLines()
        Main.ChatToolStripMenuItem.PerformClick()
        Dim chat = Opened(Of Form4)()
        chat.TextBox1.Text = "hi"
        chat.Button1.PerformClick()
        chat.TextBox1.Text = "qwerty"
        chat.Button1.PerformClick()
        ' The items are copied while the form is still open, and the first list entry is left out
        ' of the check below.
        Dim items = chat.ListBox1.Items.Cast(Of String)().ToArray()
        chat.Close()

        Assert.Equal({"Peedy shows", "Peedy: Hi, Ann!", "Peedy plays DontRecognize", "Peedy: Oops, I don't get it."}, Said())
        Assert.Equal({"You: hi", "Peedy: Hi, Ann!", "You: qwerty", "Peedy: Oops, I don't get it."}, items.Skip(1))
    End Sub
End Class
