' A media player form. Buttons drive the embedded Windows Media Player's transport controls, and
' trackbars set its volume and balance. Files picked in the dialog are added to a list, and
' selecting an entry in that list loads it into the player. A timer polls the current media's
' duration and position into a label and a position trackbar.
Imports WMPLib
Public Class Form1
    ''' <summary>
    ''' Runs once before any Form1 instance exists, so the skins are registered and form skinning is
    ''' enabled before any skinned control is created.
    ''' </summary>
    Shared Sub New()
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.Skins.SkinManager.EnableFormSkins()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        AxWindowsMediaPlayer2.Ctlcontrols.play()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        AxWindowsMediaPlayer2.Ctlcontrols.previous()
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        AxWindowsMediaPlayer2.Ctlcontrols.next()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        AxWindowsMediaPlayer2.Ctlcontrols.pause()
    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        AxWindowsMediaPlayer2.Ctlcontrols.stop()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Assigning URL replaces the player's current media with the full path that was selected.
        AxWindowsMediaPlayer2.URL = ListBox1.SelectedItem
    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        ' The return value is ignored because files are added in the FileOk handler, which fires
        ' only when the user confirms.
        OpenFileDialog1.ShowDialog()
    End Sub


    Private Sub TrackBarBalance_Scroll(sender As Object, e As EventArgs) Handles TrackBarBalance.Scroll
        AxWindowsMediaPlayer2.settings.balance = TrackBarBalance.Value
    End Sub

    Private Sub OpenFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        ' Each path is added to both lists in the same order, so ListBox1 holds full paths and
        ' ListView1 holds only the file names.
        For Each Path As String In OpenFileDialog1.FileNames
            ListBox1.Items.Add(Path)
            ListView1.Items.Add(System.IO.Path.GetFileName(Path))
        Next
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Any exception, such as when no media is loaded, is swallowed, and the rest of that
        ' tick's assignments are skipped.
        Try
            Label1.Text = AxWindowsMediaPlayer2.currentMedia.duration
            ' Maximum is an Integer, so a fractional duration is rounded: 215.4 seconds becomes
            ' 215.
            TrackBar1.Maximum = CDbl(Label1.Text)
            TrackBar1.Value = AxWindowsMediaPlayer2.Ctlcontrols.currentPosition
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TrackBarVolume_Scroll(sender As Object, e As EventArgs) Handles TrackBarVolume.Scroll
        AxWindowsMediaPlayer2.settings.volume = TrackBarVolume.Value
    End Sub

    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        ' The monitor form opens modally, which blocks this form until it closes.
        FrmMonitor.ShowDialog()
    End Sub
End Class
