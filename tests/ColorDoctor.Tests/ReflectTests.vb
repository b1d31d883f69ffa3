Imports System.Drawing.Imaging

Public Class ReflectTests

    ''' <summary>
    ''' Comparing ToArgb values rather than Color objects keeps known-colour names out of the test,
    ''' so Color.Red and an equal colour from FromArgb match.
    ''' </summary>
    Private Shared Sub AssertColour(ByVal r As Integer, ByVal g As Integer, ByVal b As Integer, ByVal actual As Color)
        Assert.Equal(Color.FromArgb(255, r, g, b).ToArgb(), actual.ToArgb())
    End Sub

    <Fact>
    Public Sub GrayAndTheThreeFiltersConvertTheBrowserPane()
        Dim form As ColorDoctor.Form1 = StartForm()
        Try
            ' Visit waits until the browser reports the picture's path as its address, so the
            ' Reflect click that follows converts the loaded picture.
            Visit(form, MakePicture("red", Color.Red))
            form.ButtonReflect.PerformClick()
            ' MakePicture draws 40 by 40 pixels per colour, so (5, 5) lies inside the red and the
            ' pane's far corner lies on the page outside the picture.
            AssertColour(76, 76, 76, Reflected(form, 5, 5))
            ' Outside the picture the page is white.
            AssertColour(255, 255, 255, Reflected(form, form.PictureBoxTransImage.Width - 10, form.PictureBoxTransImage.Height - 10))

            ' Setting only the combo box index must also check the matching View menu item; the
            ' menu's Reflect then uses that filter.
            form.ComboBoxTransFilter.SelectedIndex = 1
            Assert.True(form.MItemViewTrans1.Checked)
            form.MItemViewReflect.PerformClick()
            AssertColour(150, 135, 38, Reflected(form, 5, 5))

            ' The other way round: a menu item moves the combo box to its index.
            form.MItemViewTrans2.PerformClick()
            Assert.Equal(2, form.ComboBoxTransFilter.SelectedIndex)
            form.ButtonReflect.PerformClick()
            AssertColour(169, 130, 0, Reflected(form, 5, 5))

            form.MItemViewTrans3.PerformClick()
            form.ButtonReflect.PerformClick()
            AssertColour(254, 28, 0, Reflected(form, 5, 5))
            ' Once a pass ends, the button reads Reflect again; during real time it reads
            ' Calculating.
            Assert.Equal("Reflect", form.ButtonReflect.Text)

            ' Several colours come out converted pixel for pixel, in place.
            form.MItemViewTrans1.PerformClick()
            ' Three 40-pixel stripes: x 0 to 39 red, 40 to 79 lime, and 80 to 119 the third
            ' colour, so x 39 is the last red column and x 80 the first column of the third
            ' stripe.
            Visit(form, MakePicture("rgb", Color.Red, Color.Lime, Color.FromArgb(20, 100, 200)))
            form.ButtonReflect.PerformClick()
            AssertColour(150, 135, 38, Reflected(form, 39, 39))
            AssertColour(246, 220, 0, Reflected(form, 40, 0))
            ' The third colour is checked against the program's own MsRGB2RGB_1 rather than
            ' against fixed numbers.
            Assert.Equal(ColorDoctor.MsRGB2RGB_1(Color.FromArgb(20, 100, 200)).ToArgb(), Reflected(form, 80, 20).ToArgb())

            ' Along a row of the second table the red that comes out rises with the red that goes in.
            form.MItemViewTrans2.PerformClick()
            ' The stripes differ only in red (102, 153, 204), with green 153 and blue 0, so only
            ' the order of the outputs is tested.
            Visit(form, MakePicture("olive", Color.FromArgb(102, 153, 0), Color.FromArgb(153, 153, 0), Color.FromArgb(204, 153, 0)))
            form.ButtonReflect.PerformClick()
            ' Bounds of left + 1 and right − 1 demand that the middle value lies strictly between
            ' its neighbours.
            Assert.InRange(Reflected(form, 40, 0).R, Reflected(form, 0, 0).R + 1, Reflected(form, 80, 0).R - 1)

            form.MItemViewTransGray.PerformClick()
            Assert.Equal(0, form.ComboBoxTransFilter.SelectedIndex)
        Finally
            ' CloseForm also deletes the settings key, so the next test starts from defaults.
            CloseForm(form)
        End Try
    End Sub

    <Fact>
    Public Sub SavingBeforeAndAfterInEachFormat()
        Dim form As ColorDoctor.Form1 = StartForm()
        ' A folder named by a new GUID keeps runs apart; it is deleted with its content in
        ' Finally.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "ColorDoctorTest_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Try
            Visit(form, MakePicture("red", Color.Red))
            ' No save item is enabled before the first reflect pass; the pass enables both.
            Assert.False(form.MItemFileSaveBefore.Enabled)
            Assert.False(form.MItemFileSaveAfter.Enabled)
            form.ButtonReflect.PerformClick()
            Assert.True(form.MItemFileSaveBefore.Enabled)
            Assert.True(form.MItemFileSaveAfter.Enabled)

            ' A file name of Nothing makes AnswerFileDialog press Cancel; it returns the dialog's
            ' type list joined with "|".
            Dim types As String = AnswerFileDialog(Nothing, 3, Sub() form.MItemFileSaveAfter.PerformClick())
            Assert.Equal("Bitmap (*.bmp)|JPEG (*.jpg)|PNG (*.png)|TIFF (*.tif)|GIF (*.gif)", types)
            ' Cancelling writes no file.
            Assert.Empty(IO.Directory.GetFiles(folder))

            Dim formats As ImageFormat() = {ImageFormat.Bmp, ImageFormat.Jpeg, ImageFormat.Png, ImageFormat.Tiff, ImageFormat.Gif}
            Dim endings As String() = {"bmp", "jpg", "png", "tif", "gif"}
            ' The dialog's type index is one-based, so i + 1 picks the entry that matches
            ' formats(i) and endings(i).
            For i As Integer = 0 To 4
                Dim before As String = IO.Path.Combine(folder, "before." & endings(i))
                Dim after As String = IO.Path.Combine(folder, "after." & endings(i))
                AnswerFileDialog(before, i + 1, Sub() form.MItemFileSaveBefore.PerformClick())
                AnswerFileDialog(after, i + 1, Sub() form.MItemFileSaveAfter.PerformClick())
                Using saved As New Bitmap(before)
                    Assert.Equal(formats(i).Guid, saved.RawFormat.Guid)
                    Dim pixel As Color = saved.GetPixel(5, 5)
                    ' The before image is the red page; the loose bounds allow for formats that
                    ' may shift colours slightly.
                    Assert.True(pixel.R > 240 AndAlso pixel.G < 15 AndAlso pixel.B < 15, pixel.ToString())
                End Using
                Using saved As New Bitmap(after)
                    Assert.Equal(formats(i).Guid, saved.RawFormat.Guid)
                    Assert.Equal(form.PictureBoxTransImage.Image.Size, saved.Size)
                    ' Green is expected near the 76 that red gives under Gray, with room for lossy
                    ' formats.
                    Assert.InRange(saved.GetPixel(5, 5).G, 72, 80)
                End Using
            Next
        Finally
            CloseForm(form)
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

End Class
