''' <summary>
''' The main window is started and its layout is checked: the browser starts at x 0, the image pane
''' lies to its right, reaches the client edge and has the same width, and the filter list holds
''' Gray, Protanope, Deuteranope and Tritanope with Gray selected. The second test reflects once and
''' then resizes the client area to 1000 by 700. Each half is then 496 wide, the right half starts
''' at 504 (496 + 8 + 496 = 1000), and the status bar with its progress bar spans the bottom. Both
''' images are remade at their controls' sizes, with memoryImage read through reflection, and both
''' save items are disabled again.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowOpensLaidOutWithTheFilterList()
        Dim form As ColorDoctor.Form1 = StartForm()
        Try
            Assert.Equal("ColorDoctor", form.Text)
            Assert.True(form.AxWebBrowser1.Visible)
            Assert.Equal(0, form.AxWebBrowser1.Left)
            Assert.True(form.PictureBoxTransImage.Left > form.AxWebBrowser1.Right)
            Assert.Equal(form.ClientSize.Width, form.PictureBoxTransImage.Right)
            Assert.Equal(form.AxWebBrowser1.Width, form.PictureBoxTransImage.Width)
            Assert.Equal(New String() {"Gray", "Protanope", "Deuteranope", "Tritanope"}, form.ComboBoxTransFilter.Items.Cast(Of String)().ToArray())
            Assert.Equal(0, form.ComboBoxTransFilter.SelectedIndex)
        Finally
            CloseForm(form)
        End Try
    End Sub

    <Fact>
    Public Sub ResizingLaysOutTheHalvesAgainAndRemakesTheImages()
        Dim form As ColorDoctor.Form1 = StartForm()
        Try
            form.ButtonReflect.PerformClick()
            Assert.True(form.MItemFileSaveAfter.Enabled)
            form.ClientSize = New Size(1000, 700)
            Pump(200)
            For Each half As Control In {form.AxWebBrowser1, form.PanelTransparent, form.PictureBoxTransImage, form.LabelTitleLeft, form.LabelTitleRight}
                Assert.Equal(496, half.Width)
            Next
            Assert.Equal(504, form.PictureBoxTransImage.Left)
            Assert.Equal(504, form.LabelTitleRight.Left)
            Assert.Equal(700 - form.StatusBar1.Height, form.PictureBoxTransImage.Bottom)
            Assert.Equal(New Rectangle(0, 700 - form.StatusBar1.Height, 1000, form.StatusBar1.Height), form.StatusBar1.Bounds)
            Assert.True(form.StatusBar1.Bounds.Contains(form.ProgressBarTransTime.Bounds))
            Assert.Equal(form.PictureBoxTransImage.Size, form.PictureBoxTransImage.Image.Size)
            Assert.Equal(form.PanelTransparent.Size, CType(Field(form, "memoryImage"), Bitmap).Size)
            Assert.False(form.MItemFileSaveBefore.Enabled)
            Assert.False(form.MItemFileSaveAfter.Enabled)
        Finally
            CloseForm(form)
        End Try
    End Sub

End Class
