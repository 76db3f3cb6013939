Namespace My

    ' The compiler's My template (MyType WindowsForms) supplies Sub Main; this names the form it
    ' opens.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Brasafen.Form1
        End Sub
    End Class
End Namespace
