''' <summary>
''' A borderless red window is placed under the main window, and transparent mode is checked through
''' screen pixels. In browser mode the panel shows white. In transparent mode the red shows through,
''' the browser shrinks to nothing, navigation and File Open are disabled, and Reflect converts the
''' red it sees. After a resize, the red also shows at the panel's new far corner. The second test
''' goes to transparent mode and back, then checks that the browser regains the image pane's size,
''' the buttons keep their earlier states and the page again covers the red.
''' </summary>
Public Class TransparentTests

    ' A red window, beneath the program's window.
    Private Shared Function RedBeneath() As Form
        ' The window covers 1280 by 1024 from the screen's origin and is shown before the main
        ' form, so it lies beneath it.
        Dim red As New Form With {.FormBorderStyle = FormBorderStyle.None, .BackColor = Color.Red, .StartPosition = FormStartPosition.Manual, .Location = Point.Empty, .Size = New Size(1280, 1024)}
        red.Show()
        Pump(200)
        Return red
    End Function

    <Fact>
    Public Sub TheHoleShowsWhatLiesBeneathAndReflectConvertsIt()
        Dim red As Form = RedBeneath()
        Dim form As ColorDoctor.Form1 = StartForm()
        Try
            Dim panel As Control = form.PanelTransparent
            Assert.Equal(Color.White.ToArgb(), OnScreen(panel.PointToScreen(New Point(100, 100))).ToArgb())
            form.MItemViewModeTrans.PerformClick()
            Pump(300)
            Assert.True(form.RadioButtonTransMode.Checked)
            Assert.True(form.MItemViewModeTrans.Checked)
            Assert.False(form.MItemViewModeBrowser.Checked)
            Assert.Equal(Size.Empty, form.AxWebBrowser1.Size)
            For Each button As Button In {form.ButtonBack, form.ButtonForward, form.ButtonStop, form.ButtonReload, form.ButtonHome}
                Assert.False(button.Enabled, button.Name)
            Next
            Assert.False(form.MItemFileOpen.Enabled)
            Assert.Equal(Color.Red.ToArgb(), OnScreen(panel.PointToScreen(New Point(100, 100))).ToArgb())

            ' Reflect converts what lies beneath: the red gives the same values as the red picture
            ' in the reflect tests.
            form.ButtonReflect.PerformClick()
            Assert.Equal(Color.FromArgb(76, 76, 76).ToArgb(), Reflected(form, 100, 100).ToArgb())
            form.ComboBoxTransFilter.SelectedIndex = 1
            form.ButtonReflect.PerformClick()
            Assert.Equal(Color.FromArgb(150, 135, 38).ToArgb(), Reflected(form, 100, 100).ToArgb())

            ' A larger window: the hole is cut again where the panel now reaches.
            form.ClientSize = New Size(form.ClientSize.Width + 200, form.ClientSize.Height + 150)
            Pump(300)
            ' Twenty pixels in from the enlarged panel's far corner, a point that lay outside the
            ' panel before the resize.
            Assert.Equal(Color.Red.ToArgb(), OnScreen(panel.PointToScreen(New Point(panel.Width - 20, panel.Height - 20))).ToArgb())
        Finally
            CloseForm(form)
            red.Close()
        End Try
    End Sub

    <Fact>
    Public Sub BackToBrowserModeTheWindowAndButtonsAreWhole()
        Dim red As Form = RedBeneath()
        Dim form As ColorDoctor.Form1 = StartForm()
        Try
            Visit(form, MakePicture("green", Color.Lime))
            Assert.True(form.ButtonBack.Enabled)
            Assert.False(form.ButtonForward.Enabled)
            form.RadioButtonTransMode.Checked = True
            Pump(300)
            form.RadioButtonBroMode.Checked = True
            Pump(300)
            Assert.True(form.MItemViewModeBrowser.Checked)
            Assert.Equal(form.PictureBoxTransImage.Size, form.AxWebBrowser1.Size)
            Assert.True(form.ButtonBack.Enabled)
            Assert.False(form.ButtonForward.Enabled)
            Assert.True(form.ButtonStop.Enabled AndAlso form.ButtonReload.Enabled AndAlso form.ButtonHome.Enabled)
            Assert.True(form.MItemFileOpen.Enabled)
            ' The lime picture covers (5, 5), while (100, 100) lies outside its 40 pixels and
            ' shows the white page, not the red beneath.
            Assert.Equal(Color.Lime.ToArgb(), OnScreen(form.AxWebBrowser1.PointToScreen(New Point(5, 5))).ToArgb())
            Assert.Equal(Color.White.ToArgb(), OnScreen(form.AxWebBrowser1.PointToScreen(New Point(100, 100))).ToArgb())
        Finally
            CloseForm(form)
            red.Close()
        End Try
    End Sub

End Class
