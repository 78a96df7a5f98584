''' <summary>
''' Lets the user pick a background colour by name. OK saves it and repaints Form2 at once, while an
''' empty choice closes the box unchanged.
''' </summary>
Public Class Form4

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.SelectedItem = My.Settings.color.Name
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComboBox1.Text <> "" Then
            My.Settings.color = Color.FromName(ComboBox1.Text)
            My.Settings.Save()
            Form2.BackColor = My.Settings.color
        End If
        Me.Close()
    End Sub
End Class
