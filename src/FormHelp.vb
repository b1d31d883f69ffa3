Public Class FormHelp

    Private Sub FormHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim AB As Version

        AB = New Version(Application.ProductVersion) ' Create a Version object from the ProductVersion string

        ' Outer size leaves a 404 by 257 client area after the caption and both borders.
        Me.Size = New Size(CInt(404 + SystemInformation.FixedFrameBorderSize.Width * 2), _
           CInt(257 + SystemInformation.CaptionHeight + SystemInformation.FixedFrameBorderSize.Height * 2))
    End Sub

End Class
