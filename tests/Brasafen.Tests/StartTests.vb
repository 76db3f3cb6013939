Imports System.IO

''' <summary>Jobs 1, 2 and 17: what Form1 says when the program starts, and later on its own.</summary>
Public Class StartTests

    ''' <summary>
    ''' Every start checked here must end with this line.
    ''' </summary>
    Private Const Minimized = "Peedy: The main program is minimized. Double-click on me to open it."

    <Fact>
    Public Sub FirstStartIntroducesPeedyAndKeepsTheName()
        ' The folder has no intro.txt or name.txt, so the program takes its first-start path. The
        ' harness timer answers the name box with Ann, and 5.5 s lets the whole introduction run.
        Dim folder = NewFolder()
        Dim form = Start(folder)
        Pump(5500)

        Assert.Equal({"Peedy shows", "Peedy: Hello!",
                      "Peedy: My name is Peedy. Please enter yours in the box. I won't give it to anyone. I promise.",
                      "Peedy plays Greet", "Peedy: Ann. That's a nice name.", "Peedy stops", Minimized}, Said())
        Assert.Equal("Ann", File.ReadAllText(Path.Combine(folder, "name.txt")))
        Assert.Equal("Yes", File.ReadAllText(Path.Combine(folder, "intro.txt")))
        Assert.False(form.Visible)
        Assert.NotEmpty(Remark(form, ", Ann!"))
    End Sub

    <Fact>
    Public Sub LaterStartGreetsByNameWithoutTheNameBox()
        Dim greetings = {"Hello again, Ann!", "Glad to see you again, Ann!", "Hi, Ann!", "Hey, Ann! What's up?", "Hi again, Ann!", "Hey, Ann!"}

        ' StartSaid was kept when the harness first started Form1 in a folder where intro.txt is
        ' Yes. The greeting in between may be absent, hence two or three lines.
        Assert.Equal("Peedy shows", StartSaid.First())
        Assert.Equal(Minimized, StartSaid.Last())
        Assert.InRange(StartSaid.Length, 2, 3)
        If StartSaid.Length = 3 Then Assert.Contains(StartSaid(1), greetings.Select(Function(g) "Peedy: " & g))
    End Sub

    <Fact>
    Public Sub RandomRemarksSkipTheFirstTickThenUseTheName()
        Dim form = Start(NewFolder("Yes"))
        Dim ticks = 0
        ' Raises the interval again on the first tick, so only one tick falls within the 300 ms
        ' pump.
        Dim once As EventHandler = Sub()
                                       ticks += 1
                                       form.RandMessageTimer.Interval = 300000
                                   End Sub
        AddHandler form.RandMessageTimer.Tick, once
        Said()
        form.RandMessageTimer.Interval = 1
        Pump(300)
        RemoveHandler form.RandMessageTimer.Tick, once

        Assert.Equal(1, ticks)
        ' That first tick printed nothing, so Remark needs later ticks.
        Assert.Empty(Said())
        Assert.NotEmpty(Remark(form, ", Ann!"))
    End Sub
End Class
