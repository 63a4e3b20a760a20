' Stand-in for the Windows Media Player ActiveX control, which needs COM and Windows.
' It plays no sound and shows no picture: it keeps the playlist, the position and the settings,
' and reads each file's duration with TagLibSharp.
Imports System.ComponentModel

Namespace AxWMPLib
    ''' <summary>
    ''' The player control. Setting URL loads the media and starts it.
    ''' </summary>
    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Private urlValue As String

        ''' <summary>
        ''' The real control's persisted state; the stand-in has none.
        ''' </summary>
        Public Property OcxState As AxHost.State
        Public ReadOnly Property Ctlcontrols As New WMPLib.PlayerControls()
        Public ReadOnly Property settings As New WMPLib.PlayerSettings()

        ''' <summary>
        ''' The current playlist entry; Nothing until a URL is set.
        ''' </summary>
        Public ReadOnly Property currentMedia As WMPLib.Media
            Get
                Return Ctlcontrols.Media
            End Get
        End Property

        ''' <summary>
        ''' An .m3u list becomes the playlist; any other file is a playlist of one.
        ''' </summary>
        Public Property URL As String
            Get
                Return urlValue
            End Get
            Set(value As String)
                urlValue = value
                If String.Equals(IO.Path.GetExtension(value), ".m3u", StringComparison.OrdinalIgnoreCase) Then
                    Ctlcontrols.Open(ReadPlaylist(value))
                Else
                    Ctlcontrols.Open({value})
                End If
                Ctlcontrols.play()
            End Set
        End Property

        ''' <summary>
        ''' One path a line; lines starting with # are skipped, and relative paths are taken from
        ''' the list's folder.
        ''' </summary>
        Private Shared Function ReadPlaylist(path As String) As List(Of String)
            Dim Folder = IO.Path.GetDirectoryName(IO.Path.GetFullPath(path))
            Return (From Line In IO.File.ReadAllLines(path)
                    Where Line.Trim() <> "" AndAlso Not Line.StartsWith("#")
                    Select IO.Path.Combine(Folder, Line.Trim())).ToList()
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace WMPLib
    ''' <summary>
    ''' One media file and its length.
    ''' </summary>
    Public Class Media
        ''' <summary>
        ''' The length in seconds, read from the file.
        ''' </summary>
        Public ReadOnly Property duration As Double

        Public Sub New(path As String)
            Using File = TagLib.File.Create(path)
                duration = File.Properties.Duration.TotalSeconds
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' Held as set; no sound is made here.
    ''' </summary>
    Public Class PlayerSettings
        Public Property volume As Integer
        Public Property balance As Integer
        Public Property mute As Boolean
    End Class

    ''' <summary>
    ''' The playlist and the position, which advances with real time while playing.
    ''' </summary>
    Public Class PlayerControls
        Private ReadOnly Playlist As New List(Of String)()
        Private Index As Integer
        ' Runs while playing; the position is StartPosition plus its elapsed time.
        Private ReadOnly Clock As New Stopwatch()
        Private StartPosition As Double

        Friend Property Media As Media

        ''' <summary>
        ''' The position in seconds, up to the current media's duration; 0 with no media.
        ''' </summary>
        Public ReadOnly Property currentPosition As Double
            Get
                Return Math.Min(StartPosition + Clock.Elapsed.TotalSeconds, If(Media?.duration, 0))
            End Get
        End Property

        Friend Sub Open(paths As IEnumerable(Of String))
            Playlist.Clear()
            Playlist.AddRange(paths)
            MoveTo(0)
        End Sub

        ''' <summary>
        ''' Makes entry i the current media, from position 0.
        ''' </summary>
        Private Sub MoveTo(i As Integer)
            Media = New Media(Playlist(i))
            Index = i
            StartPosition = 0
            If Clock.IsRunning Then Clock.Restart() Else Clock.Reset()
        End Sub

        Public Sub play()
            Clock.Start()
        End Sub

        Public Sub pause()
            StartPosition = currentPosition
            Clock.Reset()
        End Sub

        Public Sub [stop]()
            StartPosition = 0
            Clock.Reset()
        End Sub

        Public Sub previous()
            If Index > 0 Then MoveTo(Index - 1)
        End Sub

        Public Sub [next]()
            If Index < Playlist.Count - 1 Then MoveTo(Index + 1)
        End Sub
    End Class
End Namespace
