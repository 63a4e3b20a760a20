Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' Makes Form1 the main form of the application.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Reproductor1.Form1
        End Sub
    End Class
End Namespace
