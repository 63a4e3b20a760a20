Imports System.Reflection

''' <summary>
''' Drives the program's windows as a user would: real buttons, lists, sliders and Timer1.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own random folder under the temp path, so WAV and list files from one
    ''' test never meet another's.
    ''' </summary>
    Private ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly Form As New Form1()

    Public Sub New()
        IO.Directory.CreateDirectory(Folder)
        ' Showing the form creates its handles, so SimpleButton's OnCreateControl copies
        ' ImageOptions.Image onto the button, and Timer1 can tick during Pump.
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        IO.Directory.Delete(Folder, True)
    End Sub

    ''' <summary>
    ''' Writes a silent 8 kHz, 8-bit mono WAV file of the given length and returns its path.
    ''' </summary>
    Private Function MakeWav(name As String, seconds As Double) As String
        Dim Path = IO.Path.Combine(Folder, name)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Path))
        ' At 8 kHz with one 8-bit channel a second is 8000 data bytes; 0.6 s gives 4800, which
        ' TagLib reads back as a 0.6 s duration.
        Dim Size = CInt(8000 * seconds)
        Using Writer As New IO.BinaryWriter(IO.File.Create(Path))
            Writer.Write("RIFF".ToCharArray())
            ' The RIFF size counts everything after itself: the 36 header bytes that follow plus
            ' the data.
            Writer.Write(36 + Size)
            Writer.Write("WAVEfmt ".ToCharArray())
            Writer.Write(16)
            Writer.Write(CShort(1)) ' PCM
            Writer.Write(CShort(1)) ' channels
            Writer.Write(8000) ' samples a second
            Writer.Write(8000) ' bytes a second
            Writer.Write(CShort(1)) ' bytes a sample
            Writer.Write(CShort(8)) ' bits a sample
            Writer.Write("data".ToCharArray())
            Writer.Write(Size)
            ' 128 is the middle of unsigned 8-bit samples, so every sample is silence.
            Writer.Write(Enumerable.Repeat(CByte(128), Size).ToArray())
        End Using
        Return Path
    End Function

    ''' <summary>
    ''' Runs the window's messages, Timer1's ticks among them, for the given time.
    ''' </summary>
    Private Shared Sub Pump(milliseconds As Integer)
        Dim Clock = Stopwatch.StartNew()
        While Clock.ElapsedMilliseconds < milliseconds
            ' DoEvents dispatches queued messages, Timer1's ticks among them; without it the
            ' form's labels and bars would not update between steps.
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub

    ''' <summary>
    ''' Clicks a button that opens a modal dialog, and hands the dialog to answer once it is open.
    ''' </summary>
    Private Shared Sub ClickToDialog(button As Button, answer As Action(Of Form))
        ' A Windows Forms timer ticks on the UI thread, and ShowDialog's modal loop still
        ' dispatches messages, so this tick fires while PerformClick is blocked inside the dialog.
        Dim Waiter As New Timer() With {.Interval = 300}
        AddHandler Waiter.Tick, Sub()
                                    ' Stopping first keeps answer from running a second time if it
                                    ' outlasts the 300 ms interval.
                                    Waiter.Stop()
                                    ' The newest open form is taken to be the dialog the click
                                    ' opened.
                                    answer(Application.OpenForms(Application.OpenForms.Count - 1))
                                End Sub
        Waiter.Start()
        button.PerformClick()
        ' PerformClick returns only once the dialog has closed, so the timer is no longer needed
        ' here.
        Waiter.Dispose()
    End Sub

    Private Sub Choose(path As String)
        Form.ListBox1.Items.Add(path)
        ' Selecting the item is what makes the form load it; ChoosingAFileLoadsAndStartsIt checks
        ' that URL becomes this path.
        Form.ListBox1.SelectedItem = path
    End Sub

    Private Shared Sub Slide(bar As TrackBar, value As Integer)
        bar.Value = value
        ' Setting Value raises only ValueChanged; invoking OnScroll raises Scroll as a user drag
        ' would.
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub OpensWithRibbonButtonsAndPlayer()
        ' Both flags are Shared and stay true once set, so this holds in every test after the
        ' form's first start.
        Assert.True(DevExpress.UserSkins.BonusSkins.Registered AndAlso DevExpress.Skins.SkinManager.FormSkinsEnabled)
        Assert.Equal("Reproductor 1.1", Form.Text)
        Assert.Same(Form.RibbonControl1, Form.Ribbon)
        Assert.Equal("Reproductor", Form.RibbonControl1.Pages.Single().Text)
        Assert.Equal("Abrir", Form.SimpleButton6.Text)
        Assert.Equal("Monitor", Form.SimpleButton7.Text)
        Assert.NotNull(Form.SimpleButton6.ImageOptions.Image)
        Assert.True(Form.AxWindowsMediaPlayer2.Visible)
        Assert.Null(Form.AxWindowsMediaPlayer2.currentMedia)
    End Sub

    <Fact>
    Public Sub AbrirAddsEveryChosenFileAndCancelAddsNothing()
        Dim First = MakeWav("a.wav", 1)
        Dim Second = MakeWav("b.wav", 1)
        Form.OpenFileDialog1.InitialDirectory = Folder
        ClickToDialog(Form.SimpleButton6, Sub(Dialog)
                                              ' The file name box still holds its default text;
                                              ' typing two quoted names selects both files at
                                              ' once.
                                              Dialog.Controls.OfType(Of ComboBox)().Single(Function(Box) Box.Text = "OpenFileDialog1").Text = """a.wav"" ""b.wav"""
                                              Dialog.AcceptButton.PerformClick()
                                          End Sub)
        Assert.Equal({First, Second}, Form.ListBox1.Items.Cast(Of String)())
        Assert.Equal({"a.wav", "b.wav"}, Form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(Item) Item.Text))

        ClickToDialog(Form.SimpleButton6, Sub(Dialog) Dialog.CancelButton.PerformClick())
        Assert.Equal(2, Form.ListBox1.Items.Count)
        Assert.Equal(2, Form.ListView1.Items.Count)
    End Sub

    <Fact>
    Public Sub ChoosingAFileLoadsAndStartsIt()
        Dim Path = MakeWav("a.wav", 3)
        Choose(Path)
        Assert.Equal(Path, Form.AxWindowsMediaPlayer2.URL)
        Assert.Equal(3, Form.AxWindowsMediaPlayer2.currentMedia.duration, 2)
        Threading.Thread.Sleep(100)
        Assert.InRange(Form.AxWindowsMediaPlayer2.Ctlcontrols.currentPosition, 0.05, 3)
    End Sub

    <Fact>
    Public Sub PauseHoldsPlayGoesOnAndStopReturnsToTheStart()
        Choose(MakeWav("a.wav", 3))
        Dim Controls = Form.AxWindowsMediaPlayer2.Ctlcontrols
        ' Pause folds the elapsed time into StartPosition and resets the clock, so the position
        ' then stays exactly Held.
        Form.SimpleButton4.PerformClick()
        Dim Held = Controls.currentPosition
        Threading.Thread.Sleep(100)
        Assert.Equal(Held, Controls.currentPosition)
        Form.SimpleButton1.PerformClick()
        Threading.Thread.Sleep(100)
        Assert.True(Controls.currentPosition >= Held + 0.05)
        Form.SimpleButton5.PerformClick()
        ' Stop zeroes StartPosition and resets the clock, so this is exactly 0.
        Assert.Equal(0, Controls.currentPosition)
    End Sub

    <Fact>
    Public Sub PreviousAndNextFollowTheM3uListAndStopAtItsEnds()
        MakeWav("a.wav", 1)
        MakeWav(IO.Path.Combine("sub", "b.wav"), 2)
        Dim Last = MakeWav("c.wav", 3)
        Dim List = IO.Path.Combine(Folder, "list.m3u")
        ' Lines starting with # are skipped; relative names resolve against the list's folder, and
        ' the absolute Last passes through Path.Combine unchanged.
        IO.File.WriteAllLines(List, {"#EXTM3U", "a.wav", "#EXTINF:2,b", IO.Path.Combine("sub", "b.wav"), Last})
        Choose(List)
        Dim Player = Form.AxWindowsMediaPlayer2
        Dim Durations As New List(Of Double) From {Player.currentMedia.duration}
        ' Trace: previous at index 0 stays on a (1), next gives b (2) then c (3), next at the end
        ' stays on c (3), previous gives b (2).
        For Each Button In {Form.SimpleButton2, Form.SimpleButton3, Form.SimpleButton3, Form.SimpleButton3, Form.SimpleButton2}
            Button.PerformClick()
            Durations.Add(Math.Round(Player.currentMedia.duration))
        Next
        Threading.Thread.Sleep(100)
        ' From b, next moves to c, and MoveTo restarts the running clock at 0, so the 100 ms
        ' already played is dropped.
        Form.SimpleButton3.PerformClick()
        Assert.InRange(Player.Ctlcontrols.currentPosition, 0, 0.05)
        Assert.Equal({1.0, 1, 2, 3, 3, 2}, Durations)
    End Sub

    <Fact>
    Public Sub VolumeAndBalanceSlidersSetThePlayer()
        Slide(Form.TrackBarVolume, 70)
        Slide(Form.TrackBarBalance, -40)
        Assert.Equal(70, Form.AxWindowsMediaPlayer2.settings.volume)
        Assert.Equal(-40, Form.AxWindowsMediaPlayer2.settings.balance)
    End Sub

    <Fact>
    Public Sub Timer1ShowsDurationAndPositionOnceMediaIsLoaded()
        ' With no media loaded the label and bar keep their starting values.
        Pump(50)
        Assert.Equal("00:00", Form.Label1.Text)
        Assert.Equal(10, Form.TrackBar1.Maximum)

        Choose(MakeWav("a.wav", 2))
        Pump(700)
        ' Pausing freezes the position near 0.7 s, so the bar value read below cannot drift.
        Form.SimpleButton4.PerformClick()
        Pump(50)
        Assert.Equal("2", Form.Label1.Text)
        Assert.Equal(2, Form.TrackBar1.Maximum)
        Assert.Equal(1, Form.TrackBar1.Value)

        ' A culture with a decimal comma still rounds 0.6 s up to a bar of 1 that the position reaches.
        Dim Culture = Threading.Thread.CurrentThread.CurrentCulture
        Try
            ' es-ES writes decimals with a comma, so the 0.6 s duration shows as 0,6.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
            Choose(MakeWav("b.wav", 0.6))
            ' 800 ms is past the 0.6 s length; currentPosition is capped by Math.Min at 0.6.
            Pump(800)
            Assert.Equal("0,6", Form.Label1.Text)
            Assert.Equal(1, Form.TrackBar1.Maximum)
            Assert.Equal(1, Form.TrackBar1.Value)
        Finally
            ' The culture belongs to the thread, so it is put back for tests that follow on it.
            Threading.Thread.CurrentThread.CurrentCulture = Culture
        End Try
    End Sub

    <Fact>
    Public Sub MonitorOpensModallyWithItsPlayerMuted()
        ' Results are captured inside the callback because the dialog is already closed when
        ' ClickToDialog returns.
        Dim Shown As Form = Nothing
        Dim Modal, Muted As Boolean
        ClickToDialog(Form.SimpleButton7, Sub(Dialog)
                                              Shown = Dialog
                                              Modal = Dialog.Modal
                                              Muted = CType(Dialog, FrmMonitor).Reproductor1.settings.mute
                                              ' Closing the dialog ends its modal loop, letting
                                              ' PerformClick return.
                                              Dialog.Close()
                                          End Sub)
        Assert.IsType(Of FrmMonitor)(Shown)
        Assert.True(Modal)
        Assert.True(Muted)
    End Sub
End Class
