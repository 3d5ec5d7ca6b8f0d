Namespace My

    'The program starts on Form1, the default instance that the modules and forms reach as Form1.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.QUAREVAN.Form1
        End Sub
    End Class
End Namespace
