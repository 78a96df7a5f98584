Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.color
        AddHandler Form1.Shown, AddressOf Form1_Shown
    End Sub

    'Mono shows Form2 above the dock: the dock is raised over it once Form2 is shown, and again once
    'the dock itself is shown, as a message box in the dock's Load can come before that.
    Private Sub Form2_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        BeginInvoke(New MethodInvoker(AddressOf Form1.BringToFront))
    End Sub

    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs)
        Form1.BringToFront()
    End Sub
End Class
