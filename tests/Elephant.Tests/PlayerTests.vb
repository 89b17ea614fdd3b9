''' <summary>
''' Drives Form1's player: Button12 plays or pauses, Button13 and Button11 step through the list,
''' and a timer updates the labels. Mp3 writes real files, so the player reads true durations. With
''' no title tag, a media name is the file name without extension, which NameAt reproduces.
''' </summary>
Public Class PlayerTests
    Inherits FormTest

    ''' <summary>
    ''' File i is named by letter, so ShowMusic(3, 5) gives a 3-second a.mp3 and a 5-second b.mp3.
    ''' </summary>
    Private Function ShowMusic(ByVal ParamArray seconds As Integer()) As Form1
        Settings.mroot = Make("music")
        For i As Integer = 0 To seconds.Length - 1
            Mp3("music/" & ChrW(AscW("a"c) + i) & ".mp3", seconds(i))
        Next
        Dim form As Form1 = ShowForm1()
        form.Button1.PerformClick()
        Return form
    End Function

    Private Shared Function NameAt(ByVal form As Form1, ByVal index As Integer) As String
        Return Path.GetFileNameWithoutExtension(form.CheckedListBox1.Items(index).ToString)
    End Function

    <Fact>
    Public Sub PlayPausesAndResumes()
        Dim form As Form1 = ShowMusic()
        Mp3("music/B.MP3", 5)
        form.CheckedListBox1.Items.Add(Path.Combine(Folder, "music", "B.MP3"))
        ' With nothing selected, Button12 loads nothing and Label1 keeps its "File Name" text.
        form.Button12.PerformClick()
        Assert.Equal("File Name", form.Label1.Text)
        form.CheckedListBox1.SelectedIndex = 0
        form.Button12.PerformClick()
        Assert.Equal("B", form.Label1.Text)
        ' Clock floors the duration, so a file a little over 5 seconds long shows 00:05.
        Assert.Equal("00:05", form.Label3.Text)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, form.MP.playState)
        form.Button12.PerformClick()
        Assert.Equal(WMPLib.WMPPlayState.wmppsPaused, form.MP.playState)
        form.Button12.PerformClick()
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, form.MP.playState)
    End Sub

    <Fact>
    Public Sub NextAndPreviousStepFromTheFormsOwnIndexAndStopAtTheEnds()
        Dim form As Form1 = ShowMusic(5, 5, 5)
        form.CheckedListBox1.SelectedIndex = 2
        form.Button12.PerformClick()
        ' The first next lands on 1 rather than staying past 2, so steps come from the form's own
        ' index, not the selected one. Next stops at 2 and previous stops at 0.
        For Each stepTo As Tuple(Of Button, Integer) In {Tuple.Create(form.Button13, 1), Tuple.Create(form.Button13, 2), Tuple.Create(form.Button13, 2),
                                                         Tuple.Create(form.Button11, 1), Tuple.Create(form.Button11, 0), Tuple.Create(form.Button11, 0)}
            stepTo.Item1.PerformClick()
            Assert.Equal(stepTo.Item2, form.CheckedListBox1.SelectedIndex)
            Assert.Equal(NameAt(form, stepTo.Item2), form.Label1.Text)
            Assert.Equal(NameAt(form, stepTo.Item2), form.MP.currentMedia.name)
        Next
        form.Button13.PerformClick()
        form.Button13.PerformClick()
        Settings.mroot = Make("short", "z.mp3")
        form.Button1.PerformClick()
        ' The form's index is left at 2. After relisting to the single z.mp3, previous still plays
        ' z, so an index past the new list's end lands on its only item.
        form.Button11.PerformClick()
        Assert.Equal("z", form.Label1.Text)
    End Sub

    <Fact>
    Public Sub TimerShowsThePositionAndLoadsTheNextWhenStopped()
        Dim form As Form1 = ShowMusic(3, 5)
        form.CheckedListBox1.SelectedIndex = 0
        form.Button12.PerformClick()
        Assert.True(PumpUntil(Function() form.Label2.Text = "00:01", 3))
        Assert.Equal(NameAt(form, 0), form.Label1.Text)
        ' a.mp3 lasts a little over 3 seconds. Once it reports stopped at its duration, the timer
        ' loads b within the 4 seconds, and b is playing.
        Assert.True(PumpUntil(Function() form.Label1.Text = NameAt(form, 1), 4))
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, form.MP.playState)
    End Sub
End Class
