''' <summary>
''' Assigns a program file to each of six slots. All six buttons share one handler, which takes the
''' slot number from the button's own name, then stores the chosen path in the matching setting and
''' text box.
''' </summary>
Public Class Form5

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For i As Integer = 1 To 6
            Controls("TextBox" & i).Text = My.Settings("pic" & i)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' For example, Button4 gives "4", which selects the setting pic4 and TextBox4.
            Dim slot As String = sender.Name.Replace("Button", "")
            My.Settings("pic" & slot) = OpenFileDialog1.FileName
            Controls("TextBox" & slot).Text = OpenFileDialog1.FileName
            My.Settings.Save()
            MsgBox("Program saved. Please restart this program to see its icon on the dock.")
        End If
    End Sub
End Class
