Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.color
    End Sub

    'Mono shows Form2 above the dock: the dock is raised over it once it is shown.
    Private Sub Form2_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        BeginInvoke(New MethodInvoker(AddressOf Form1.BringToFront))
    End Sub
End Class
