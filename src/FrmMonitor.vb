''' <summary>
''' Mutes Reproductor1 through its settings.mute property as soon as the form loads.
''' </summary>
Public Class FrmMonitor
    Private Sub FrmMonitor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Reproductor1.settings.mute = True

    End Sub
End Class
