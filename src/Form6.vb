''' <summary>
''' Hands a chosen file to the dock's player and closes, while a cancelled dialog leaves the box
''' open.
''' </summary>
Public Class Form6

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Form1.AxWindowsMediaPlayer1.URL = OpenFileDialog1.FileName
            Me.Close()
        End If
    End Sub
End Class
