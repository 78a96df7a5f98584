Imports System.IO.File
Imports System.IO
Imports Microsoft.Win32
''' <summary>
''' Main window of the program: it can be dragged by PictureBox1, keeps Form2 placed just below it,
''' shows six launcher pictures whose file paths come from My.Settings, registers a file
''' association, and saves or loads settings as a nine-line text file.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Reader shared by Form1_Load, which reads a file passed on the command line, and by
    ''' ImportToolStripMenuItem_Click; both read the file to the end and then close it.
    ''' </summary>
    Dim R As StreamReader
    ''' <summary>
    ''' Writer used only by ExportToolStripMenuItem_Click to write the settings file.
    ''' </summary>
    Dim W As StreamWriter
    ''' <summary>
    ''' Records the form position and the cursor position together; Timer1_Tick measures the drag
    ''' from this pair, so it must be called at the moment the drag starts.
    ''' </summary>
    Public Sub Sync()
        AppLocation = Location
        CurLocation = Cursor.Position
    End Sub
    Dim AppLocation As Point
    Dim CurLocation As Point
    ''' <summary>
    ''' Timer1 is started before Sync runs, but a WinForms timer ticks on the UI thread, so the
    ''' first tick cannot run until this handler returns and the snapshot is already taken.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        Timer1.Start()
        Sync()
    End Sub

    ''' <summary>
    ''' Stops the drag; the Sync afterwards leaves the snapshot matching the form's final position.
    ''' </summary>
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        Timer1.Stop()
        Sync()
    End Sub

    ''' <summary>
    ''' Moves the form by the distance the cursor has travelled since Sync; for example, form
    ''' (100,0), cursor (150,10) at mouse-down, cursor now (170,40) gives (100-150+170, 0-10+40) =
    ''' (120,30).
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Location = AppLocation - CurLocation + Cursor.Position
    End Sub

    ''' <summary>
    ''' Keeps Form2 aligned with this form's left edge and 19 pixels below its top, so Form2 follows
    ''' every drag move.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Form2.Top = Me.Top + 19
        Form2.Left = Me.Left
    End Sub
    ''' <summary>
    ''' Closing this form also closes Form2, and disposing NotifyIcon1 removes its icon from the
    ''' notification area.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Form2.Close()
        NotifyIcon1.Dispose()
    End Sub

    ''' <summary>
    ''' Startup order: show Form2, snap to the top edge, apply the saved name, icons and grid lines,
    ''' register the file type, and then handle any settings file passed on the command line.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form2.Show()
        Me.Top = 0
        yourname.Text = My.Settings.name
        ' An empty saved name hides the label; any other name is shown with spaces appended after
        ' it.
        If yourname.Text = "" Then
            yourname.Visible = False
        Else
            yourname.Visible = True
            yourname.Text = yourname.Text & "         "
        End If

        ' Each slot has its own Try, so an empty or missing path only leaves that one picture
        ' blank; ExtractAssociatedIcon throws for these and the error is ignored.
        Try
            Dim appIcon1 As Icon = Icon.ExtractAssociatedIcon(My.Settings.pic1)

            Pic1.Image = appIcon1.ToBitmap
        Catch
        End Try
        Try
            Dim appIcon2 As Icon = Icon.ExtractAssociatedIcon(My.Settings.pic2)

            Pic2.Image = appIcon2.ToBitmap
        Catch
        End Try
        Try
            Dim appIcon3 As Icon = Icon.ExtractAssociatedIcon(My.Settings.pic3)

            Pic3.Image = appIcon3.ToBitmap
        Catch
        End Try
        Try
            Dim appIcon4 As Icon = Icon.ExtractAssociatedIcon(My.Settings.pic4)

            Pic4.Image = appIcon4.ToBitmap
        Catch
        End Try
        Try
            Dim appIcon5 As Icon = Icon.ExtractAssociatedIcon(My.Settings.pic5)

            Pic5.Image = appIcon5.ToBitmap
        Catch
        End Try
        Try
            Dim appIcon6 As Icon = Icon.ExtractAssociatedIcon(My.Settings.pic6)

            Pic6.Image = appIcon6.ToBitmap
        Catch
        End Try
        ' Only the exact value "invisible" hides the six grid-line pictures; any other value
        ' leaves them as the designer set them.
        If My.Settings.gridlines = "invisible" Then
            PictureBox3.Hide()
            PictureBox4.Hide()
            PictureBox5.Hide()
            PictureBox6.Hide()
            PictureBox7.Hide()
            PictureBox8.Hide()
        End If
        ' Registers the extension under HKEY_CLASSES_ROOT: .mybar maps to the mybarfile type,
        ' whose open command runs this executable with the file path as %1 and whose icon comes
        ' from the executable; writing there usually needs administrator rights, and if it fails
        ' only a message is shown and loading goes on.
        Try
            My.Computer.Registry.ClassesRoot.CreateSubKey(".mybar").SetValue("", "mybarfile")
            My.Computer.Registry.ClassesRoot.CreateSubKey("mybarfile\shell\open\command\").SetValue("", Application.ExecutablePath & " %1")
            My.Computer.Registry.ClassesRoot.CreateSubKey("mybarfile\DefaultIcon").SetValue("", Application.ExecutablePath)
        Catch
            MsgBox("In order this program to run properly, please run as Administrator. You can change this setting at the Compatibility settings window by right-clicking on this application file.")
        End Try
        ' Command() returns the command-line text after the executable name, which is the opened
        ' file when the association above starts the program.
        Dim sArg As String = Command()
        If sArg = String.Empty Then
            log.Text &= "No dropped file found."
        Else
            Try
                ' Quotes are stripped so that a path wrapped in quotes can be opened.
                Dim fpath As String = sArg.Replace("""", "")
                ' Every line goes into ListBox1; the code expects the order Export writes: name,
                ' color, six program paths, grid-line state.
                R = New StreamReader(fpath)
                While R.Peek() > -1
                    ListBox1.Items.Add(R.ReadLine())
                End While
                R.Close()
                ' Hiding this form also hides Form2 through Form1_VisibleChanged, so only the
                ' prompt is visible.
                Me.Hide()
                Dim answer As Integer = MsgBox("Are you sure you want to change your current settings?", vbYesNo, "Apply New Settings")
                If answer = vbYes Then
                    ' Each value is read by selecting an index and then reading Text; a file with
                    ' fewer than nine lines makes one of these assignments throw, and the Catch
                    ' below undoes the partial changes.
                    ListBox1.SelectedIndex = 0
                    My.Settings.name = ListBox1.Text
                    ListBox1.SelectedIndex = 1
                    ' These strings are what Color.ToString produces for named colors, which
                    ' Export writes; any other text leaves the saved color unchanged.
                    If ListBox1.Text = "Color [Black]" Then
                        My.Settings.color = Color.Black
                    ElseIf ListBox1.Text = "Color [Green]" Then
                        My.Settings.color = Color.Green
                    ElseIf ListBox1.Text = "Color [Red]" Then
                        My.Settings.color = Color.Red
                    ElseIf ListBox1.Text = "Color [Blue]" Then
                        My.Settings.color = Color.Blue
                    ElseIf ListBox1.Text = "Color [Brown]" Then
                        My.Settings.color = Color.Brown
                    ElseIf ListBox1.Text = "Color [Pink]" Then
                        My.Settings.color = Color.Pink
                    ElseIf ListBox1.Text = "Color [Yellow]" Then
                        My.Settings.color = Color.Yellow
                    ElseIf ListBox1.Text = "Color [Orange]" Then
                        My.Settings.color = Color.Orange
                    ElseIf ListBox1.Text = "Color [Purple]" Then
                        My.Settings.color = Color.Purple
                    ElseIf ListBox1.Text = "Color [White]" Then
                        My.Settings.color = Color.White
                    End If
                    ListBox1.SelectedIndex = 2
                    My.Settings.pic1 = ListBox1.Text
                    ListBox1.SelectedIndex = 3
                    My.Settings.pic2 = ListBox1.Text
                    ListBox1.SelectedIndex = 4
                    My.Settings.pic3 = ListBox1.Text
                    ListBox1.SelectedIndex = 5
                    My.Settings.pic4 = ListBox1.Text
                    ListBox1.SelectedIndex = 6
                    My.Settings.pic5 = ListBox1.Text
                    ListBox1.SelectedIndex = 7
                    My.Settings.pic6 = ListBox1.Text
                    ListBox1.SelectedIndex = 8
                    My.Settings.gridlines = ListBox1.Text
                    ' After saving, Form3, Form8 and this form are closed; the new values only
                    ' show after a restart, because settings are applied just once, during Load.
                    Form3.Close()
                    My.Settings.Save()
                    ListBox1.Items.Clear()
                    MsgBox("Settings have been applied. Please restart this program for settings to take effect.")
                    Form8.Close()
                    Me.Close()
                Else
                    ' Declining also closes this form and Form8 without changing any setting.
                    MsgBox("Import Settings Canceled.")
                    Me.Close()
                    Form8.Close()
                End If
            Catch
                ' Reload throws away changes not yet saved, so a failed import cannot leave half
                ' the new values in memory.
                My.Settings.Reload()
                MsgBox("Import Settings Failed.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Form2 mirrors this form's visibility, so every hide or show also applies to it.
    ''' </summary>
    Private Sub Form1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True Then
            Form2.Visible = True
        End If
        If Me.Visible = False Then
            Form2.Visible = False
        End If
    End Sub
   
    ''' <summary>
    ''' Closes this form together with Form2 and Form8.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        Form2.Close()
        Form8.Close()
    End Sub

    ''' <summary>
    ''' Only hides the form, so FormClosed is not raised, the tray icon stays, and
    ''' ShowDockToolStripMenuItem can show the form again.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Centers the form on the screen, then puts it back at the top edge.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.CenterToScreen()
        Me.Top = 0
    End Sub

    ''' <summary>
    ''' The menu is shown first and then moved to a position measured from the form: 545 pixels
    ''' right and 10 pixels down.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ContextMenuStrip1.Show()
        ContextMenuStrip1.Left = Me.Left + 545
        ContextMenuStrip1.Top = Me.Top + 10
    End Sub

    ''' <summary>
    ''' Closes only this form; Form1_FormClosed then closes Form2 and removes the tray icon.
    ''' </summary>
    Private Sub ExitToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toggles the form, and through Form1_VisibleChanged also Form2.
    ''' </summary>
    Private Sub ShowDockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowDockToolStripMenuItem.Click
        If Me.Visible = True Then
            Me.Hide()
        Else
            Me.Show()
        End If
    End Sub

    Private Sub SetNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetNameToolStripMenuItem.Click
        Form3.ShowDialog()
    End Sub

    Private Sub ThemeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThemeToolStripMenuItem.Click
        Form4.ShowDialog()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
        Form2.Close()
        Form8.Close()
    End Sub

    Private Sub ManageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManageToolStripMenuItem.Click
        Form5.Show()
    End Sub

    ''' <summary>
    ''' Process.Start opens the saved path through the shell, so programs, documents and folders all
    ''' work; errors from an empty or invalid path are ignored.
    ''' </summary>
    Private Sub Pic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic1.Click
        Try
            Process.Start(My.Settings.pic1)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Pic2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic2.Click
        Try
            Process.Start(My.Settings.pic2)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Pic3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic3.Click
        Try
            Process.Start(My.Settings.pic3)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Pic4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic4.Click
        Try
            Process.Start(My.Settings.pic4)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Pic5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic5.Click
        Try
            Process.Start(My.Settings.pic5)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Pic6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Process.Start(My.Settings.pic6)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the default value to every setting and saves; the controls on screen keep their
    ''' current state until a restart.
    ''' </summary>
    Private Sub ResetAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetAllToolStripMenuItem.Click
        My.Settings.pic1 = ""
        My.Settings.pic2 = ""
        My.Settings.pic3 = ""
        My.Settings.pic4 = ""
        My.Settings.pic5 = ""
        My.Settings.pic6 = ""
        My.Settings.color = Color.Black
        My.Settings.name = ""
        ' runonce is stored as the string "false", not as a Boolean.
        My.Settings.runonce = "false"
        My.Settings.gridlines = "invisible"
        My.Settings.Save()
        MsgBox("Done. All saved data is gone. Restart program for changes to apply.")
    End Sub

    Private Sub MusicToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MusicToolStripMenuItem1.Click
        Form6.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only PictureBox3 decides the saved value; the other five each flip on their own and stay in
    ''' step because Load hides either all six or none.
    ''' </summary>
    Private Sub ShowGridLinesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowGridLinesToolStripMenuItem.Click
        If PictureBox3.Visible = True Then
            PictureBox3.Visible = False
            My.Settings.gridlines = "invisible"
            My.Settings.Save()
        Else
            PictureBox3.Visible = True
            My.Settings.gridlines = "visible"
            My.Settings.Save()
        End If
        If PictureBox4.Visible = True Then
            PictureBox4.Visible = False

        Else
            PictureBox4.Visible = True

        End If


        If PictureBox5.Visible = True Then
            PictureBox5.Visible = False

        Else
            PictureBox5.Visible = True

        End If
        If PictureBox6.Visible = True Then
            PictureBox6.Visible = False

        Else
            PictureBox6.Visible = True

        End If
        If PictureBox7.Visible = True Then
            PictureBox7.Visible = False

        Else
            PictureBox7.Visible = True

        End If
        If PictureBox8.Visible = True Then
            PictureBox8.Visible = False

        Else
            PictureBox8.Visible = True

        End If

    End Sub

    Private Sub AboutProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutProgramToolStripMenuItem.Click
        Form7.ShowDialog()
    End Sub

    Private Sub AboutProgramToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutProgramToolStripMenuItem2.Click
        Form7.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same nine-line parsing as the command-line path in Form1_Load, but ListBox1 is cleared first
    ''' and no form is closed afterward.
    ''' </summary>
    Private Sub ImportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportToolStripMenuItem.Click
        Try
            ' Cancelling the dialog exits before any file is read or any setting is changed.
            If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            TextBox1.Text = OpenFileDialog1.FileName
            R = New StreamReader(TextBox1.Text)
            ListBox1.Items.Clear()
            While R.Peek() > -1
                ListBox1.Items.Add(R.ReadLine())
            End While
            R.Close()
            Dim answer As Integer = MsgBox("Are you sure you want to change your current settings?", vbYesNo, "Apply New Settings")
            If answer = vbYes Then
                ListBox1.SelectedIndex = 0
                My.Settings.name = ListBox1.Text
                ListBox1.SelectedIndex = 1
                If ListBox1.Text = "Color [Black]" Then
                    My.Settings.color = Color.Black
                ElseIf ListBox1.Text = "Color [Green]" Then
                    My.Settings.color = Color.Green
                ElseIf ListBox1.Text = "Color [Red]" Then
                    My.Settings.color = Color.Red
                ElseIf ListBox1.Text = "Color [Blue]" Then
                    My.Settings.color = Color.Blue
                ElseIf ListBox1.Text = "Color [Brown]" Then
                    My.Settings.color = Color.Brown
                ElseIf ListBox1.Text = "Color [Pink]" Then
                    My.Settings.color = Color.Pink
                ElseIf ListBox1.Text = "Color [Yellow]" Then
                    My.Settings.color = Color.Yellow
                ElseIf ListBox1.Text = "Color [Orange]" Then
                    My.Settings.color = Color.Orange
                ElseIf ListBox1.Text = "Color [Purple]" Then
                    My.Settings.color = Color.Purple
                ElseIf ListBox1.Text = "Color [White]" Then
                    My.Settings.color = Color.White
                End If
                ListBox1.SelectedIndex = 2
                My.Settings.pic1 = ListBox1.Text
                ListBox1.SelectedIndex = 3
                My.Settings.pic2 = ListBox1.Text
                ListBox1.SelectedIndex = 4
                My.Settings.pic3 = ListBox1.Text
                ListBox1.SelectedIndex = 5
                My.Settings.pic4 = ListBox1.Text
                ListBox1.SelectedIndex = 6
                My.Settings.pic5 = ListBox1.Text
                ListBox1.SelectedIndex = 7
                My.Settings.pic6 = ListBox1.Text
                ListBox1.SelectedIndex = 8
                My.Settings.gridlines = ListBox1.Text
                ' My.Settings.Save is reached only after all nine lines are read; a shorter file
                ' throws first, and the Catch reloads the previous values.
                My.Settings.Save()
                ListBox1.Items.Clear()
                MsgBox("Settings have been applied. Please restart this program for settings to take effect.")
            Else
                MsgBox("Import Settings Canceled.")
            End If
        Catch
            My.Settings.Reload()
            MsgBox("Import Settings Failed.")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the settings in the same order that both import paths read them, one item per line.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        Try
            If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            TextBox2.Text = SaveFileDialog1.FileName
            ListBox1.Items.Clear()
            ListBox1.Items.Add(My.Settings.name)
            ' Writing the Color item produces its ToString text, such as "Color [Green]" for a
            ' named color; only the ten names matched on import are read back.
            ListBox1.Items.Add(My.Settings.color)
            ListBox1.Items.Add(My.Settings.pic1)
            ListBox1.Items.Add(My.Settings.pic2)
            ListBox1.Items.Add(My.Settings.pic3)
            ListBox1.Items.Add(My.Settings.pic4)
            ListBox1.Items.Add(My.Settings.pic5)
            ListBox1.Items.Add(My.Settings.pic6)
            ListBox1.Items.Add(My.Settings.gridlines)
            ' A new StreamWriter replaces any existing content in the chosen file.
            W = New StreamWriter(TextBox2.Text)
            For i As Integer = 0 To ListBox1.Items.Count - 1
                W.WriteLine(ListBox1.Items.Item(i))
            Next
            W.Close()

            ' Any error during export is caught and silently ignored.
            MsgBox("Settings exported successfully! You can send the file to your friends! Just double click on the exported file to apply the settings to thier MyBar 1.0")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This is the handler wired to Pic6.Click; it starts the saved path in the same way as the
    ''' other five slots.
    ''' </summary>
    Private Sub Pic6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic6.Click
        Try
            Process.Start(My.Settings.pic6)
        Catch ex As Exception
        End Try
    End Sub

End Class
