' The jobs of the dock itself, Form1, each driven as a user starts it.
Public Class DockJobsTests
    Inherits DockTest

    ''' <summary>
    ''' These are the six separator lines that the grid-lines setting shows or hides, and every
    ''' grid-line check asserts all six together.
    ''' </summary>
    Private Function Separators(dock As Form1) As PictureBox()
        Return {dock.PictureBox3, dock.PictureBox4, dock.PictureBox5, dock.PictureBox6, dock.PictureBox7, dock.PictureBox8}
    End Function

    <Fact>
    Sub Start_ShowsWhatTheSettingsHold()
        Settings.name = "Ann"
        Settings.color = Color.Green
        ' Program() writes a script into the test folder. Only slot 2 is filled, so Pic2 must get
        ' an image while the empty Pic1 gets none.
        Settings.pic2 = Program()
        Settings.gridlines = "visible"
        Dim dock = StartDock()
        Assert.True(dock.yourname.Visible)
        Assert.StartsWith("Ann", dock.yourname.Text)
        Assert.Equal(Color.Green, MyProject.Forms.Form2.BackColor)
        Assert.True(MyProject.Forms.Form2.Visible)
        ' The background sits 19 pixels below the dock's top-left corner, so a dock at (100, 50)
        ' puts it at (100, 69).
        Assert.Equal(New Point(dock.Left, dock.Top + 19), MyProject.Forms.Form2.Location)
        Assert.NotNull(dock.Pic2.Image)
        Assert.Null(dock.Pic1.Image)
        Assert.All(Separators(dock), Sub(line) Assert.True(line.Visible))
        Assert.True(dock.NotifyIcon1.Visible)
        ' Starting the dock registers the .mybar extension, whose default value names the file
        ' type mybarfile.
        Assert.Equal("mybarfile", Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(".mybar").GetValue(""))
    End Sub

    <Fact>
    Sub Start_WithTheDefaultsHidesTheNameAndTheGridLines()
        ' Nothing is set here, so the constructor's Reset leaves the name empty and the grid lines
        ' at their default.
        Dim dock = StartDock()
        Assert.False(dock.yourname.Visible)
        Assert.All(Separators(dock), Sub(line) Assert.False(line.Visible))
    End Sub

    <Fact>
    Sub Move_TheDockAndItsBackgroundFollowTheMouse()
        Dim dock = StartDock()
        Dim start = dock.Location
        ' Presses on PictureBox1, drags 40 right and 30 down, and releases. The pauses let the
        ' dock handle each mouse event before the next one.
        Xdotool("mousemove " & Centre(dock.PictureBox1) & " mousedown 1 sleep 0.3 mousemove_relative 40 30 sleep 0.3 mouseup 1")
        Assert.Equal(start + New Size(40, 30), dock.Location)
        ' Form2 must follow the drag and keep its 19-pixel offset.
        Assert.Equal(New Point(dock.Left, dock.Top + 19), MyProject.Forms.Form2.Location)
    End Sub

    <Fact>
    Sub DockWindow_CentresTheDockAtTheTop()
        Dim dock = StartDock()
        ' The dock starts off-centre, so the click must move it both up and sideways.
        dock.Location = New Point(3, 300)
        dock.Button3.PerformClick()
        Assert.Equal(0, dock.Top)
        ' Centred means equal space on both sides, so 2*Left + Width equals the work-area width
        ' within one pixel. For example, a 1920-wide area and a 601-wide dock give Left 659 or
        ' 660, and the difference is -1 or 1.
        Assert.InRange(dock.Left * 2 + dock.Width - Screen.PrimaryScreen.WorkingArea.Width, -1, 1)
    End Sub

    <Fact>
    Sub HideAndShow_TakeTheBackgroundAlong()
        Dim dock = StartDock()
        ' Button2 hides the dock, and the background form must hide with it and come back with the
        ' tray's Show Dock item.
        dock.Button2.PerformClick()
        Assert.False(dock.Visible)
        Assert.False(MyProject.Forms.Form2.Visible)
        dock.ShowDockToolStripMenuItem.PerformClick()
        Assert.True(dock.Visible)
        Assert.True(MyProject.Forms.Form2.Visible)
    End Sub

    <Fact>
    Sub Close_FromEachWayOutLeavesNoWindow()
        ' Each way out is tried on a fresh dock: the close button and two Exit menu items.
        For Each way As Action(Of Form1) In {Sub(dock As Form1) dock.Button1.PerformClick(),
                                             Sub(dock As Form1) dock.ExitToolStripMenuItem.PerformClick(),
                                             Sub(dock As Form1) dock.ExitToolStripMenuItem2.PerformClick()}
            way(StartDock())
            ' Lets the closing finish before checking that no form, Form2 included, is still open.
            Application.DoEvents()
            Assert.Empty(Application.OpenForms)
        Next
    End Sub

    <Fact>
    Sub GridLines_ToggleAndHoldAtTheNextStart()
        Dim dock = StartDock()
        ' The defaults hide the lines, so the first click shows them.
        dock.ShowGridLinesToolStripMenuItem.PerformClick()
        Assert.All(Separators(dock), Sub(line) Assert.True(line.Visible))
        dock.Close()
        ' Reloading from disk shows that the toggle saved itself. The next start must then show
        ' the lines again.
        Settings.Reload()
        dock = StartDock()
        Assert.All(Separators(dock), Sub(line) Assert.True(line.Visible))
        dock.ShowGridLinesToolStripMenuItem.PerformClick()
        Assert.All(Separators(dock), Sub(line) Assert.False(line.Visible))
        ' After the second toggle, the saved value must be back to "invisible".
        Settings.Reload()
        Assert.Equal("invisible", Settings.gridlines)
    End Sub

    <Fact>
    Sub ResetAll_SavesEveryDefault()
        ' Every setting is moved off its default and saved, so the reset must write each one back.
        Settings.name = "Ann"
        Settings.color = Color.Red
        Settings.pic6 = "/bin/true"
        Settings.gridlines = "visible"
        Settings.runonce = "true"
        Settings.Save()
        ' This OK answers the box that the reset opens. It comes after StartDock's own leading OK.
        Answer(Click("OK"))
        StartDock().ResetAllToolStripMenuItem.PerformClick()
        Settings.Reload()
        ' The ten values in order are the name, the colour, the six program paths, the grid lines
        ' and runonce.
        Assert.Equal({"", "Color [Black]", "", "", "", "", "", "", "invisible", "false"},
                     {Settings.name, Settings.color.ToString(), Settings.pic1, Settings.pic2, Settings.pic3, Settings.pic4, Settings.pic5, Settings.pic6, Settings.gridlines, Settings.runonce})
    End Sub

    <Fact>
    Sub Export_WritesTheNineLines()
        Settings.name = "Ann"
        Settings.color = Color.Red
        Settings.pic1 = "/bin/true"
        Settings.gridlines = "visible"
        Dim exported = Path.Combine(Folder, "ann.mybar")
        ' The save dialog gets the path typed in, and OK then dismisses the box that follows the
        ' export.
        Answer(Choose(exported), Click("OK"))
        StartDock().ExportToolStripMenuItem.PerformClick()
        Assert.Equal({"Ann", "Color [Red]", "/bin/true", "", "", "", "", "", "visible"}, File.ReadAllLines(exported))
    End Sub

    ''' <summary>
    ''' Names the file after its line count, so nine lines give 9.mybar and files of different
    ''' lengths in one test don't collide.
    ''' </summary>
    Private Function MybarFile(ParamArray lines() As String) As String
        Dim name = Path.Combine(Folder, lines.Length & ".mybar")
        File.WriteAllLines(name, lines)
        Return name
    End Function

    <Fact>
    Sub Import_AfterYesTheNineLinesBecomeTheSettings()
        ' Picks the file, confirms with Yes, then dismisses the final box with OK. Slots 2 to 5
        ' are empty in the file.
        Answer(Choose(MybarFile("Bob", "Color [Orange]", "/bin/true", "", "", "", "", "/bin/ls", "visible")), Click("Yes"), Click("OK"))
        StartDock().ImportToolStripMenuItem.PerformClick()
        Settings.Reload()
        Assert.Equal({"Bob", "Color [Orange]", "/bin/true", "/bin/ls", "visible"},
                     {Settings.name, Settings.color.ToString(), Settings.pic1, Settings.pic6, Settings.gridlines})
    End Sub

    <Fact>
    Sub Import_NoAShortFileOrACancelledDialogLeaveTheSettings()
        ' There are three attempts, and each must leave the defaults: answering No, a file of only
        ' two lines even after Yes, and a cancelled dialog.
        Dim nine = MybarFile("Bob", "Color [Orange]", "", "", "", "", "", "", "visible")
        For Each steps In {({Choose(nine), Click("No"), Click("OK")}), ({Choose(MybarFile("Bob", "Color [Orange]")), Click("Yes")}), ({Click("Cancel")})}
            Answer(steps)
            StartDock().ImportToolStripMenuItem.PerformClick()
            Settings.Reload()
            Assert.Equal({"", "Color [Black]", "invisible"}, {Settings.name, Settings.color.ToString(), Settings.gridlines})
            ' Closing the dock makes the next attempt start a fresh one.
            MyProject.Forms.Form1.Close()
        Next
    End Sub

    <Fact>
    Sub MybarFileOnTheCommandLine_BecomesTheSettingsAndTheProgramEnds()
        ' Runs the built program in its own process with the file as its only argument. HOME
        ' points at the test folder, so its user.config lands there.
        Dim start As New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MyBar10.exe") & " " & MybarFile("Cy", "Color [Blue]", "/bin/true", "", "", "", "", "", "visible")) With {.UseShellExecute = False}
        start.EnvironmentVariables("HOME") = Folder
        Using program = Process.Start(start)
            ' The program asks before applying and then reports. Enter takes each box's default
            ' button, and then the process must end by itself within 20 seconds.
            PressEnter("Apply New Settings")
            PressEnter("MyBar10")
            Assert.True(program.WaitForExit(20000))
        End Using
        ' Reads the only user.config under the folder. Colour is stored by name, so Color [Blue]
        ' is saved as Blue.
        Dim saved = XDocument.Load(Directory.GetFiles(Folder, "user.config", SearchOption.AllDirectories).Single()).Descendants("setting")
        Assert.Equal({"Cy", "Blue", "/bin/true", "visible"}, {"name", "color", "pic1", "gridlines"}.Select(Function(name) saved.Single(Function(s) s.@name = name).Value.Trim()))
    End Sub

    ' Yes and OK are the default buttons of the program's message boxes.
    Private Sub PressEnter(title As String)
        ' Waits for a window titled exactly as given, then focuses the first match and presses
        ' Return.
        Using search = Process.Start(New ProcessStartInfo("xdotool", "search --sync --name ""^" & title & "$""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Assert.True(search.WaitForExit(20000), title & " did not open")
            Process.Start("xdotool", "windowfocus --sync " & search.StandardOutput.ReadLine() & " key Return").WaitForExit()
        End Using
    End Sub
End Class
