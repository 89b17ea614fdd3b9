''' <summary>
''' Each test works in a folder of its own, on Form1 as the program creates it, and closes every form
''' it opened.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Friend ReadOnly Settings As Global.Elephant.My.MySettings = Global.Elephant.My.MySettings.Default

    Protected Sub New()
        Settings.username = "Ann"
    End Sub

    ''' <summary>Creates a folder under the test's folder, with empty files, and returns its path.</summary>
    Protected Function Make(ByVal folderPath As String, ByVal ParamArray files As String()) As String
        Dim full As String = Directory.CreateDirectory(Path.Combine(Folder, folderPath)).FullName
        For Each file As String In files
            IO.File.WriteAllText(Path.Combine(full, file), "")
        Next
        Return full
    End Function

    ''' <summary>Writes an MP3 of a little over the given seconds: silent MPEG-1 Layer III frames at 128 kbit/s.</summary>
    Protected Sub Mp3(ByVal filePath As String, ByVal seconds As Integer)
        Dim frame(416) As Byte
        frame(0) = &HFF : frame(1) = &HFB : frame(2) = &H90
        Using stream As FileStream = IO.File.Create(Path.Combine(Folder, filePath))
            For i As Integer = 1 To 40 * seconds
                stream.Write(frame, 0, frame.Length)
            Next
        End Using
    End Sub

    Protected Function ShowForm1() As Form1
        Dim form As Form1 = Global.Elephant.My.MyProject.Forms.Form1
        form.Show()
        Return form
    End Function

    Protected Shared Function Items(ByVal form As Form1) As String()
        Return form.CheckedListBox1.Items.Cast(Of String)().OrderBy(Function(item) item).ToArray()
    End Function

    ''' <summary>Runs the message loop, as the program does, until the condition holds or the seconds pass.</summary>
    Protected Shared Function PumpUntil(ByVal condition As Func(Of Boolean), ByVal seconds As Double) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        While Not condition() AndAlso watch.Elapsed.TotalSeconds < seconds
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function

    ''' <summary>Runs the action, closing each message box that it shows; returns how many it closed.</summary>
    Protected Shared Function ClosingMessageBoxes(ByVal action As Action) As Integer
        Dim closed As Integer = 0
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f IsNot Form1 AndAlso TypeOf f IsNot Form2).ToArray()
                                           box.Close()
                                           closed += 1
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return closed
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            form.Dispose()
        Next
        Directory.Delete(Folder, True)
    End Sub
End Class
