Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Duck_Web_Browser.Form1
        End Sub

    End Class

End Namespace
