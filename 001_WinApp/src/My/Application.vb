Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            WindowsZeilenende()
            Me.MainForm = Global.WinApp.Main
        End Sub

        ''' <summary>
        ''' Every reader splits on vbCrLf, as on Windows: the writers end their lines the same way.
        ''' </summary>
        Friend Shared Sub WindowsZeilenende()
            GetType(Environment).GetField("nl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)?.SetValue(Nothing, vbCrLf)
            ' Writers take their line end from this field, once set from the one above.
            GetType(IO.TextWriter).GetField("s_coreNewLine", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)?.SetValue(Nothing, vbCrLf.ToCharArray())
        End Sub

    End Class

End Namespace
