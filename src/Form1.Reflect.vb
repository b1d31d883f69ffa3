' Copies a picture of either the embedded web browser or the screen area behind a see-through
' panel into memoryImage, recolours it into pbImage, and shows pbImage in PictureBoxTransImage.
' reflect wraps reflectImage with button locking and status text. reflectImage blocks a second
' pass with reflectingFlg, calls CaptureScreen, then picks one of four converters by the filter
' combo index. setSize and Form1_SizeChanged lay out the controls from the client size, and
' setImage then rebuilds the bitmaps to match, so the bitmaps always follow the layout. Load reads
' window bounds and settings from the registry and Closed writes them back, while the browser
' methods keep the back and forward buttons and their menu items in step.
Option Strict Off
Option Explicit On 

Imports Microsoft.Win32
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs one full reflection on the UI thread: it locks the button and menu item, shows
    ''' stCalcNow, does the work through reflectImage, then restores the controls, so the locked
    ''' state lasts only for the length of the call.
    ''' </summary>
    Private Sub reflect()

        'リフレクトボタンをクリックした場合の処理を行う

        ' ボタンをロック
        ButtonReflect.Enabled = False
        MItemViewReflect.Enabled = False

        ' リフレクト中を表す
        SBPCalcStatus.Text = stCalcNow
        ButtonReflect.Text = stCalcNow

        ' 変換時間表示をクリア
        ProgressBarTransTime.Value = 0

        'ユーザ用画像保存を可能にする
        MItemFileSaveBefore.Enabled = True
        ' Saving is allowed from the first reflection on; SizeChanged and the mode change turn it
        ' off again because they replace the bitmaps.
        MItemFileSaveAfter.Enabled = True

        'リフレクトを行う
        reflectImage()

        ' ボタンをロック解除
        ButtonReflect.Enabled = True
        MItemViewReflect.Enabled = True

        ' 変換中メッセージを消す
        SBPCalcStatus.Text = ""
        ' stCalcWait holds the button's designer text, read in Form1_Load before any reflection
        ' changes it.
        ButtonReflect.Text = stCalcWait

        ' 変換時間表示をクリア
        ProgressBarTransTime.Value = 0

    End Sub

    ''' <summary>
    ''' Fills memoryImage. In browser mode it copies from the form's window Graphics. Otherwise it
    ''' copies from a whole-screen DC at the screen position of PanelTransparent.
    ''' </summary>
    Private Sub CaptureScreen()
        'CommonInterFaceのBitBltを持ってきたので、戻り値の処理がおかしいかも
        Dim LBitMapWnd As IntPtr
        Dim LBitMapG As Graphics

        Dim SourceG As IntPtr
        Dim DesiredG As IntPtr
        Dim DisplayDC As IntPtr
        Dim SourceGraphics As Graphics
        Dim DestGraphics As Graphics


        'キャプチャモードによってdest/srcの設定を変更
        If RadioButtonBroMode.Checked = True Then
            'ブラウザモード
            'メモリイメージにハンドルを設定
            LBitMapG = Graphics.FromImage(memoryImage)
            ' Every GetHdc is paired with a ReleaseHdc after the BitBlt, because a Graphics cannot
            ' be drawn on while its HDC is held.
            LBitMapWnd = mygraphics.GetHdc()

            'ブラウザモードではPicture Boxにイメージを表示しない
            DesiredG = LBitMapG.GetHdc()


            ' &HCC0020 is the GDI SRCCOPY raster operation, a plain copy. The destination origin
            ' is moved by minus the browser's location, so the browser's corner lands at (0,0).
            ' The width adds X back to reach its right edge: for a browser at (4,40) sized 300x200
            ' the copy starts at x=-4 with width 304, and source column 4 lands in column 0.
            BitBlt(DesiredG, -AxWebBrowser1.Location.X, -AxWebBrowser1.Location.Y, AxWebBrowser1.Size.Width + AxWebBrowser1.Location.X, AxWebBrowser1.Size.Height + AxWebBrowser1.Location.Y, LBitMapWnd, 0, 0, &HCC0020)

            'ハンドルを解放する
            mygraphics.ReleaseHdc(LBitMapWnd)
            LBitMapG.ReleaseHdc(DesiredG)
            LBitMapG.Dispose()

            ' With real-time off the bar reads 20 after capture. The gray converter adds 10 and
            ' then ends at 100, while the colour converters overwrite it row by row.
            If CheckBoxTimer.Checked = False Then
                ProgressBarTransTime.Value = 20
            End If

        Else

            'メモリイメージにハンドルを設定
            DestGraphics = Graphics.FromImage(memoryImage)

            'BitBlt用ハンドル生成
            DisplayDC = CreateDC("DISPLAY", vbNullString, vbNullString, Nothing)

            SourceGraphics = Graphics.FromHdc(DisplayDC)

            SourceG = SourceGraphics.GetHdc()

            'ブラック色で初期化する
            DestGraphics.FillRectangle(Brushes.Black, New Rectangle(0, 0, PanelTransparent.Size.Width, PanelTransparent.Size.Height))

            DesiredG = DestGraphics.GetHdc()

            ' The source corner adds the form's screen position, the panel offset and the frame
            ' border, plus the caption and menu heights vertically. A form at (100,50), a panel at
            ' (320,40), border 4, caption 23 and menu 20 give (424,137). The size comes from the
            ' picture box, which the layout makes equal to the panel.
            BitBlt(DesiredG, 0, 0, PictureBoxTransImage.Size.Width, PictureBoxTransImage.Height, SourceG, Me.Location.X + PanelTransparent.Location.X + System.Windows.Forms.SystemInformation.FrameBorderSize.Width, Me.Location.Y + PanelTransparent.Location.Y + System.Windows.Forms.SystemInformation.CaptionHeight + System.Windows.Forms.SystemInformation.MenuHeight + System.Windows.Forms.SystemInformation.FrameBorderSize.Height, &HCC0020)

            'ハンドルを解放する
            SourceGraphics.ReleaseHdc(SourceG)
            DestGraphics.ReleaseHdc(DesiredG)
            SourceGraphics.Dispose()
            DestGraphics.Dispose()
            ' The DC is deleted only after the Graphics built on it is disposed.
            DeleteDC(DisplayDC)

        End If

    End Sub

    ''' <summary>
    ''' reflectingFlg makes a call that arrives while a pass is still running return at once, so two
    ''' passes never share memoryImage and pbImage.
    ''' </summary>
    Private Sub reflectImage()

        '連続処理を防ぐ
        If reflectingFlg = True Then
            Exit Sub
        End If

        reflectingFlg = True

        CaptureScreen()

        '指定された色調への変換を行う
        Select Case ComboBoxTransFilter.SelectedIndex

            'グレー色調
            Case 0

                reflectImage_gray()

            Case 1
                reflectImage_red()

            Case 2
                reflectImage_green()

            Case 3

                reflectImage_blue()

        End Select

        'イメージ表示をし、反射中フラグを解除
        PictureBoxTransImage.BorderStyle = BorderStyle.None
        PictureBoxTransImage.Refresh()
        reflectingFlg = False


    End Sub


    '色調変換メソッド
    Private Sub reflectImage_gray()

        ' Converts the whole image in a single DrawImage call through a colour matrix, instead of
        ' the per-pixel loops the other filters use.
        Dim IAGray As New System.Drawing.Imaging.ImageAttributes

        ' In GDI+'s row-vector form, each output R, G and B equals 0.299R+0.587G+0.114B, and alpha
        ' is kept. Pure red (255,0,0) becomes grey 76. The weights sum to 1, so white stays white.
        Dim GrayNTSC As New System.Drawing.Imaging.ColorMatrix(New Single()() _
             { _
                 New Single() {0.299, 0.299, 0.299, 0, 0}, _
                 New Single() {0.587, 0.587, 0.587, 0, 0}, _
                 New Single() {0.114, 0.114, 0.114, 0, 0}, _
                 New Single() {0, 0, 0, 1, 0}, _
                 New Single() {0, 0, 0, 0, 1}})

        'ImageAttributes.setColorMatrix
        IAGray.SetColorMatrix(GrayNTSC, Imaging.ColorMatrixFlag.Default, Imaging.ColorAdjustType.Bitmap)

        If CheckBoxTimer.Checked = False Then
            ' After capture set the bar to 20, this makes it 30 before drawing and 100 afterwards.
            ' With real-time on, the bar is left untouched.
            ProgressBarTransTime.Value = ProgressBarTransTime.Value + 10
        End If

        ' The source and destination rectangles are both the panel size, so there is no scaling.
        ' pbGraphics draws into pbImage, which is the picture box's Image.
        pbGraphics.DrawImage(memoryImage, New Rectangle(0, 0, PanelTransparent.Size.Width, PanelTransparent.Size.Height), _
                                 0, 0, PanelTransparent.Size.Width, PanelTransparent.Size.Height, _
                                GraphicsUnit.Pixel, IAGray)


        If CheckBoxTimer.Checked = False Then
            ProgressBarTransTime.Value = 100
        End If


    End Sub

    ''' <summary>
    ''' Reads each pixel of memoryImage, maps it through MsRGB2RGB_1 and writes it to pbImage at the
    ''' same place; the 1-based counters are turned back into 0-based pixel indexes. The Short
    ''' counters hold panel sizes only up to 32767.
    ''' </summary>
    Private Sub reflectImage_red()

        Dim i As Short
        Dim j As Short

        Dim tmpColor As Color

        For j = 1 To PanelTransparent.Size.Height
            ' Progress runs from 20 to 100 by rows, whatever the real-time box says: with a height
            ' of 400, row 100 gives Int(0.25*80)+20 = 40 and the last row gives 100.
            ProgressBarTransTime.Value = CInt(Int(j / PanelTransparent.Size.Height * 80) + 20)
            For i = 1 To PanelTransparent.Size.Width
                tmpColor = memoryImage.GetPixel(i - 1, j - 1)
                pbImage.SetPixel(i - 1, j - 1, MsRGB2RGB_1(tmpColor))
            Next i
        Next j


    End Sub

    ''' <summary>
    ''' Same row-by-row loop and progress as the red filter, mapping each pixel through MsRGB2RGB_2.
    ''' </summary>
    Private Sub reflectImage_green()
        Dim i As Short
        Dim j As Short

        Dim tmpColor As Color

        For j = 1 To PanelTransparent.Size.Height
            ProgressBarTransTime.Value = CInt(Int(j / PanelTransparent.Size.Height * 80) + 20)
            For i = 1 To PanelTransparent.Size.Width
                tmpColor = memoryImage.GetPixel(i - 1, j - 1)
                pbImage.SetPixel(i - 1, j - 1, MsRGB2RGB_2(tmpColor))
            Next i
        Next j


    End Sub

    ''' <summary>
    ''' Same loop again, mapping through MsRGB2RGB_3.
    ''' </summary>
    Private Sub reflectImage_blue()

        Dim i As Short
        Dim j As Short

        Dim tmpColor As Color

        For j = 1 To PanelTransparent.Size.Height
            ProgressBarTransTime.Value = CInt(Int(j / PanelTransparent.Size.Height * 80) + 20)
            For i = 1 To PanelTransparent.Size.Width
                tmpColor = memoryImage.GetPixel(i - 1, j - 1)
                pbImage.SetPixel(i - 1, j - 1, MsRGB2RGB_3(tmpColor))

            Next i
        Next j

    End Sub

    ''' <summary>
    ''' Goes to the home page and clears the forward button. Back is enabled only when IsURLChanged
    ''' reports a change for the address text; otherwise it keeps its state.
    ''' </summary>
    Private Sub browserHome()

        'ホームボタンをクリックした場合の処理を行う

        ' Webブラウザをホームページに設定
        AxWebBrowser1.GoHome()

        ' 「次へ」ボタンをロック
        ButtonForward.Enabled = False

        ' ヒストリ更新
        addHist(TextBoxURL.Text)

        ' 「前へ」ボタンの状態
        If IsURLChanged(TextBoxURL.Text) Then
            ButtonBack.Enabled = True
        End If

        'メニュー項目 表示

        Call setMenuBrowserEnable()

    End Sub

    ''' <summary>
    ''' Setting browser mode first raises RadioButtonBroMode_CheckedChanged, which lays out the
    ''' controls and rebuilds the bitmaps before the navigation starts.
    ''' </summary>
    Private Sub browserMove()

        '「移動」ボタンをクリックした場合の処理を行う

        ' ブラウザモードにする。
        If RadioButtonBroMode.Checked = False Then
            RadioButtonBroMode.Checked = True
        End If
        ' Webブラウザに指定のURLを表示
        AxWebBrowser1.Navigate(TextBoxURL.Text)

        ' 「次へ」ボタンをロック
        ButtonForward.Enabled = False

        ' ヒストリ更新
        addHist(TextBoxURL.Text)

        ' 「前へ」ボタンをロック解除
        ButtonBack.Enabled = True

        Call setMenuBrowserEnable()

    End Sub

    ''' <summary>
    ''' GoForward throws when there is no forward history; that case turns the forward button off
    ''' and leaves back as it was.
    ''' </summary>
    Private Sub browserForward()

        'ショートカットキー「Alt」+「→」が押された場合の処理を行う

        Try

            ' Webブラウザを次へ進める
            AxWebBrowser1.GoForward()

        Catch

            ' 次がない場合は、「次へ」ボタンをロック
            ButtonForward.Enabled = False

        End Try

        Call setMenuBrowserEnable()

    End Sub

    ''' <summary>
    ''' A successful GoBack means there is now a page to go forward to, so forward is enabled; a
    ''' failure turns back off instead.
    ''' </summary>
    Private Sub browserBack()

        'ショートカットキー「Alt」+「←」が押された場合の処理を行う

        Try

            ' Webブラウザを前へ戻す
            AxWebBrowser1.GoBack()

            ' 「次へ」ボタンをロック解除
            ButtonForward.Enabled = True

        Catch

            ' 前がない場合は、「前へ」ボタンをロック
            ButtonBack.Enabled = False

        End Try

        Call setMenuBrowserEnable()

    End Sub

    ''' <summary>
    ''' Copies the three button states to their menu items, so it must follow every change to those
    ''' buttons, as each browser method does at its end.
    ''' </summary>
    Private Sub setMenuBrowserEnable()

        '各ボタンの状態のメニューに反映

        MItemViewMoveBack.Enabled = ButtonBack.Enabled
        MItemViewMoveForward.Enabled = ButtonForward.Enabled
        MItemViewMoveHome.Enabled = ButtonHome.Enabled

    End Sub

    ''' <summary>
    ''' While minimized nothing is rebuilt and the old bitmaps keep their sizes. The new Bitmap is
    ''' given to the picture box before the old pbImage, its former Image, is disposed, so the box
    ''' never holds a disposed image. memoryImage and mygraphics must already exist before the first
    ''' call.
    ''' </summary>
    Private Sub setImage()

        'イメージの初期設定

        '画像の表示用Bitmapオブジェクトを生成する
        If WindowState <> FormWindowState.Minimized Then
            PictureBoxTransImage.Image = New Bitmap(PictureBoxTransImage.Width, PictureBoxTransImage.Height)
            ' The picture and its Graphics from before are released; the first call has none.
            If Not pbGraphics Is Nothing Then
                pbGraphics.Dispose()
                pbImage.Dispose()
            End If
            'PBグラフィックス
            pbImage = PictureBoxTransImage.Image
            ' pbGraphics draws into the very object the picture box shows, which is why a Refresh
            ' is enough to show a result.
            pbGraphics = Graphics.FromImage(pbImage)

            ' Under Mono a window's Graphics keeps the size the window had when it was made, so
            ' it is made again for the capture to cover the whole client area.
            mygraphics.Dispose()
            mygraphics = Me.CreateGraphics()

            'For Transformed bitmap
            memoryImage.Dispose()
            ' memoryImage is made with the panel's size and the window Graphics' resolution,
            ' matching the rectangles that CaptureScreen and the converters use.
            memoryImage = New Bitmap(PanelTransparent.Size.Width, PanelTransparent.Size.Height, mygraphics)
        End If

    End Sub

    ''' <summary>
    ''' Each half is half the client width minus 4, and its height is the client height less the
    ''' browser's top and the status bar. A 1000x700 client with the browser at Y=60 and a 22-pixel
    ''' status bar gives 496x618. CType rounds half to even, so a width of 1001 also gives 500-4 =
    ''' 496.
    ''' </summary>
    Private Sub setSize()

        'ユーザの操作などにより画面サイズが変わる場合に、
        'Bitmapの大きさを変えないように注意する

        Dim MyAxWebBrowser1Size As System.Drawing.Size
        Dim MyPictureBoxSize As System.Drawing.Size

        MyAxWebBrowser1Size.Height = Me.ClientSize.Height - AxWebBrowser1.Location.Y - StatusBar1.Height
        MyAxWebBrowser1Size.Width = CType(Me.ClientSize.Width / 2, Integer) - 4

        '配置開始
        MyPictureBoxSize = MyAxWebBrowser1Size


        'ブラウザモードで画像部分を見せない
        If RadioButtonBroMode.Checked = False Then
            ' Outside browser mode, only the browser control receives this zero size; the picture
            ' box and panel always receive the computed size.
            MyPictureBoxSize.Height = 0
            MyPictureBoxSize.Width = 0
        End If


        'ラベルの配置
        PictureBoxTransImage.Location = New Point(Me.ClientSize.Width - MyAxWebBrowser1Size.Width, PictureBoxTransImage.Location.Y)
        LabelTitleLeft.Location = New Point(0, LabelTitleLeft.Location.Y)
        LabelTitleLeft.Size = New Size(MyAxWebBrowser1Size.Width, LabelTitleLeft.Size.Height)
        LabelTitleRight.Location = New Point(Me.ClientSize.Width - MyAxWebBrowser1Size.Width, LabelTitleRight.Location.Y)
        LabelTitleRight.Size = New Size(MyAxWebBrowser1Size.Width, LabelTitleRight.Size.Height)


        PictureBoxTransImage.Size = MyAxWebBrowser1Size
        AxWebBrowser1.Size = MyPictureBoxSize


        PanelTransparent.Size = MyAxWebBrowser1Size


        'ステータスバーの設定
        If RadioButtonBroMode.Checked = True Then

            PictureBoxTransImage.BorderStyle = BorderStyle.Fixed3D

        Else

            PictureBoxTransImage.BorderStyle = BorderStyle.FixedSingle

        End If

    End Sub

    ''' <summary>
    ''' Restores the window bounds, keeps them on the primary monitor, lays out the controls and
    ''' builds the bitmaps, then sets up the filter list and language strings. After that it applies
    ''' the stored settings, where a mode change relays out through CheckedChanged, and finally
    ''' loads the first page.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'サイズと位置を取得して設定する
        Dim subHKCU As RegistryKey
        ' The key is opened read-only and is Nothing on first run, which puts the form at (0,0)
        ' with its designer size.
        subHKCU = Registry.CurrentUser.OpenSubKey("Software\Pelvitia\ColorDoctor", False)

        Dim FormSize As System.Drawing.Size

        If subHKCU Is Nothing Then
            Me.Left = 0
            Me.Top = 0
        Else
            Me.Left = CInt(subHKCU.GetValue("PositionLeft", 0))
            Me.Top = CInt(subHKCU.GetValue("PositionTop", 0))
            ' The stored size is applied only when the window is not maximized.
            WindowState = CType(CInt(subHKCU.GetValue("WindowState", FormWindowState.Normal)), FormWindowState)
            If WindowState <> FormWindowState.Maximized Then
                FormSize.Height = CInt(subHKCU.GetValue("SizeHeight", Size.Height))
                FormSize.Width = CInt(subHKCU.GetValue("SizeWidth", Size.Width))
                Size = FormSize
            End If
        End If

        If Not subHKCU Is Nothing Then
            subHKCU.Close()
        End If

        '画面外に出ないようにする
        If Me.Left < 0 Or Me.Left > System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Width Then
            Me.Left = 0
        End If
        If Me.Top < 0 Or Me.Top > System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Height Then
            Me.Top = 0
        End If

        Dim oModeKey As Object

        If Me.Width > System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Width Then
            Me.Width = System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Width
        End If
        If Me.Height > System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Height Then
            Me.Height = System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Height
        End If

        Me.Text = Application.ProductName

        calcSpeed = 300

        setSize()

        'イメージを設定する
        setImage()

        'リフレクト中ではないことを示す
        reflectingFlg = False

        'Pens.BlackのRGB値を取得し、MS施行色のRGB値を設定する
        SetupMSColorTable()

        ' Puts the progress bar 30 pixels in from the form's right edge, inside the status bar, 4
        ' pixels down and 6 pixels shorter.
        ProgressBarTransTime.Location = New Point(Me.Size.Width - ProgressBarTransTime.Size.Width - 30, StatusBar1.Location.Y + 4)
        ProgressBarTransTime.Size = New Size(ProgressBarTransTime.Size.Width, StatusBar1.Size.Height - 6)

        '色調変換コンボボックスに項目を追加する
        '追加する項目は、色調変換メニューで指定された項目から"(&1)"といった文字列を取り除いたものにする
        ComboBoxTransFilter.Items.Add(MItemViewTransGray.Text.Replace("(&G)", ""))
        ComboBoxTransFilter.Items.Add(MItemViewTrans1.Text.Replace("(&1)", ""))
        ComboBoxTransFilter.Items.Add(MItemViewTrans2.Text.Replace("(&2)", ""))
        ComboBoxTransFilter.Items.Add(MItemViewTrans3.Text.Replace("(&3)", ""))

        '色調は標準で起動する
        ComboBoxTransFilter.SelectedIndex = 0

        '動作中文字列を設定する
        stCalcWait = ButtonReflect.Text


        '言語によって各種設定一部を変更する

        Dim lang As InputLanguage
        Dim currentUI As Globalization.CultureInfo

        ' The language comes from the current input language's culture. Only an exact English name
        ' of "Japanese (Japan)" picks Japanese; anything else picks English.
        lang = InputLanguage.CurrentInputLanguage
        currentUI = lang.Culture

        If currentUI.EnglishName = "Japanese (Japan)" Then

            '計算中文字列を設定する
            stCalcNow = "計算中"

            '表示文字列を設定する
            stCalcInterval1 = ""
            stCalcInterval2 = " ミリ秒間隔で計算"

            'ヘルプファイル選択
            helpFileName = "ColorDoctor_ja.chm"

            '各種ファイルダイアログの表示を日本語表記にする
            saveBitmap = "ビットマップ (*.bmp)|*.bmp"
            saveJpeg = "JPEG 形式 (*.jpg)|*.jpg"
            savePng = "PNG 形式 (*.png)|*.png"
            saveTiff = "TIFF 形式 (*.tif)|*.tif"
            saveGif = "GIF 形式 (*.gif)|*.gif"

            ' Dialog filters alternate a description and a pattern, separated by "|".
            openFile = "すべてのファイル (*.*)|*.*|HTMLファイル (*.html;*.htm)|*.html;*.htm"

        Else

            '計算中文字列を設定する
            stCalcNow = "Calculating"

            stCalcInterval1 = "convert with "
            stCalcInterval2 = "ms interval"

            helpFileName = "ColorDoctor.chm"

            '各種ファイルダイアログの表示を英語表記にする

            saveBitmap = "Bitmap (*.bmp)|*.bmp"
            saveJpeg = "JPEG (*.jpg)|*.jpg"
            savePng = "PNG (*.png)|*.png"
            saveTiff = "TIFF (*.tif)|*.tif"
            saveGif = "GIF (*.gif)|*.gif"
            openFile = "All Files (*.*)|*.*|HTML Files (*.html;*.htm)|*.html;*.htm"
        End If

        'レジストリで記録されていた起動時の設定を読み込む
        subHKCU = Registry.CurrentUser.OpenSubKey("Software\Pelvitia\ColorDoctor", False)

        If Not subHKCU Is Nothing Then

            'フィルタモード
            ComboBoxTransFilter.SelectedIndex = CInt(subHKCU.GetValue("Filter", 0))
            'カラーモード
            oModeKey = subHKCU.GetValue("Mode", 0)
            ' Any Mode value other than 0 or 1 leaves the current radio selection unchanged.
            ' Select checks a radio button only through the focus, which Mono does not give it
            ' here, so the mode is checked directly.
            If oModeKey = 0 Then
                RadioButtonBroMode.Checked = True
            ElseIf oModeKey = 1 Then
                RadioButtonTransMode.Checked = True
            End If
            'リアルタイムで行うか
            CheckBoxTimer.Checked = CBool(subHKCU.GetValue("RealTime", False))

        End If

        If Not subHKCU Is Nothing Then
            subHKCU.Close()
        End If

        'VB上でホームページ以外を起動した場合、その後のブラウザ操作が可能となる

        If Command() = "" Then

            AxWebBrowser1.GoHome()

        Else

            RadioButtonBroMode.Checked = True
            AxWebBrowser1.Navigate(Command)
            Me.TextBoxURL.Text = Command

        End If

        '反映前画像保存を不可能にする

        MItemFileSaveBefore.Enabled = False
        MItemFileSaveAfter.Enabled = False

    End Sub

    Private Sub Form1_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed

        ' Webブラウザの読み込みを中止
        AxWebBrowser1.Navigate("about:blank")

        Dim subHKCU As RegistryKey
        ' CreateSubKey opens the key for writing, creating it if it does not exist.
        subHKCU = Registry.CurrentUser.CreateSubKey("Software\Pelvitia\ColorDoctor")

        ' メインフォームのサイズと位置をレジストリに書き込む
        ' A minimized window's own bounds are those of its icon, so its normal bounds are kept.
        Dim FormBounds As Rectangle = Me.Bounds
        If Me.WindowState = FormWindowState.Minimized Then FormBounds = Me.RestoreBounds
        subHKCU.SetValue("PositionLeft", FormBounds.Left)
        subHKCU.SetValue("PositionTop", FormBounds.Top)

        subHKCU.SetValue("SizeWidth", FormBounds.Width)
        subHKCU.SetValue("SizeHeight", FormBounds.Height)


        ' Only Normal and Maximized are stored, so a window closed while minimized reopens as
        ' Normal with its restore bounds.
        If Me.WindowState = FormWindowState.Maximized Then
            subHKCU.SetValue("WindowState", CInt(FormWindowState.Maximized))
        Else
            subHKCU.SetValue("WindowState", CInt(FormWindowState.Normal))
        End If

        'フィルタモード
        subHKCU.SetValue("Filter", ComboBoxTransFilter.SelectedIndex)

        'モード別設定
        If RadioButtonBroMode.Checked = True Then
            ' 0 and 1 are the two values that Form1_Load maps back to the radio buttons.
            subHKCU.SetValue("Mode", 0)
        Else
            subHKCU.SetValue("Mode", 1)
        End If

        'リアルタイムチェック
        subHKCU.SetValue("RealTime", CheckBoxTimer.Checked)

        ' レジストリのハンドルを解放
        subHKCU.Close()

        Visible = False

    End Sub


    ''' <summary>
    ''' Repeats setSize's layout, rebuilds the bitmaps and turns saving off. Outside browser mode it
    ''' then cuts the window down to a region.
    ''' </summary>
    Private Sub Form1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged

        'PictureBoxの表示位置を合わせる
        '*******************************

        Dim MyAxWebBrowser1Size As System.Drawing.Size
        Dim MyPictureBoxSize As System.Drawing.Size


        MyAxWebBrowser1Size.Height = Me.ClientSize.Height - AxWebBrowser1.Location.Y - StatusBar1.Height
        MyAxWebBrowser1Size.Width = CType(Me.ClientSize.Width / 2, Integer) - 4

        '配置開始
        MyPictureBoxSize = MyAxWebBrowser1Size

        'ブラウザモードで画像部分を見せない
        If RadioButtonBroMode.Checked = False Then
            MyPictureBoxSize.Height = 0
            MyPictureBoxSize.Width = 0

        End If

        PictureBoxTransImage.Location = New Point(Me.ClientSize.Width - MyAxWebBrowser1Size.Width, PictureBoxTransImage.Location.Y)

        'ラベルの配置
        LabelTitleLeft.Location = New Point(0, LabelTitleLeft.Location.Y)
        LabelTitleLeft.Size = New Size(MyAxWebBrowser1Size.Width, LabelTitleLeft.Size.Height)

        LabelTitleRight.Location = New Point(Me.ClientSize.Width - MyAxWebBrowser1Size.Width, LabelTitleRight.Location.Y)
        LabelTitleRight.Size = New Size(MyAxWebBrowser1Size.Width, LabelTitleRight.Size.Height)

        PictureBoxTransImage.Size = MyAxWebBrowser1Size
        AxWebBrowser1.Size = MyPictureBoxSize


        PanelTransparent.Size = MyAxWebBrowser1Size

        'ステータスバーの設定
        If RadioButtonBroMode.Checked = True Then

            PictureBoxTransImage.BorderStyle = BorderStyle.Fixed3D

        Else

            PictureBoxTransImage.BorderStyle = BorderStyle.FixedSingle


        End If

        setImage()

        ' 反映前保存を不可能に
        MItemFileSaveBefore.Enabled = False
        MItemFileSaveAfter.Enabled = False

        '透過ウインドウのその他の処理
        '***************************

        Dim hRgn As Integer
        Dim hRgn2 As Integer

        If RadioButtonBroMode.Checked = False Then

            'Bitmap描画用画面を円形に描画するハンドルを生成
            hRgn = CreateRectRgn(0, 0, Me.Width, Me.Height + System.Windows.Forms.SystemInformation.CaptionHeight)

            'Bitmap表示領域を作成
            hRgn2 = CreateRectRgn(System.Windows.Forms.SystemInformation.FrameBorderSize.Width + PanelTransparent.Location.X + 1, System.Windows.Forms.SystemInformation.MenuHeight + System.Windows.Forms.SystemInformation.FrameBorderSize.Height + System.Windows.Forms.SystemInformation.CaptionHeight + PanelTransparent.Location.Y + 1, System.Windows.Forms.SystemInformation.FrameBorderSize.Width + PanelTransparent.Location.X + PanelTransparent.Size.Width - 1, System.Windows.Forms.SystemInformation.MenuHeight + System.Windows.Forms.SystemInformation.FrameBorderSize.Height + System.Windows.Forms.SystemInformation.CaptionHeight + PanelTransparent.Location.Y + PanelTransparent.Size.Height - 1)

            'ハンドルを合わせる 
            CombineRgn(hRgn, hRgn, hRgn2, 4)


            'ウインドウにハンドルを設定する
            SetWindowRgn(Me.Handle.ToInt32(), hRgn, True)

            'ハンドルを破棄する
            DeleteObject(hRgn2)


        End If

    End Sub

    Private Sub Form1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' F1 opens the help file chosen in Form1_Load.
        If e.KeyCode = System.Windows.Forms.Keys.F1 Then
            openHelp()
        End If

    End Sub


    ''' <summary>
    ''' This runs both when browser mode is checked and when it is unchecked. Only checking it lays
    ''' out the controls and rebuilds the bitmaps; unchecking only turns saving off, and the window
    ''' region is set by SizeChanged.
    ''' </summary>
    Private Sub RadioButtonBroMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBroMode.CheckedChanged

        '透過画面リフレクターとブラウザモードの切り替え処理
        '*******************************************
        If RadioButtonBroMode.Checked = True Then

            'イメージのサイズを設定する
            setSize()

            'イメージを設定する
            setImage()


            ' Back and forward take the stored browserBtStatus values, while stop, reload and home
            ' are always enabled in browser mode.
            ButtonBack.Enabled = browserBtStatusBack
            ButtonForward.Enabled = browserBtStatusForward
            ButtonStop.Enabled = True
            ButtonReload.Enabled = True
            ButtonHome.Enabled = True

            'メニュー項目 表示

            Call setMenuBrowserEnable()

            MItemViewModeBrowser.Checked = True
            MItemViewModeTrans.Checked = False

            'ウインドウスタイルをもとに戻す

            SetWindowRgn(Me.Handle.ToInt32(), 0, True)

        End If

        ' 反映前保存を不可能に
        MItemFileSaveBefore.Enabled = False
        MItemFileSaveAfter.Enabled = False

    End Sub

End Class
