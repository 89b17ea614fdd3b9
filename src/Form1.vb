' Lets the user pick media files and folders from configured local roots and copy them onto a
' removable drive, with a small audio player. Each category button scans its root setting and
' refills CheckedListBox1 with full paths. The sync button Button15 then empties the drive's
' category folders and routes each checked path by extension into music, picture, video or iso, or
' copies it as a folder tree through CopyDirectory. Timer1 polls the drive through the psp field
' and, once a media name is shown in Label1, calls nexts when playback stops. Playback, nexts and
' previous all read the same list, and currentitem holds the index that nexts and previous step
' from.
Imports System.IO
Public Class Form1

    ''' <summary>
    ''' Replaced with a new DriveInfo each time CheckPsp or Button6 runs, so a changed drive setting
    ''' is picked up on the next use.
    ''' </summary>
    Dim psp As DriveInfo
    ''' <summary>
    ''' Only nexts and previous change it; loading a new list leaves it as it is.
    ''' </summary>
    Private currentitem As Integer = 0

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        loadMusic()
        ' Each list button enables sync, which the card view disables, as its list lines are text,
        ' not file paths.
        Button15.Enabled = True
    End Sub

    ''' <summary>
    ''' Scans the mroot setting and all its subfolders, listing every .mp3 path before any .wma
    ''' path. Both scans run before Clear, so if a scan throws (for example when the root is
    ''' missing) the catch leaves the previous list in place.
    ''' </summary>
    Private Sub loadMusic()
        Try

            Dim mp3Files, wmaFiles As String()

            Dim totMP3, totWMA As Integer
            Dim bc As Integer
            'Get Total MP3's
            totMP3 = Directory.GetFiles(My.Settings.mroot, "*.mp3", SearchOption.AllDirectories).Length
            'Fill Array
            mp3Files = Directory.GetFiles(My.Settings.mroot, "*.mp3", SearchOption.AllDirectories)

            'Get The Total WMA's
            totWMA = Directory.GetFiles(My.Settings.mroot, "*.wma", SearchOption.AllDirectories).Length
            'Fill Array
            wmaFiles = Directory.GetFiles(My.Settings.mroot, "*.wma", SearchOption.AllDirectories)

            CheckedListBox1.Items.Clear()

            For bc = 0 To totMP3 - 1
                CheckedListBox1.Items.Add(mp3Files(bc))
            Next
            For bc = 0 To totWMA - 1
                CheckedListBox1.Items.Add(wmaFiles(bc))
            Next
        Catch
            'Errors With Files

        End Try
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Form2.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        loadPhotos()
        Button15.Enabled = True
    End Sub
    ''' <summary>
    ''' Same pattern over proot: all .png, then all .jpg, then all .bmp, each found recursively. A
    ''' failing scan again keeps the old list, because Clear comes after the scans.
    ''' </summary>
    Private Sub loadPhotos()
        Try

            Dim pngFiles, jpgFiles, bmpFiles As String()

            Dim totPng, totJpg, totBmp As Integer
            Dim bc As Integer
            'Get Total PNG's
            totPng = Directory.GetFiles(My.Settings.proot, "*.png", SearchOption.AllDirectories).Length
            'Fill Array
            pngFiles = Directory.GetFiles(My.Settings.proot, "*.png", SearchOption.AllDirectories)

            'Get The Total JPG's
            totJpg = Directory.GetFiles(My.Settings.proot, "*.jpg", SearchOption.AllDirectories).Length
            'Fill Array
            jpgFiles = Directory.GetFiles(My.Settings.proot, "*.jpg", SearchOption.AllDirectories)


            totBmp = Directory.GetFiles(My.Settings.proot, "*.bmp", SearchOption.AllDirectories).Length
            'Fill Array
            bmpFiles = Directory.GetFiles(My.Settings.proot, "*.bmp", SearchOption.AllDirectories)

            CheckedListBox1.Items.Clear()

            For bc = 0 To totPng - 1
                CheckedListBox1.Items.Add(pngFiles(bc))
            Next

            For bc = 0 To totJpg - 1
                CheckedListBox1.Items.Add(jpgFiles(bc))
            Next
            For bc = 0 To totBmp - 1
                CheckedListBox1.Items.Add(bmpFiles(bc))
            Next
        Catch
            'Errors With Files

        End Try
    End Sub

    ''' <summary>
    ''' Lists only .mp4 files under vroot, recursively, with the same keep-old-list-on-error
    ''' behaviour.
    ''' </summary>
    Private Sub loadVideo()
        Try

            Dim mp4Files As String()

            Dim totMP4 As Integer
            Dim bc As Integer
            'Get Total MP4's
            totMP4 = Directory.GetFiles(My.Settings.vroot, "*.mp4", SearchOption.AllDirectories).Length
            'Fill Array
            mp4Files = Directory.GetFiles(My.Settings.vroot, "*.mp4", SearchOption.AllDirectories)


            CheckedListBox1.Items.Clear()

            For bc = 0 To totMP4 - 1
                CheckedListBox1.Items.Add(mp4Files(bc))
            Next
        Catch
            'Errors With Files

        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        loadVideo()
        Button15.Enabled = True
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        loadHomebrew()
        Button15.Enabled = True
    End Sub
    ''' <summary>
    ''' Lists directories, not files. With pattern * and AllDirectories every nested folder under
    ''' homroot appears, so a folder and each of its subfolders show as separate entries.
    ''' </summary>
    Private Sub loadHomebrew()
        Try
            Dim HomebrewDir As String()
            Dim totDir As Integer
            Dim bc As Integer
            totDir = Directory.GetDirectories(My.Settings.homroot, "*", SearchOption.AllDirectories).Length
            HomebrewDir = Directory.GetDirectories(My.Settings.homroot, "*", SearchOption.AllDirectories)

            CheckedListBox1.Items.Clear()

            For bc = 0 To totDir - 1
                ' Any path containing % is left out, including everything beneath such a folder:
                ' Game% and Game%\Data are both skipped. Button15 instead copies the sibling named
                ' like a listed folder with % appended.
                If HomebrewDir(bc).Contains("%") Then
                    'nothing to import removed %  directories from homebrew import
                Else
                    CheckedListBox1.Items.Add(HomebrewDir(bc))
                End If
            Next
        Catch
            'Errors With Files

        End Try
    End Sub
    ''' <summary>
    ''' Called on every Timer1 tick. Button6 is enabled only while the drive built from the drive
    ''' setting plus :\ reports ready, and its caption then names the username setting and the drive
    ''' letter. A drive setting that DriveInfo rejects throws, and the empty catch leaves the button
    ''' as it was.
    ''' </summary>
    Private Sub CheckPsp()
        Try
            psp = New DriveInfo(My.Settings.drive & ":\")
            If psp.IsReady = True Then

                Button6.Enabled = True
                Button6.Text = "PSP of " & My.Settings.username & " (" & My.Settings.drive & ")"
            Else
                Button6.Enabled = False
                Button6.Text = "PSP"
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Lists .iso then .cso files under isroot, recursively, keeping the old list if a scan throws.
    ''' </summary>
    Private Sub loadIso()
        Try

            Dim isoFiles, csoFiles As String()

            Dim totIso, totCso As Integer
            Dim bc As Integer
            'Get Total ISO's
            totIso = Directory.GetFiles(My.Settings.isroot, "*.iso", SearchOption.AllDirectories).Length
            'Fill Array
            isoFiles = Directory.GetFiles(My.Settings.isroot, "*.iso", SearchOption.AllDirectories)

            'Get The Total CSO's
            totCso = Directory.GetFiles(My.Settings.isroot, "*.cso", SearchOption.AllDirectories).Length
            'Fill Array
            csoFiles = Directory.GetFiles(My.Settings.isroot, "*.cso", SearchOption.AllDirectories)

            CheckedListBox1.Items.Clear()

            For bc = 0 To totIso - 1
                CheckedListBox1.Items.Add(isoFiles(bc))
            Next
            For bc = 0 To totCso - 1
                CheckedListBox1.Items.Add(csoFiles(bc))
            Next
        Catch
            'Errors With Files

        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        loadIso()
        Button15.Enabled = True
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

    End Sub

    ''' <summary>
    ''' Replaces the list with a text report about the drive. If the drive is not ready, the first
    ''' line reads False and reading VolumeLabel then throws, so the outer catch ends the report
    ''' there.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Try
            psp = New DriveInfo(My.Settings.drive & ":\")
            CheckedListBox1.Items.Clear()
            CheckedListBox1.Items.Add("PSP Connected: " & psp.IsReady.ToString)
            CheckedListBox1.Items.Add("Volume Label: " & psp.VolumeLabel)
            CheckedListBox1.Items.Add("________________________________________________")
            ' Sizes are raw byte counts as DriveInfo returns them, with no unit conversion.
            CheckedListBox1.Items.Add("Total Capacity: " & psp.TotalSize.ToString)
            CheckedListBox1.Items.Add("Available Free Space: " & psp.AvailableFreeSpace.ToString)
            CheckedListBox1.Items.Add("Total Free Space: " & psp.TotalFreeSpace.ToString)
            ' These four objects are used only to create a folder that turns out to be missing.
            Dim dirinfoAC0 As New DirectoryInfo(My.Settings.drive & ":\" & "music")
            Dim dirinfoAC1 As New DirectoryInfo(My.Settings.drive & ":\" & "picture")
            Dim dirinfoAC2 As New DirectoryInfo(My.Settings.drive & ":\" & "video")
            Dim dirinfoAC3 As New DirectoryInfo(My.Settings.drive & ":\" & "iso")

            CheckedListBox1.Items.Add("________________________________________________")
            Dim dirinfo0 As DirectoryInfo
            ' Each count looks only at the top level of its folder. When the folder is absent
            ' GetFiles throws, the warning is shown and the folder is created, so that count line
            ' is skipped this time and appears on the next click.
            Try
                dirinfo0 = New DirectoryInfo(My.Settings.drive & ":\" & "music")
                CheckedListBox1.Items.Add("Number of Songs on your PSP: " & (dirinfo0.GetFiles("*.mp3").Length + dirinfo0.GetFiles("*.wma").Length))
            Catch
                MessageBox.Show("Elephant could not find the music folder on your PSP system. Elephant will create it now", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dirinfoAC0.Create()
            End Try
            Dim dirinfo1 As DirectoryInfo
            Try
                dirinfo1 = New DirectoryInfo(My.Settings.drive & ":\" & "picture")
                CheckedListBox1.Items.Add("Number of Pictures on your PSP: " & (dirinfo1.GetFiles("*.png").Length + dirinfo1.GetFiles("*.jpg").Length + dirinfo1.GetFiles("*.bmp").Length).ToString())
            Catch
                MessageBox.Show("Elephant could not find the picture folder on your PSP system. Elephant will create it now", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dirinfoAC1.Create()
            End Try
            Dim dirinfo2 As DirectoryInfo
            Try
                dirinfo2 = New DirectoryInfo(My.Settings.drive & ":\" & "video")
                CheckedListBox1.Items.Add("Number of videos on your PSP: " & (dirinfo2.GetFiles("*.mp4").Length))
            Catch
                MessageBox.Show("Elephant could not find the video folder on your PSP system. Elephant will create it now", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dirinfoAC2.Create()
            End Try
            Dim dirinfo3 As DirectoryInfo
            Try
                dirinfo3 = New DirectoryInfo(My.Settings.drive & ":\" & "iso")
                CheckedListBox1.Items.Add("Number of ISO's on your PSP: " & (dirinfo3.GetFiles("*.iso").Length + dirinfo3.GetFiles("*.cso").Length))
            Catch
                MessageBox.Show("Elephant could not find the ISO folder on your PSP system. Elephant will create it now", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dirinfoAC3.Create()

            End Try
            CheckedListBox1.Items.Add("________________________________________________")
            Button15.Enabled = False
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The position text is read from MP's controls, and errors there are swallowed. Auto-advance
    ''' depends on Label1: only after playback code has written a media name there does a stopped
    ''' state trigger nexts. While Label1 reads exactly File Name, a stopped state is left alone.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        CheckPsp()
        Try
            Label2.Text = MP.Ctlcontrols.currentPositionString
        Catch ex As Exception
        End Try
        If Not Label1.Text = "File Name" Then

            If MP.playState = WMPLib.WMPPlayState.wmppsStopped Then
                nexts()
            End If
        End If

    End Sub

    ''' <summary>
    ''' One button cycles playback: paused resumes, playing pauses, and any other state starts the
    ''' selected list item. The image is set to spelen after resuming or a fresh start, and to pauze
    ''' after pausing.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If MP.playState = WMPLib.WMPPlayState.wmppsPaused Then
            MP.Ctlcontrols.play()
            Button12.BackgroundImage = My.Resources.spelen
            Exit Sub
        End If
        If MP.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            MP.Ctlcontrols.pause()
            Button12.BackgroundImage = My.Resources.pauze
            Exit Sub
        End If
        Button12.BackgroundImage = My.Resources.spelen
        Try
            ' Only .mp3 and .wma, in either letter case, start playback. With nothing selected,
            ' SelectedItem is Nothing and the catch ends the click silently.
            If CheckedListBox1.SelectedItem.ToString.ToLower.EndsWith(".mp3") OrElse CheckedListBox1.SelectedItem.ToString.ToLower.EndsWith(".wma") Then
                ' The item's path is added to the media collection and made current before play is
                ' called, so the name and duration labels read the new media.
                MP.currentMedia = MP.mediaCollection.add(CheckedListBox1.SelectedItem.ToString)
                MP.Ctlcontrols.play()
                Label1.Text = MP.currentMedia.name
                Label3.Text = MP.currentMedia.durationString

            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Sync overwrites the drive. delfol first deletes the loose files in each target folder, then
    ''' each checked path is copied. ProgressBar1 jumps to fixed values set by each branch, not by
    ''' the item count, and is set back to 0 at the end.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ProgressBar1.Value = 10
        delfol()
        ProgressBar1.Value = 30
        Dim i As Integer
        Dim strFile As FileInfo
        Dim dirinfo0 As DirectoryInfo
        Dim toplam As Integer = CheckedListBox1.CheckedItems.Count()

        For i = 0 To toplam - 1
            ' Checked items are path strings, so one path yields both a FileInfo and a
            ' DirectoryInfo; only the last branch uses the directory view. The tests use the
            ' lowercased full path, so C:\M\Song.MP3 goes to music.
            strFile = New FileInfo(CheckedListBox1.CheckedItems(i))
            dirinfo0 = New DirectoryInfo(CheckedListBox1.CheckedItems(i))

            If strFile.ToString.ToLower.EndsWith(".mp3") OrElse strFile.ToString.ToLower.EndsWith(".wma") Then
                ' The target is the drive letter, :\, the category folder and the file name: with
                ' drive E, C:\M\Song.MP3 becomes E:\music\Song.MP3. True overwrites a file of the
                ' same name, so two sources sharing a name leave only the later one.
                strFile.CopyTo(My.Settings.drive & ":\" & "music\" & strFile.Name, True)
                ProgressBar1.Value = 40
            Else
                If strFile.ToString.ToLower.EndsWith(".png") OrElse strFile.ToString.ToLower.EndsWith(".jpg") OrElse strFile.ToString.ToLower.EndsWith("bmp") Then
                    strFile.CopyTo(My.Settings.drive & ":\" & "picture\" & strFile.Name, True)
                    ProgressBar1.Value = 50
                Else
                    If strFile.ToString.ToLower.EndsWith(".mp4") Then
                        strFile.CopyTo(My.Settings.drive & ":\" & "video\" & strFile.Name, True)
                        ProgressBar1.Value = 60
                    Else
                        If strFile.ToString.ToLower.EndsWith(".iso") OrElse strFile.ToString.ToLower.EndsWith(".cso") Then
                            strFile.CopyTo(My.Settings.drive & ":\" & "iso\" & strFile.Name, True)
                            ProgressBar1.Value = 80
                        Else
                            ' Anything without a known extension is treated as a folder and copied
                            ' only if it exists. No colon is added here, so homfol must supply it:
                            ' drive E with homfol :\H\ sends C:\Apps\Tool to E:\H\Tool.
                            If dirinfo0.Exists Then
                                CopyDirectory(dirinfo0.ToString, My.Settings.drive & My.Settings.homfol & dirinfo0.Name, False)
                                ProgressBar1.Value = 90
                                Try
                                    ' Copies the matching folder with % appended, so C:\Apps\Tool%
                                    ' goes to E:\H\Tool%. CopyDirectory throws when that sibling
                                    ' is absent, and the empty catch makes it optional.
                                    CopyDirectory(dirinfo0.ToString & "%", My.Settings.drive & My.Settings.homfol & dirinfo0.Name & "%", False)
                                Catch
                                End Try
                                ProgressBar1.Value = 100
                            End If
                        End If
                    End If
                End If
            End If
        Next
        ProgressBar1.Value = 0
    End Sub

    ''' <summary>
    ''' Clears files before a sync. Kill with *.* deletes the matching files directly in each folder
    ''' but leaves subfolders. Each call has its own Try, so a missing or empty folder, where Kill
    ''' throws, does not stop the later ones.
    ''' </summary>
    Private Sub delfol()
        Try
            Kill(My.Settings.drive & ":\" & "music\" & "*.*")
        Catch ex As Exception

        End Try
        Try
            Kill(My.Settings.drive & ":\" & "picture\" & "*.*")
        Catch ex As Exception

        End Try
        Try
            Kill(My.Settings.drive & ":\" & "video\" & "*.*")
        Catch ex As Exception

        End Try
        Try
            Kill(My.Settings.drive & ":\" & "iso\" & "*.*")
        Catch ex As Exception

        End Try
        Try
            Kill(My.Settings.drive & My.Settings.homfol & "*.*")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies a folder tree recursively. With Overwrite False, a file already at the target is kept
    ''' and the source file skipped; True replaces it. The parent check only warns, and Create still
    ''' runs and builds any missing parents. A missing source throws DirectoryNotFoundException,
    ''' which callers must expect.
    ''' </summary>
    Public Sub CopyDirectory(ByVal SourcePath As String, ByVal DestPath As String, Optional ByVal Overwrite As Boolean = False)


        Dim SourceDir As New IO.DirectoryInfo(SourcePath)
        Dim DestDir As New IO.DirectoryInfo(DestPath)

        If SourceDir.Exists Then

            If Not DestDir.Parent.Exists Then MessageBox.Show("Directory does not exist." & vbNewLine & DestDir.Parent.FullName, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            If Not DestDir.Exists Then DestDir.Create()

            For Each SourceFile As IO.FileInfo In SourceDir.GetFiles
                If Overwrite Then
                    SourceFile.CopyTo(IO.Path.Combine(DestDir.FullName, SourceFile.Name), True)
                Else
                    If Not IO.File.Exists(IO.Path.Combine(DestDir.FullName, SourceFile.Name)) Then
                        SourceFile.CopyTo(IO.Path.Combine(DestDir.FullName, SourceFile.Name), False)
                    End If
                End If
            Next

            ' Overwrite is passed down, so the whole tree follows the same rule.
            For Each SourceSubDir As IO.DirectoryInfo In SourceDir.GetDirectories
                CopyDirectory(SourceSubDir.FullName, IO.Path.Combine(DestDir.FullName, SourceSubDir.Name), Overwrite)
            Next
        Else
            Throw New IO.DirectoryNotFoundException _
            ("Source directory does not exist: " & SourceDir.FullName)
        End If

    End Sub

    ''' <summary>
    ''' When no username is stored, warns and opens Form2 as the main window appears.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.username = "" Then
            MessageBox.Show("Elephant is not configured. Please run configuration first.", "Warning", MessageBoxButtons.OK)
            Form2.Show()
        End If
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        nexts()
    End Sub

    ''' <summary>
    ''' Moves to the next item, loads it into MP and refreshes the name and duration labels; setting
    ''' SelectedIndex also highlights it. On the last item it does nothing, so Timer1 stops
    ''' advancing at the end of the list. With three items and currentitem 1, it loads index 2, and
    ''' a further call leaves it at 2.
    ''' </summary>
    Private Sub nexts()
        If currentitem < CheckedListBox1.Items.Count - 1 Then
            currentitem += 1
            CheckedListBox1.SelectedIndex = currentitem
            MP.currentMedia = MP.mediaCollection.add(CheckedListBox1.SelectedItem.ToString)
            Label1.Text = MP.currentMedia.name
            Label3.Text = MP.currentMedia.durationString
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        previous()
    End Sub

    Private Sub previous()
        ' Stops at the first item. It does not wrap. An index beyond a shorter list loaded since
        ' steps back to that list's last item.
        If currentitem > CheckedListBox1.Items.Count Then currentitem = CheckedListBox1.Items.Count
        If currentitem > 0 Then
            currentitem -= 1
            CheckedListBox1.SelectedIndex = currentitem
            ' Mirrors nexts: the item stepped to becomes the current media and both labels are
            ' refreshed.
            MP.currentMedia = MP.mediaCollection.add(CheckedListBox1.SelectedItem.ToString)
            Label1.Text = MP.currentMedia.name
            Label3.Text = MP.currentMedia.durationString

        End If
    End Sub
End Class
