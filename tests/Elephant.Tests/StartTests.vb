''' <summary>
''' Checks startup and the configuration dialog. With an empty user name, showing Form1 raises one
''' message box, leaves Form2 visible and still loads the form's images. Button9 opens Form2 with
''' the current settings, and its save persists all eight.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub StartWithoutUserWarnsAndOpensConfiguration()
        Settings.username = ""
        Dim form As Form1 = Nothing
        ' form is assigned inside the lambda because ClosingMessageBoxes takes an Action.
        Assert.Equal(1, ClosingMessageBoxes(Sub() form = ShowForm1()))
        Assert.True(Application.OpenForms.OfType(Of Form2)().Single().Visible)
        Assert.NotNull(form.Icon)
        Assert.NotNull(form.Panel4.BackgroundImage)
        Assert.NotNull(form.Button12.BackgroundImage)
    End Sub

    <Fact>
    Public Sub ConfigurationSavesTheEightSettings()
        Settings.mroot = "/music/before"
        ShowForm1().Button9.PerformClick()
        Dim config As Form2 = Application.OpenForms.OfType(Of Form2)().Single()
        Assert.Equal("/music/before", config.TextBox2.Text)
        Dim values As String() = {"Bea", "/m", "/p", "/v", "/h", "/i", ":\PSP\GAME\", "/card"}
        Dim boxes As TextBox() = {config.TextBox1, config.TextBox2, config.TextBox3, config.TextBox4, config.TextBox5, config.TextBox6, config.TextBox7, config.TextBox8}
        For i As Integer = 0 To 7
            boxes(i).Text = values(i)
        Next
        config.Button1.PerformClick()
        Assert.True(config.IsDisposed)
        ' The user name is overwritten before Reload, so the asserted values can only come from
        ' the saved store.
        Settings.username = "Ann"
        Settings.Reload()
        Assert.Equal(values, {Settings.username, Settings.mroot, Settings.proot, Settings.vroot, Settings.homroot, Settings.isroot, Settings.homfol, Settings.drive})
    End Sub
End Class
