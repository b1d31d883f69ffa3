Imports System.Reflection
Imports System.Threading
Imports Microsoft.Win32

' The tests share one Windows Forms thread, so they run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Helpers that drive the program as a user would: pump its messages, wait for the browser, and
' answer the dialogs that it opens.
Friend Module UI

    Friend Const SettingsKey As String = "Software\Pelvitia\ColorDoctor"

    Friend Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    Friend Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until As Date = Date.Now.AddSeconds(10)
        Do Until condition()
            If Date.Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    ' A new main window, shown, as the program starts it; earlier settings are cleared first.
    Friend Function StartForm(Optional ByVal keepSettings As Boolean = False) As ColorDoctor.Form1
        If Not keepSettings Then Registry.CurrentUser.DeleteSubKeyTree(SettingsKey, False)
        Dim form As New ColorDoctor.Form1
        form.Show()
        Pump(300)
        Return form
    End Function

    Friend Sub CloseForm(ByVal form As Form)
        If Not form.IsDisposed Then form.Close()
        Pump(100)
        Registry.CurrentUser.DeleteSubKeyTree(SettingsKey, False)
    End Sub

    ' A picture of one colour, or of several side by side, in the temporary folder.
    Friend Function MakePicture(ByVal name As String, ByVal ParamArray colours As Color()) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "ColorDoctorTest_" & name & ".png")
        Using picture As New Bitmap(40 * colours.Length, 40)
            For i As Integer = 0 To picture.Width - 1
                For j As Integer = 0 To picture.Height - 1
                    picture.SetPixel(i, j, colours(i \ 40))
                Next
            Next
            picture.Save(path, Imaging.ImageFormat.Png)
        End Using
        Return path
    End Function

    ' A pixel of the right pane's image.
    Friend Function Reflected(ByVal form As ColorDoctor.Form1, ByVal x As Integer, ByVal y As Integer) As Color
        Return CType(form.PictureBoxTransImage.Image, Bitmap).GetPixel(x, y)
    End Function

    ' What lies on the screen at a point.
    Friend Function OnScreen(ByVal p As Point) As Color
        Using shot As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(shot)
            g.CopyFromScreen(p.X, p.Y, 0, 0, New Size(1, 1))
            Return shot.GetPixel(0, 0)
        End Using
    End Function

    Friend Sub Visit(ByVal form As ColorDoctor.Form1, ByVal address As String)
        form.TextBoxURL.Text = address
        form.ButtonMove.PerformClick()
        Assert.True(WaitFor(Function() form.AxWebBrowser1.LocationURL = address))
    End Sub

    Friend Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    ' Raises a key on a control the way a key press does, through its own OnKeyDown.
    Friend Sub PressKey(ByVal target As Control, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {New KeyEventArgs(key)})
    End Sub

    ' Lets a menu shortcut reach the window as a key press does.
    Friend Sub PressShortcut(ByVal form As Form, ByVal keys As Keys)
        Dim msg As New Message()
        GetType(Form).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {msg, keys})
    End Sub

    ' Answers the next file dialog the program opens: a file name and a type, or Cancel when the
    ' name is Nothing. Returns the dialog's type list as it was shown.
    Friend Function AnswerFileDialog(ByVal fileName As String, ByVal typeIndex As Integer, ByVal open As Action) As String
        Dim shownFilter As String = Nothing
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each dialog As Form In Application.OpenForms
                                       If Not dialog.GetType().FullName.EndsWith("DialogForm") Then Continue For
                                       timer.Stop()
                                       Dim types As ComboBox = Nothing, name As ComboBox = Nothing
                                       For Each c As Control In dialog.Controls
                                           If TypeOf c Is ComboBox AndAlso c.GetType() Is GetType(ComboBox) Then
                                               If CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDownList Then types = CType(c, ComboBox) Else name = CType(c, ComboBox)
                                           End If
                                       Next
                                       Dim items As New List(Of String)
                                       For Each item As Object In types.Items
                                           items.Add(item.ToString())
                                       Next
                                       shownFilter = String.Join("|", items)
                                       If fileName Is Nothing Then
                                           CType(dialog.CancelButton, Button).PerformClick()
                                       Else
                                           types.SelectedIndex = typeIndex - 1
                                           name.Text = fileName
                                           CType(dialog.AcceptButton, Button).PerformClick()
                                       End If
                                       Exit For
                                   Next
                               End Sub
        timer.Start()
        open()
        timer.Dispose()
        Return shownFilter
    End Function

End Module
