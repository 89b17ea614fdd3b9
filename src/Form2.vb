''' <summary>
''' Configuration dialog for the eight user settings: the user name, the five media and homebrew
''' roots, the home folder and the drive. Load copies each setting into its own text box. Button1
''' writes the boxes back in the same pairing, persists them and closes the dialog, so TextBox n
''' always round-trips the same setting.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = My.Settings.username
        TextBox2.Text = My.Settings.mroot
        TextBox3.Text = My.Settings.proot
        TextBox4.Text = My.Settings.vroot
        TextBox5.Text = My.Settings.homroot
        TextBox6.Text = My.Settings.isroot
        TextBox7.Text = My.Settings.homfol
        TextBox8.Text = My.Settings.drive
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.username = TextBox1.Text
        My.Settings.mroot = TextBox2.Text
        My.Settings.proot = TextBox3.Text
        My.Settings.vroot = TextBox4.Text
        My.Settings.homroot = TextBox5.Text
        My.Settings.isroot = TextBox6.Text
        My.Settings.homfol = TextBox7.Text
        My.Settings.drive = TextBox8.Text
        ' Save writes the values to the user's settings store; without it the new values would
        ' last only for this run.
        My.Settings.Save()
        Me.Close()
    End Sub
End Class
