Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The main window is the default instance that popup reads and calls through Navigate.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Formulary.Navigate
        End Sub
    End Class
End Namespace
