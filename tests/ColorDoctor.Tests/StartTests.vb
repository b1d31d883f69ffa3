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

End Class
