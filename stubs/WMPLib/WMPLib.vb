' Stand-in for Windows Media Player's type library (WMPLib), a renderer that can't be had here.
' It plays no sound: a clock stands in for playback. Only the members that Form1 uses are here.
Namespace WMPLib

    Public Enum WMPPlayState
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum

    ''' <summary>
    ''' A media file. Its name is the file's title tag, else the file's name without extension; its
    ''' duration is read from the file. A file that can't be read gives duration 0.
    ''' </summary>
    Public Class Media
        Public ReadOnly name As String
        Friend ReadOnly duration As Double

        Friend Sub New(ByVal path As String)
            name = System.IO.Path.GetFileNameWithoutExtension(path)
            Try
                Using file As TagLib.File = TagLib.File.Create(path)
                    duration = file.Properties.Duration.TotalSeconds
                    If Not String.IsNullOrEmpty(file.Tag.Title) Then name = file.Tag.Title
                End Using
            Catch
            End Try
        End Sub

        Public ReadOnly Property durationString() As String
            Get
                Return Controls.Clock(duration)
            End Get
        End Property
    End Class

    Public Class MediaCollection
        Public Function add(ByVal path As String) As Media
            Return New Media(path)
        End Function
    End Class

    ''' <summary>
    ''' The transport. The position runs only while the media plays; at the media's duration it
    ''' stops.
    ''' </summary>
    Public Class Controls
        Friend media As Media
        Private ReadOnly watch As New System.Diagnostics.Stopwatch

        Friend Sub Load(ByVal value As Media)
            media = value
            watch.Restart()
        End Sub

        Public Sub play()
            If media IsNot Nothing Then watch.Start()
        End Sub

        Public Sub pause()
            watch.Stop()
        End Sub

        Private ReadOnly Property position() As Double
            Get
                If media Is Nothing Then Return 0
                Return System.Math.Min(watch.Elapsed.TotalSeconds, media.duration)
            End Get
        End Property

        Public ReadOnly Property currentPositionString() As String
            Get
                Return Clock(position)
            End Get
        End Property

        Friend ReadOnly Property playState() As WMPPlayState
            Get
                If media Is Nothing OrElse position >= media.duration Then Return WMPPlayState.wmppsStopped
                If watch.IsRunning Then Return WMPPlayState.wmppsPlaying
                Return WMPPlayState.wmppsPaused
            End Get
        End Property

        ' Seconds as "mm:ss".
        Friend Shared Function Clock(ByVal seconds As Double) As String
            Dim whole As Integer = CInt(System.Math.Floor(seconds))
            Return String.Format("{0:00}:{1:00}", whole \ 60, whole Mod 60)
        End Function
    End Class
End Namespace
