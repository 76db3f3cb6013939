''' <summary>Jobs 18 and 20, and Peedy's own menu: what the mouse does on the character.</summary>
Public Class PeedyTests

    ''' <summary>
    ''' Drops the lines left by earlier tests.
    ''' </summary>
    Public Sub New()
        Said()
    End Sub

    <Fact>
    Public Sub DraggingPeedyGetsOnlyDragRemarks()
        Dim remarks = {"Whoa, too fast!", "Please be careful...", "Where do you think you're putting me?",
                       "That's a little too fast. Please slow down?",
                       "That's enough dragging me! Do you have to put me exactly where you want?"}
        Dim lines As String() = {}
        ' A Down at x 10 followed by a Move to x 40 drags the window 30 pixels and raises
        ' DragStart once; the Up after a drag starts no click timer. Up to 30 drags are tried,
        ' since a drag need not print a remark, and the loop stops at the first one that does.
        For i = 1 To 30
            Mouse("Down")
            Mouse("Move", x:=40)
            Mouse("Up", x:=40)
            lines = Said()
            If lines.Any() Then Exit For
        Next

        Assert.NotEmpty(lines)
        Assert.All(lines, Sub(l) Assert.Contains(l, remarks.Select(Function(r) "Peedy: " & r)))
    End Sub

    <Fact>
    Public Sub ClickOnPeedyShowsTheActionMenuWhoseItemsWork()
        Mouse("Down")
        Mouse("Up")
        ' A plain Down and Up start the click timer; waiting past the double-click time lets it
        ' tick and raise Click, which should show the main window's action menu.
        Pump(SystemInformation.DoubleClickTime + 200)
        Assert.True(Main.ContextMenuStrip1.Visible)

        Main.OpenProgramToolStripMenuItem.PerformClick()
        Assert.True(Main.Visible)
        Main.Hide()
        Main.StopTalkingAnimationsToolStripMenuItem.PerformClick()
        Assert.True(Main.Visible)
        Assert.False(Peedy.Visible)
        Main.StopTalkingToolStripMenuItem.PerformClick()
        Main.TellJokeToolStripMenuItem.PerformClick()
        Main.QuickReadToolStripMenuItem.PerformClick()
        Main.ChatToolStripMenuItem.PerformClick()
        Opened(Of Form2)().Close()
        Opened(Of Form4)().Close()
        Click(Main.Button4)
        Main.Hide()

        Dim lines = Said()
        ' The two lines between these two checks are not checked.
        Assert.Equal({"Peedy hides", "Peedy stops"}, lines.Take(2))
        Assert.Equal({"Peedy: Let's read!", "Peedy shows", "Peedy shows"}, lines.Skip(4))
    End Sub

    <Fact>
    Public Sub PeedysMenuCommandsReachForm1()
        ' Opening the menu fills it from the commands of the controls whose character has
        ' AutoPopupMenu on; the items are kept after the menu closes.
        Peedy.ContextMenuStrip.Show(Peedy, 0, 0)
        Dim items = Peedy.ContextMenuStrip.Items.Cast(Of ToolStripItem)().ToArray()
        Peedy.ContextMenuStrip.Close()
        Dim command = Sub(caption As String) items.First(Function(i) i.Text = caption).PerformClick()

        command("&Stop Talking / Animation")
        Assert.Equal({"Peedy stops"}, Said())
        command("&Tell Fact")
        Assert.Single(Said())
        command("&Tell Joke")
        Assert.Equal("Peedy plays Pleased", Said().Last())
        command("&Chat")
        Opened(Of MiniChat)().Close()
    End Sub
End Class
