' The boxes that the dock's settings menu and tray menu open, Form3 to Form7, and the program
' slots that Form5 fills.
Public Class SettingsMenuTests
    Inherits DockTest

    <Fact>
    Sub SetName_IsShownOnTheDockAtTheNextStart()
        ' Types Zoe into the name box, saves, then dismisses the restart notice.
        Answer(Sub(box) box.Controls("TextBox1").Text = "Zoe", Click("Save"), Click("OK"))
        StartDock().SetNameToolStripMenuItem.PerformClick()
        MyProject.Forms.Form1.Close()
        Settings.Reload()
        ' The new name appears only after a restart, while the background keeps the default black.
        Assert.StartsWith("Zoe", StartDock().yourname.Text)
        Assert.Equal(Color.Black, MyProject.Forms.Form2.BackColor)
    End Sub

    <Fact>
    Sub Theme_SavesTheChosenColourAndTheBackgroundTakesIt()
        ' Picks Purple and confirms. The background must change at once, and the colour must
        ' survive a reload.
        Answer(Sub(box) DirectCast(box.Controls("ComboBox1"), ComboBox).SelectedItem = "Purple", Click("OK"))
        StartDock().ThemeToolStripMenuItem.PerformClick()
        Settings.Reload()
        Assert.Equal(Color.Purple, Settings.color)
        Assert.Equal(Color.Purple, MyProject.Forms.Form2.BackColor)
    End Sub

    <Fact>
    Sub ManagePrograms_GivesTheSlotItsIconAtTheNextStartAndAClickStartsIt()
        Dim chosen = Program()
        StartDock().ManageToolStripMenuItem.PerformClick()
        ' These answers are queued once the box is open, ahead of the click on slot 3's button
        ' that opens the file dialog.
        Answer(Choose(chosen), Click("OK"))
        MyProject.Forms.Form5.Button3.PerformClick()
        MyProject.Forms.Form1.Close()
        Settings.Reload()
        Assert.Equal(chosen, Settings.pic3)
        Dim dock = StartDock()
        Assert.NotNull(dock.Pic3.Image)
        ' A real click on the slot's icon must start the script exactly once.
        Xdotool("mousemove " & Centre(dock.Pic3) & " click 1")
        Assert.Equal(1, Runs())
    End Sub

    <Fact>
    Sub Launch_StartsPic6sProgramOnceAndAnEmptySlotDoesNothing()
        Settings.pic6 = Program()
        Dim dock = StartDock()
        ' Clicks the empty slot 1, then slot 6. Only the second click adds a line to the run file.
        Xdotool("mousemove " & Centre(dock.Pic1) & " click 1 sleep 1 mousemove " & Centre(dock.Pic6) & " click 1")
        Assert.Equal(1, Runs())
    End Sub

    <Fact>
    Sub Music_HandsTheChosenFileToTheDocksPlayer()
        Dim song = Path.Combine(Folder, "song.mp3")
        File.WriteAllText(song, "")
        ' The music box's button opens the file dialog, which then gets the song's path.
        Answer(Click("Choose music..."), Choose(song))
        Dim dock = StartDock()
        dock.MusicToolStripMenuItem1.PerformClick()
        Assert.Equal(song, dock.AxWindowsMediaPlayer1.URL)
        ' The player shows the file name without its folder.
        Assert.Equal("song.mp3", dock.AxWindowsMediaPlayer1.Text)
    End Sub

    <Fact>
    Sub About_OpensFromTheSettingsMenuAndTheTrayMenu()
        Dim dock = StartDock()
        ' The same About box must open from both menus, each time showing the program's name.
        For Each item In {dock.AboutProgramToolStripMenuItem, dock.AboutProgramToolStripMenuItem2}
            Dim shown As Form = Nothing
            Answer(Sub(box) shown = box, Click("OK"))
            item.PerformClick()
            Assert.IsType(Of Form7)(shown)
            Assert.Equal("MyBar 1.0", shown.Controls("Label1").Text)
        Next
    End Sub
End Class
