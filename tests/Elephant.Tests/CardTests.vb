''' <summary>A folder stands in for the card: with drive P, the card's root is the folder "P:".</summary>
Public Class CardTests
    Inherits FormTest

    ''' <summary>
    ''' The base constructor has already set the user name to Ann, which the card caption test
    ''' expects.
    ''' </summary>
    Public Sub New()
        ' The drive is a full path inside the test folder; the tests' "card:" folder is this value
        ' followed by a colon.
        Settings.drive = Path.Combine(Folder, "card")
        ' The home folder is appended after the drive, so the sync test expects homebrew under
        ' card:/PSP/GAME.
        Settings.homfol = ":\PSP\GAME\"
    End Sub

    <Fact>
    Public Sub DetectionNamesTheUsersCard()
        Make("card:")
        Dim form As Form1 = ShowForm1()
        ' Card detection does not finish inside Show, so the message loop is pumped for up to
        ' three seconds until the caption changes.
        Assert.True(PumpUntil(Function() form.Button6.Text <> "PSP", 3))
        Assert.Equal("PSP of Ann (" & Settings.drive & ")", form.Button6.Text)
        Assert.True(form.Button6.Enabled)
    End Sub

    <Fact>
    Public Sub CardViewCountsAndCreatesMissingFolders()
        ' c.txt is not counted, so the songs total is 2 (mp3 and wma) and the pictures total is 1.
        Make("card:/music", "a.mp3", "b.wma", "c.txt")
        Make("card:/picture", "c.png")
        Dim form As Form1 = ShowForm1()
        Assert.Equal(2, ClosingMessageBoxes(Sub() form.Button6.PerformClick()))
        Dim lines As String() = Items(form)
        Assert.Contains("Number of Songs on your PSP: 2", lines)
        Assert.Contains("Number of Pictures on your PSP: 1", lines)
        Assert.Contains(lines, Function(line) line.StartsWith("Total Capacity: "))
        Assert.Contains(lines, Function(line) line.StartsWith("Available Free Space: "))
        ' The test never made the video and iso folders, so their existence shows that the card
        ' view created them.
        Assert.True(Directory.Exists(Path.Combine(Folder, "card:/video")))
        Assert.True(Directory.Exists(Path.Combine(Folder, "card:/iso")))
        Assert.False(form.Button15.Enabled)
    End Sub

    <Fact>
    Public Sub SyncReplacesTheCardsMediaWithTheCheckedItems()
        For Each mediaFolder As String In {"music", "picture", "video", "iso"}
            Make("card:/" & mediaFolder, "old.mp3")
        Next
        ' stale.txt sits loose in PSP/GAME and is expected to be gone, while OldGame and its file
        ' are expected to remain.
        Make("card:/PSP/GAME", "stale.txt")
        Make("card:/PSP/GAME/OldGame", "keep.txt")
        Make("media", "a.mp3", "B.MP3", "p.jpg", "v.mp4", "g.cso", "unchecked.mp3")
        Make("home/Game/data", "x.dat")
        Make("home/Game%", "EBOOT.PBP")
        Settings.homroot = Make("home")
        Dim form As Form1 = ShowForm1()
        form.Button4.PerformClick()
        For Each file As String In {"a.mp3", "B.MP3", "p.jpg", "v.mp4", "g.cso", "unchecked.mp3"}
            form.CheckedListBox1.Items.Add(Path.Combine(Folder, "media", file))
        Next
        For i As Integer = 0 To form.CheckedListBox1.Items.Count - 1
            ' Every item except unchecked.mp3 and the data folder is checked; x.dat is still
            ' expected on the card because its parent Game is copied whole.
            form.CheckedListBox1.SetItemChecked(i, Not form.CheckedListBox1.Items(i).ToString.EndsWith("unchecked.mp3") AndAlso Not form.CheckedListBox1.Items(i).ToString.EndsWith("data"))
        Next
        form.Button15.PerformClick()
        Dim card As String = Path.Combine(Folder, "card:")
        ' Paths are taken relative to the card root and sorted on both sides; no old.mp3 is
        ' expected, so sync replaces each media folder's contents.
        Assert.Equal({"iso/g.cso", "music/a.mp3", "music/B.MP3", "picture/p.jpg", "video/v.mp4",
                      "PSP/GAME/Game%/EBOOT.PBP", "PSP/GAME/Game/data/x.dat", "PSP/GAME/OldGame/keep.txt"}.OrderBy(Function(file) file),
                     Directory.GetFiles(card, "*", SearchOption.AllDirectories).Select(Function(file) file.Substring(card.Length + 1)).OrderBy(Function(file) file))
        Assert.Equal(0, form.ProgressBar1.Value)
    End Sub
End Class
