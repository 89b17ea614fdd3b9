''' <summary>
''' Checks that each list button fills the checked list from its configured root, searching
''' subfolders and keeping only that button's file types. AssertLists disables Button15 before the
''' click, so the assertion proves that listing re-enabled it. It then compares sorted full paths
''' with the list.
''' </summary>
Public Class ListTests
    Inherits FormTest

    Private Sub AssertLists(ByVal form As Form1, ByVal button As Button, ByVal ParamArray files As String())
        form.Button15.Enabled = False
        button.PerformClick()
        Assert.True(form.Button15.Enabled)
        Assert.Equal(files.Select(Function(file) Path.Combine(Folder, file)).OrderBy(Function(file) file), Items(form))
    End Sub

    <Fact>
    Public Sub ListButtonsListTheirFilesRecursively()
        ' notes.txt is absent from the expected list, so text files are not treated as music.
        Settings.mroot = Make("music", "a.mp3", "notes.txt")
        Make("music/sub", "b.wma")
        Settings.proot = Make("photos", "p.png", "r.bmp")
        Make("photos/sub", "q.jpg", "s.gif")
        Settings.vroot = Make("video", "a.avi")
        Make("video/sub", "v.mp4")
        Settings.isroot = Make("iso", "g.iso")
        Make("iso/sub", "h.cso", "i.zip")
        Dim form As Form1 = ShowForm1()
        AssertLists(form, form.Button1, "music/a.mp3", "music/sub/b.wma")
        AssertLists(form, form.Button2, "photos/p.png", "photos/r.bmp", "photos/sub/q.jpg")
        ' a.avi is not expected, only v.mp4.
        AssertLists(form, form.Button3, "video/sub/v.mp4")
        AssertLists(form, form.Button5, "iso/g.iso", "iso/sub/h.cso")
    End Sub

    <Fact>
    Public Sub HomebrewListsEveryFolderWithoutPercent()
        Make("home/Game/data")
        Make("home/Game%/data")
        Settings.homroot = Make("home")
        Dim form As Form1 = ShowForm1()
        ' Game% and its data subfolder are left out, along with any folder whose path contains a
        ' percent sign.
        AssertLists(form, form.Button4, "home/Game", "home/Game/data")
    End Sub

    <Fact>
    Public Sub MissingFolderLeavesTheList()
        Settings.mroot = Path.Combine(Folder, "none")
        Dim form As Form1 = ShowForm1()
        form.CheckedListBox1.Items.Add(Path.Combine(Folder, "kept"))
        ' The missing root leaves the earlier item in place, and Button15 is still enabled.
        AssertLists(form, form.Button1, "kept")
    End Sub
End Class
