''' <summary>
''' Edits the stored user name. The box opens with the saved name, and Save writes the text back to
''' the settings, reports the change and closes.
''' </summary>
Public Class Form3

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = My.Settings.name
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.name = TextBox1.Text
        My.Settings.Save()
        MsgBox("Name saved. Please restart this program for settings to take effect.")
        Me.Close()
    End Sub
End Class
