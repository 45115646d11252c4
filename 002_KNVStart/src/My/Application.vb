Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Starter is the form the application framework creates as its main form.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.KNVStart.Starter
        End Sub

    End Class

End Namespace
