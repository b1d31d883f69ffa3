''' <summary>
''' On load, sets the form to 404 by 257 pixels plus twice the fixed frame border and the caption
''' height.
''' </summary>
Public Class FormHelp

    Private Sub FormHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Size = New Size(404 + SystemInformation.FixedFrameBorderSize.Width * 2, _
           257 + SystemInformation.CaptionHeight + SystemInformation.FixedFrameBorderSize.Height * 2)
    End Sub

End Class
