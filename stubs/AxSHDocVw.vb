' Stand-in for AxSHDocVw, the Internet Explorer browser control (an ActiveX control): there is no
' COM and no Internet Explorer here, and a browser engine is not rebuilt. It keeps the history,
' shows a navigation a moment later and then raises DocumentComplete. It draws a local picture file
' at its own size on white, and any other address as a white page with the address written on it.
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.IO
Imports Microsoft.Win32

Namespace Global.AxSHDocVw

    Public Class DWebBrowserEvents2_DocumentCompleteEvent
        Public URL As Object

        Public Sub New(ByVal URL As Object)
            Me.URL = URL
        End Sub
    End Class

    Public Delegate Sub DWebBrowserEvents2_DocumentCompleteEventHandler(ByVal sender As Object, ByVal e As DWebBrowserEvents2_DocumentCompleteEvent)

    Public Class AxWebBrowser
        Inherits Control
        Implements ISupportInitialize

        Public Event DocumentComplete As DWebBrowserEvents2_DocumentCompleteEventHandler

        ' Kept for the designer code; nothing reads it.
        Public Property OcxState As AxHost.State

        Private history As New List(Of String)
        Private position As Integer = -1
        ' Each navigation gets a number; Stop and a newer navigation leave an older one unshown.
        Private navigation As Integer
        Private shownURL As String = ""
        Private picture As Image

        Public ReadOnly Property LocationURL() As String
            Get
                Return shownURL
            End Get
        End Property

        Public Sub Navigate(ByVal URL As String)
            history.RemoveRange(position + 1, history.Count - position - 1)
            history.Add(URL)
            position = history.Count - 1
            Load(URL)
        End Sub

        Public Sub GoHome()
            Dim main As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", False)
            Dim startPage As String = "about:blank"
            If Not main Is Nothing Then
                startPage = CStr(main.GetValue("Start Page", startPage))
                main.Close()
            End If
            Navigate(startPage)
        End Sub

        Public Sub GoBack()
            If position < 1 Then Throw New InvalidOperationException("There is no page to go back to.")
            position -= 1
            Load(history(position))
        End Sub

        Public Sub GoForward()
            If position >= history.Count - 1 Then Throw New InvalidOperationException("There is no page to go forward to.")
            position += 1
            Load(history(position))
        End Sub

        Public Shadows Sub [Stop]()
            navigation += 1
        End Sub

        Private Sub Load(ByVal URL As String)
            navigation += 1
            Dim number As Integer = navigation
            If Not IsHandleCreated Then CreateHandle()
            BeginInvoke(New MethodInvoker(Sub() Show(number, URL)))
        End Sub

        Private Overloads Sub Show(ByVal number As Integer, ByVal URL As String)
            If number <> navigation Then Exit Sub
            If Not picture Is Nothing Then picture.Dispose()
            picture = Nothing
            Try
                Dim path As String = URL
                If URL.StartsWith("file:", StringComparison.OrdinalIgnoreCase) Then path = New Uri(URL).LocalPath
                If File.Exists(path) Then
                    ' The stream stays with the picture, as GDI+ reads from it while the picture lives.
                    picture = New Bitmap(New MemoryStream(File.ReadAllBytes(path)))
                End If
            Catch ex As ArgumentException
                ' Not a picture: the page shows its address.
            End Try
            shownURL = URL
            ' Drawn at once, so that the page is on the screen when DocumentComplete is raised.
            Using g As Graphics = CreateGraphics()
                DrawPage(g)
            End Using
            RaiseEvent DocumentComplete(Me, New DWebBrowserEvents2_DocumentCompleteEvent(URL))
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            DrawPage(e.Graphics)
        End Sub

        Private Sub DrawPage(ByVal g As Graphics)
            g.Clear(Color.White)
            If picture Is Nothing Then
                g.DrawString(shownURL, Font, Brushes.Black, 0, 0)
            Else
                g.DrawImage(picture, 0, 0, picture.Width, picture.Height)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
