<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' What every test of the dock shares: the settings at their defaults, a folder of its own, the
' dock started as the program starts it, and the modal windows that the code opens answered in
' order, as a user would answer them.
Public MustInherit Class DockTest
    Implements IDisposable

    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
    Private ReadOnly Steps As New Queue(Of Action(Of Form))
    Private Answering As Timer

    Sub New()
        Directory.CreateDirectory(Folder)
        ' Mono resets and saves only the settings that are loaded; reading one loads them all.
        Dim loaded = Settings.name
        Settings.Reset()
    End Sub

    Protected Function StartDock() As Form1
        ' The test host's own arguments reach Form1_Load as a file to import, which can't be read: each
        ' start reports it and reloads the saved settings, so the test's settings are saved first.
        Settings.Save()
        Dim queued = Steps.ToArray()
        Steps.Clear()
        Answer({Click("OK")}.Concat(queued).ToArray())
        Dim dock = MyProject.Forms.Form1
        dock.Show()
        Pump()
        Return dock
    End Function

    ' Lets the dock's timers run for a moment.
    Protected Shared Sub Pump()
        For i = 1 To 20
            Threading.Thread.Sleep(10)
            Application.DoEvents()
        Next
    End Sub

    ' One step a tick, on the modal window on top; a window that no step expects is closed, so that
    ' no test hangs.
    Protected Sub Answer(ParamArray windowSteps() As Action(Of Form))
        For Each windowStep In windowSteps
            Steps.Enqueue(windowStep)
        Next
        If Answering IsNot Nothing Then Return
        Answering = New Timer With {.Interval = 200}
        AddHandler Answering.Tick, Sub()
                                       Dim window = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                       If window Is Nothing Then Return
                                       window.BeginInvoke(If(Steps.Count > 0, Steps.Dequeue(), Sub(f As Form) f.Close()), window)
                                   End Sub
        Answering.Start()
    End Sub

    Protected Shared Function Click(text As String) As Action(Of Form)
        Return Sub(f) f.Controls.OfType(Of Button).First(Function(b) b.Text = text).PerformClick()
    End Function

    ' Types the path into a file dialog and accepts it.
    Protected Shared Function Choose(path As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   f.AcceptButton.PerformClick()
               End Sub
    End Function

    ' Runs xdotool on the display while the dock goes on taking its events: only the window on top
    ' takes a click, as for a user.
    Protected Shared Sub Xdotool(arguments As String)
        Using run = Process.Start("xdotool", arguments)
            Do Until run.HasExited
                Pump()
            Loop
        End Using
        Pump()
    End Sub

    Protected Shared Function Centre(control As Control) As String
        Dim spot = control.PointToScreen(New Point(control.Width \ 2, control.Height \ 2))
        Return spot.X & " " & spot.Y
    End Function

    ' A program of the test's own: it adds a line to the file "ran" each time that it starts.
    Protected Function Program() As String
        Dim script = Path.Combine(Folder, "program.sh")
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo started >> " & Path.Combine(Folder, "ran") & vbLf)
        Process.Start("chmod", "+x " & script).WaitForExit()
        Return script
    End Function

    Protected Function Runs() As Integer
        Threading.Thread.Sleep(2000)
        Return If(File.Exists(Path.Combine(Folder, "ran")), File.ReadAllLines(Path.Combine(Folder, "ran")).Length, 0)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Answering IsNot Nothing Then Answering.Dispose()
        For Each f In Application.OpenForms.Cast(Of Form).ToArray()
            f.Close()
            f.Dispose()
        Next
        Directory.Delete(Folder, True)
    End Sub
End Class
