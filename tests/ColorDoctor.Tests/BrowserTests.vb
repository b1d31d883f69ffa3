Imports Microsoft.Win32

''' <summary>
''' Each test creates a form with StartForm and closes it in a Finally block, so a failed assertion
''' does not leave a window open for the next test.
''' </summary>
Public Class BrowserTests

    ''' <summary>
    ''' xUnit creates a new instance for each Fact, so these pictures are made again for every test;
    ''' the stub browser draws a local picture file, and sets LocationURL to exactly the address it
    ''' was given.
    ''' </summary>
    Private ReadOnly red As String = MakePicture("red", Color.Red)
    Private ReadOnly green As String = MakePicture("green", Color.Lime)
    Private ReadOnly blue As String = MakePicture("blue", Color.Blue)

    <Fact>
    Public Sub EnterOrMoveShowsTheAddressAndEnablesBack()
        ' At start the only history entry is the start argument, and the stub's GoBack needs a
        ' position of at least 1, so Back starts disabled.
        Dim form As ColorDoctor.Form1 = StartForm()
        Try
            Assert.False(form.ButtonBack.Enabled)
            form.TextBoxURL.Text = red
            PressKey(form.TextBoxURL, Keys.Enter)
            ' The stub shows a navigation through a posted BeginInvoke, so LocationURL changes
            ' only after messages run; hence the wait instead of a direct check.
            Assert.True(WaitFor(Function() form.AxWebBrowser1.LocationURL = red))
            Assert.Equal(red, form.TextBoxURL.Text)
            Assert.True(form.ButtonBack.Enabled)
            Assert.False(form.ButtonForward.Enabled)
            Assert.True(form.MItemViewMoveBack.Enabled)
            Assert.False(form.MItemViewMoveForward.Enabled)

            Visit(form, green)
            Assert.Equal(green, form.TextBoxURL.Text)
        Finally
            CloseForm(form)
        End Try
    End Sub

    <Fact>
    Public Sub BackAndForwardMoveThroughTheHistoryAndDisableAtItsEnds()
        Dim form As ColorDoctor.Form1 = StartForm()
        Try
            Visit(form, red)
            Visit(form, green)
            form.ButtonBack.PerformClick()
            Assert.True(WaitFor(Function() form.AxWebBrowser1.LocationURL = red))
            Assert.True(form.ButtonForward.Enabled)
            ' Alt+Right is expected to move forward in the same way as ButtonForward.
            PressShortcut(form, Keys.Alt Or Keys.Right)
            Assert.True(WaitFor(Function() form.AxWebBrowser1.LocationURL = green))

            ' Forward past the last page.
            form.ButtonForward.PerformClick()
            Assert.False(form.ButtonForward.Enabled)
            Assert.False(form.MItemViewMoveForward.Enabled)

            PressShortcut(form, Keys.Alt Or Keys.Left)
            Assert.True(WaitFor(Function() form.AxWebBrowser1.LocationURL = red))
            form.MItemViewMoveBack.PerformClick()
            ' The first history entry is the start argument returned by Command(), so going back
            ' from red lands there.
            Assert.True(WaitFor(Function() form.AxWebBrowser1.LocationURL = Command()))
            ' Back at the first page.
            form.ButtonBack.PerformClick()
            Assert.False(form.ButtonBack.Enabled)
            Assert.False(form.MItemViewMoveBack.Enabled)
        Finally
            CloseForm(form)
        End Try
    End Sub

    <Fact>
    Public Sub ReloadHomeAndStop()
        Dim form As ColorDoctor.Form1 = StartForm()
        ' CreateSubKey opens the key if it exists or creates it; this is the key GoHome reads
        ' "Start Page" from.
        Dim ie As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Internet Explorer\Main")
        Try
            Visit(form, red)
            form.TextBoxURL.Text = green
            form.ButtonReload.PerformClick()
            Assert.True(WaitFor(Function() form.AxWebBrowser1.LocationURL = green))

            ie.SetValue("Start Page", blue)
            form.ButtonHome.PerformClick()
            Assert.True(WaitFor(Function() form.AxWebBrowser1.LocationURL = blue))
            Assert.Equal(blue, form.TextBoxURL.Text)
            Assert.True(form.ButtonBack.Enabled)

            form.TextBoxURL.Text = red
            form.ButtonMove.PerformClick()
            ' Stop raises the stub's navigation number, so the red page already queued by Move is
            ' dropped when it runs, and blue stays shown.
            form.ButtonStop.PerformClick()
            Pump(300)
            Assert.Equal(blue, form.AxWebBrowser1.LocationURL)
        Finally
            ' Passing False lets DeleteValue succeed even if the value is missing.
            ie.DeleteValue("Start Page", False)
            ie.Close()
            CloseForm(form)
        End Try
    End Sub

    <Fact>
    Public Sub FileOpenShowsTheChosenFileInBrowserMode()
        Dim form As ColorDoctor.Form1 = StartForm()
        Try
            Visit(form, red)
            ' With Nothing as the dialog answer, the browser is expected to stay on red, which the
            ' check after the pause confirms.
            Dim shownTypes As String = AnswerFileDialog(Nothing, 1, Sub() form.MItemFileOpen.PerformClick())
            Assert.Equal("All Files (*.*)|HTML Files (*.html;*.htm)", shownTypes)
            Pump(200)
            Assert.Equal(red, form.AxWebBrowser1.LocationURL)

            ' Transparent mode is set first, so the next check shows that opening a file switches
            ' back to browser mode.
            form.MItemViewModeTrans.PerformClick()
            AnswerFileDialog(green, 1, Sub() form.MItemFileOpen.PerformClick())
            Assert.True(form.RadioButtonBroMode.Checked)
            Assert.True(WaitFor(Function() form.AxWebBrowser1.LocationURL = green))
            Assert.Equal(green, form.TextBoxURL.Text)
            Assert.True(form.ButtonBack.Enabled)
        Finally
            CloseForm(form)
        End Try
    End Sub

    <Fact>
    Public Sub TheStartArgumentIsShownInsteadOfHome()
        Dim form As ColorDoctor.Form1 = StartForm()
        Try
            ' With a start argument, the form shows that address rather than the home page.
            Assert.True(WaitFor(Function() form.AxWebBrowser1.LocationURL = Command()))
            Assert.Equal(Command(), form.TextBoxURL.Text)
            Assert.True(form.RadioButtonBroMode.Checked)
        Finally
            CloseForm(form)
        End Try
    End Sub

End Class
