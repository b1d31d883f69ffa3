' Stand-in for the Windows GDI and user32 functions that Form1 calls (gdi32.dll and user32.dll
' can't be had here). BitBlt is the real copy that Mono serves from libgdiplus under the name
' gdi32; CreateDC gives the X11 root window as a libgdiplus graphics; regions are X11 regions
' kept under Integer handles, and SetWindowRgn sets them as the X shape of the form's top-level
' window.
Imports System.Collections.Generic
Imports System.Runtime.InteropServices

Public Module ModuleTransparent

    <DllImport("gdi32", EntryPoint:="BitBlt")> _
    Private Function GdiBitBlt(ByVal hDestDC As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As IntPtr, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal dwRop As Integer) As Integer
    End Function
    <DllImport("libcairo.so.2")> _
    Private Function cairo_get_target(ByVal context As IntPtr) As IntPtr
    End Function
    <DllImport("libcairo.so.2")> _
    Private Sub cairo_surface_mark_dirty(ByVal surface As IntPtr)
    End Sub

    ' An HDC here is the libgdiplus graphics itself, whose cairo context follows its first field.
    ' cairo keeps what it last read of a window, so the source is marked changed before each copy.
    Public Function BitBlt(ByVal hDestDC As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As IntPtr, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal dwRop As Integer) As Integer
        cairo_surface_mark_dirty(cairo_get_target(Marshal.ReadIntPtr(hSrcDC, IntPtr.Size)))
        Return GdiBitBlt(hDestDC, x, y, nWidth, nHeight, hSrcDC, xSrc, ySrc, dwRop)
    End Function

    <StructLayout(LayoutKind.Sequential)> _
    Private Structure XRectangle
        Public x, y As Short
        Public width, height As UShort
    End Structure

    <DllImport("gdiplus")> _
    Private Function GdipCreateFromXDrawable_linux(ByVal drawable As IntPtr, ByVal display As IntPtr, ByRef graphics As IntPtr) As Integer
    End Function
    <DllImport("gdiplus")> _
    Private Function GdipDeleteGraphics(ByVal graphics As IntPtr) As Integer
    End Function
    <DllImport("libX11")> _
    Private Function XOpenDisplay(ByVal name As IntPtr) As IntPtr
    End Function
    <DllImport("libX11")> _
    Private Function XDefaultRootWindow(ByVal display As IntPtr) As IntPtr
    End Function
    <DllImport("libX11")> _
    Private Function XQueryTree(ByVal display As IntPtr, ByVal window As IntPtr, ByRef root As IntPtr, ByRef parent As IntPtr, ByRef children As IntPtr, ByRef count As Integer) As Integer
    End Function
    <DllImport("libX11")> _
    Private Function XFree(ByVal data As IntPtr) As Integer
    End Function
    <DllImport("libX11")> _
    Private Function XFlush(ByVal display As IntPtr) As Integer
    End Function
    <DllImport("libX11")> _
    Private Function XCreateRegion() As IntPtr
    End Function
    <DllImport("libX11")> _
    Private Function XUnionRectWithRegion(ByRef rectangle As XRectangle, ByVal source As IntPtr, ByVal dest As IntPtr) As Integer
    End Function
    <DllImport("libX11")> _
    Private Function XSubtractRegion(ByVal a As IntPtr, ByVal b As IntPtr, ByVal result As IntPtr) As Integer
    End Function
    <DllImport("libX11")> _
    Private Function XEmptyRegion(ByVal region As IntPtr) As Boolean
    End Function
    <DllImport("libX11")> _
    Private Function XClipBox(ByVal region As IntPtr, ByRef box As XRectangle) As Integer
    End Function
    <DllImport("libX11")> _
    Private Function XRectInRegion(ByVal region As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal width As UInteger, ByVal height As UInteger) As Integer
    End Function
    <DllImport("libX11")> _
    Private Function XDestroyRegion(ByVal region As IntPtr) As Integer
    End Function
    <DllImport("libXext.so.6")> _
    Private Sub XShapeCombineRegion(ByVal display As IntPtr, ByVal window As IntPtr, ByVal kind As Integer, ByVal x As Integer, ByVal y As Integer, ByVal region As IntPtr, ByVal op As Integer)
    End Sub
    <DllImport("libXext.so.6")> _
    Private Sub XShapeCombineMask(ByVal display As IntPtr, ByVal window As IntPtr, ByVal kind As Integer, ByVal x As Integer, ByVal y As Integer, ByVal pixmap As IntPtr, ByVal op As Integer)
    End Sub

    Private Const ShapeBounding As Integer = 0
    Private Const ShapeSet As Integer = 0
    Private Const RGN_DIFF As Integer = 4
    Private Const NULLREGION As Integer = 1
    Private Const SIMPLEREGION As Integer = 2
    Private Const COMPLEXREGION As Integer = 3
    Private Const RectangleIn As Integer = 1

    Private display As IntPtr
    Private regions As New Dictionary(Of Integer, IntPtr)
    Private lastRegion As Integer

    Private Function OpenDisplay() As IntPtr
        If display = IntPtr.Zero Then display = XOpenDisplay(IntPtr.Zero)
        Return display
    End Function

    ' "DISPLAY" gives a device context of the whole screen; other devices can't be had here.
    Public Function CreateDC(ByVal lpDriverName As String, ByVal lpDeviceName As String, ByVal lpOutput As String, ByVal lpInitData As Object) As IntPtr
        Dim graphics As IntPtr
        If lpDriverName <> "DISPLAY" Then Return IntPtr.Zero
        GdipCreateFromXDrawable_linux(XDefaultRootWindow(OpenDisplay()), display, graphics)
        Return graphics
    End Function

    ' The device context made by CreateDC is freed with the libgdiplus graphics it is.
    Public Function DeleteDC(ByVal hdc As IntPtr) As Integer
        If GdipDeleteGraphics(hdc) <> 0 Then Return 0
        Return 1
    End Function

    Public Function CreateRectRgn(ByVal X1 As Integer, ByVal Y1 As Integer, ByVal X2 As Integer, ByVal Y2 As Integer) As Integer
        Dim rectangle As XRectangle
        rectangle.x = CShort(X1)
        rectangle.y = CShort(Y1)
        rectangle.width = CUShort(Math.Max(X2 - X1, 0))
        rectangle.height = CUShort(Math.Max(Y2 - Y1, 0))
        Dim region As IntPtr = XCreateRegion()
        XUnionRectWithRegion(rectangle, region, region)
        lastRegion += 1
        regions(lastRegion) = region
        Return lastRegion
    End Function

    ' Only RGN_DIFF, the mode Form1 uses, is served; any other mode gives ERROR (0).
    Public Function CombineRgn(ByVal hDestRgn As Integer, ByVal hSrcRgn1 As Integer, ByVal hSrcRgn2 As Integer, ByVal nCombineMode As Integer) As Integer
        If nCombineMode <> RGN_DIFF Then Return 0
        Dim dest As IntPtr = regions(hDestRgn)
        XSubtractRegion(regions(hSrcRgn1), regions(hSrcRgn2), dest)
        If XEmptyRegion(dest) Then Return NULLREGION
        Dim box As XRectangle
        XClipBox(dest, box)
        If XRectInRegion(dest, box.x, box.y, box.width, box.height) = RectangleIn Then Return SIMPLEREGION
        Return COMPLEXREGION
    End Function

    Public Function DeleteObject(ByVal hObject As Integer) As Integer
        If Not regions.ContainsKey(hObject) Then Return 0
        XDestroyRegion(regions(hObject))
        regions.Remove(hObject)
        Return 1
    End Function

    ' Region 0 gives the window its whole rectangle back. Once set, the region belongs to the
    ' system, as on Windows, so its handle is freed here.
    Public Function SetWindowRgn(ByVal hWnd As Integer, ByVal hRgn As Integer, ByVal bRedraw As Boolean) As Integer
        Dim window As IntPtr = New IntPtr(hWnd)
        Dim root, parent, children As IntPtr
        Dim count As Integer
        Do
            If XQueryTree(OpenDisplay(), window, root, parent, children, count) = 0 Then Return 0
            If children <> IntPtr.Zero Then XFree(children)
            If parent = root Then Exit Do
            window = parent
        Loop
        If hRgn = 0 Then
            XShapeCombineMask(display, window, ShapeBounding, 0, 0, IntPtr.Zero, ShapeSet)
        Else
            XShapeCombineRegion(display, window, ShapeBounding, 0, 0, regions(hRgn), ShapeSet)
            DeleteObject(hRgn)
        End If
        XFlush(display)
        Return 1
    End Function

End Module
