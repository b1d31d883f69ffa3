Imports Microsoft.Win32

Public Class SettingsTests

    <Fact>
    Public Sub CloseKeepsTheSettingsAndTheNextStartRestoresThem()
        ' Closing writes position, size, window state, filter, mode and real time to the registry,
        ' and a later start reads them back.
        Dim form As ColorDoctor.Form1 = StartForm()
        form.Location = New Point(30, 40)
        form.Size = New Size(900, 650)
        form.ComboBoxTransFilter.SelectedIndex = 2
        form.RadioButtonTransMode.Checked = True
        form.CheckBoxTimer.Checked = True
        ' Closing through the File menu must save the settings; Pump lets the close finish before
        ' IsDisposed is checked.
        form.MItemFileClose.PerformClick()
        Pump(200)
        Assert.True(form.IsDisposed)
        ' Values come back as integers, except RealTime, which is stored as the string "True".
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(SettingsKey)
            Assert.Equal(30, key.GetValue("PositionLeft"))
            Assert.Equal(40, key.GetValue("PositionTop"))
            Assert.Equal(900, key.GetValue("SizeWidth"))
            Assert.Equal(650, key.GetValue("SizeHeight"))
            Assert.Equal(CInt(FormWindowState.Normal), key.GetValue("WindowState"))
            Assert.Equal(2, key.GetValue("Filter"))
            ' Mode 1 is written for transparent mode, which was chosen above through
            ' RadioButtonTransMode.
            Assert.Equal(1, key.GetValue("Mode"))
            Assert.Equal("True", key.GetValue("RealTime"))
        End Using

        ' keepSettings skips deleting the key, so the new form loads what the close just wrote.
        form = StartForm(keepSettings:=True)
        Try
            Assert.Equal(New Point(30, 40), form.Location)
            Assert.Equal(New Size(900, 650), form.Size)
            Assert.Equal(2, form.ComboBoxTransFilter.SelectedIndex)
            Assert.True(form.CheckBoxTimer.Checked)
            ' The test host's own arguments are a start argument, which shows browser mode: the
            ' saved mode is seen in a start of the program itself.
            Dim inPanel As Point = form.PanelTransparent.PointToScreen(New Point(100, 200))
            form.Close()
            Pump(200)
            ' The second form's close has written the settings again, so Mode is set back to 1
            ' before the program is started on its own.
            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(SettingsKey)
                key.SetValue("Mode", 1)
            End Using
            ' Started under mono with only its own path, the program gets no test-host arguments;
            ' UseShellExecute False runs mono directly.
            Using program As Process = Process.Start(New ProcessStartInfo("mono", """" & GetType(ColorDoctor.Form1).Assembly.Location & """") With {.UseShellExecute = False})
                Try
                    ' WaitFor polls for up to ten seconds until the screen at the remembered panel
                    ' point turns black.
                    Assert.True(WaitFor(Function() OnScreen(inPanel).ToArgb() = Color.Black.ToArgb()))
                Finally
                    ' Killing the program in Finally leaves nothing running when the wait fails.
                    program.Kill()
                End Try
            End Using

            ' A place off the screen is not kept.
            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(SettingsKey)
                ' Left 5000 and top −300 place the window off the screen, and on start the form
                ' falls back to Point.Empty.
                key.SetValue("PositionLeft", 5000)
                key.SetValue("PositionTop", -300)
            End Using
            form = StartForm(keepSettings:=True)
            Assert.Equal(Point.Empty, form.Location)
        Finally
            CloseForm(form)
        End Try
    End Sub

    <Fact>
    Public Sub TheAboutBoxOpensModally()
        Dim form As ColorDoctor.Form1 = StartForm()
        Dim about As Form = Nothing
        Dim clientSize As Size
        Dim modal As Boolean
        ' A modal dialog blocks PerformClick until it closes, but a Windows Forms timer still
        ' ticks inside the dialog's message loop, so the timer inspects the dialog and then closes
        ' it.
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        ' The first tick that finds the about box records its size and Modal; the next tick sets
        ' DialogResult, which ends the modal loop.
        AddHandler timer.Tick, Sub()
                                   If about IsNot Nothing Then
                                       timer.Stop()
                                       about.DialogResult = DialogResult.OK
                                       Exit Sub
                                   End If
                                   about = Application.OpenForms.OfType(Of ColorDoctor.FormHelp)().FirstOrDefault()
                                   If about Is Nothing Then Exit Sub
                                   clientSize = about.ClientSize
                                   modal = about.Modal
                               End Sub
        Try
            timer.Start()
            ' Returns only once the timer has closed the about box.
            form.MItemHelpVersion.PerformClick()
            Assert.NotNull(about)
            Assert.True(modal)
            Assert.Equal(New Size(404, 257), clientSize)
        Finally
            timer.Dispose()
            CloseForm(form)
        End Try
    End Sub

    <Fact>
    Public Sub HelpHandsTheHelpFileToXdgOpenAndTheProgramGoesOn()
        ' A stand-in xdg-open, first on the PATH, writes down the file that it is given.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "ColorDoctorTest_xdg")
        ' The script writes its first argument here; WaitFor below polls for this file.
        Dim record As String = IO.Path.Combine(folder, "opened")
        IO.Directory.CreateDirectory(folder)
        ' Removing a record from an earlier run means only this run's call can satisfy WaitFor.
        IO.File.Delete(record)
        ' printf '%s' writes the argument with no line end, so the file's text can be compared
        ' directly with the expected path.
        IO.File.WriteAllText(IO.Path.Combine(folder, "xdg-open"), "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > '" & record & "'" & vbLf)
        ' The script must be executable before the program looks for xdg-open on the PATH.
        Process.Start("chmod", "+x " & IO.Path.Combine(folder, "xdg-open")).WaitForExit()
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        ' Putting the folder first on the PATH means this script is found before any other
        ' xdg-open.
        Environment.SetEnvironmentVariable("PATH", folder & IO.Path.PathSeparator & path)
        Dim form As ColorDoctor.Form1 = StartForm()
        Try
            form.MItemHelpHelp.PerformClick()
            Assert.True(WaitFor(Function() IO.File.Exists(record)))
            Dim opened As String = IO.File.ReadAllText(record)
            ' In here the program's folder is the test host's; the help file is built beside the program, in the tests' folder.
            Assert.Equal(IO.Path.Combine(Application.StartupPath, "ColorDoctor.chm"), opened)
            Assert.True(IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ColorDoctor.chm")))
            Pump(200)
            ' Opening help must not close or dispose the main window.
            Assert.False(form.IsDisposed)
        Finally
            ' PATH is restored even when an assertion fails.
            Environment.SetEnvironmentVariable("PATH", path)
            CloseForm(form)
        End Try
    End Sub

End Class
