' Event handlers for the main form, which works in two modes. In browser mode it drives an
' embedded web browser control. In transform mode it cuts a hole in the window over
' PanelTransparent and repeatedly processes an image. Buttons, menu items and the URL box call
' shared routines such as browserMove, reflect and setMItemViewTrans, and the menu checks are kept
' in step with the matching radio buttons, checkbox and combo box. Timer1 is started and stopped
' through the auto-run checkbox; each tick times reflectImage and retunes calcSpeed, the timer
' interval, from that measurement.
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Threading
Imports System.Security.Principal
Imports System.Drawing.Drawing2D
Imports System.Runtime.Serialization.formatters.Binary
Imports System.Web

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are declared WithEvents so that the Handles clauses in this class can bind to their
    ''' events.
    ''' </summary>
    Friend WithEvents AxWebBrowser1 As AxSHDocVw.AxWebBrowser
    Friend WithEvents TextBoxURL As System.Windows.Forms.TextBox
    Friend WithEvents ButtonMove As System.Windows.Forms.Button
    Friend WithEvents ButtonReflect As System.Windows.Forms.Button
    Friend WithEvents CheckBoxTimer As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonStop As System.Windows.Forms.Button
    Friend WithEvents ButtonReload As System.Windows.Forms.Button
    Friend WithEvents ButtonHome As System.Windows.Forms.Button
    Friend WithEvents ButtonForward As System.Windows.Forms.Button
    Friend WithEvents PictureBoxTransImage As System.Windows.Forms.PictureBox
    Friend WithEvents MItemFileOpen As System.Windows.Forms.MenuItem
    Friend WithEvents MItemViewTransGray As System.Windows.Forms.MenuItem
    Friend WithEvents MItemViewTrans1 As System.Windows.Forms.MenuItem
    Friend WithEvents MItemViewTrans2 As System.Windows.Forms.MenuItem
    Friend WithEvents MItemViewTrans3 As System.Windows.Forms.MenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Its bounds, shifted into window coordinates, become the area cut out of the window's region
    ''' in transform mode.
    ''' </summary>
    Friend WithEvents PanelTransparent As System.Windows.Forms.Panel
    Friend WithEvents MItemFileSaveBefore As System.Windows.Forms.MenuItem
    Friend WithEvents MItemFileSaveAfter As System.Windows.Forms.MenuItem
    Friend WithEvents SBPCalcStatus As System.Windows.Forms.StatusBarPanel

    Private Sub RadioButtonTransMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTransMode.CheckedChanged
        '変換モードはブラウザモードに入力されたURLの画像を操作対象とし、
        '半透明化を行わない
        If RadioButtonTransMode.Checked = True Then
            ' These run first, so the region below is computed from the form and panel geometry as
            ' it stands after them.
            Call setSize()
            Call setImage()
            ' The current back/forward availability is stored in fields before the buttons are
            ' disabled, so the browser's navigation state is kept while transform mode blanks
            ' them.
            browserBtStatusBack = Me.ButtonBack.Enabled
            browserBtStatusForward = Me.ButtonForward.Enabled

            Me.ButtonBack.Enabled = False
            Me.ButtonForward.Enabled = False
            Me.ButtonStop.Enabled = False
            Me.ButtonReload.Enabled = False
            Me.ButtonHome.Enabled = False

            Call setMenuBrowserEnable()
            Me.MItemViewModeBrowser.Checked = False
            Me.MItemViewModeTrans.Checked = True

            'Main Window
            Dim tmpHMain As Integer = ModuleTransparent.CreateRectRgn(0, 0, Width, Height + SystemInformation.CaptionHeight)

            '境界線部分の計算
            Dim myLeft As Integer = SystemInformation.FrameBorderSize.Width + Me.PanelTransparent.Location.X + 1
            ' Window regions use coordinates relative to the window's outer top-left corner. The
            ' panel's position is therefore shifted by the frame border, and vertically also by
            ' the caption and menu bar. The one-pixel inset on every side keeps the panel's edge.
            ' Example: with border 4, panel X 8 and width 200, left is 13 and right is 211.
            Dim myTop As Integer = SystemInformation.MenuHeight + SystemInformation.FrameBorderSize.Height + SystemInformation.CaptionHeight + Me.PanelTransparent.Location.Y + 1
            Dim myRight As Integer = SystemInformation.FrameBorderSize.Width + Me.PanelTransparent.Location.X + Me.PanelTransparent.Size.Width - 1
            Dim myBottom As Integer = SystemInformation.MenuHeight + SystemInformation.FrameBorderSize.Height + SystemInformation.CaptionHeight + Me.PanelTransparent.Location.Y + Me.PanelTransparent.Size.Height - 1
            Dim hPanel As Integer = ModuleTransparent.CreateRectRgn(myLeft, myTop, myRight, myBottom)

            '半透明部分をメインから除外する
            ModuleTransparent.CombineRgn(tmpHMain, tmpHMain, hPanel, 4)
            ' After SetWindowRgn the system owns tmpHMain, so only hPanel is deleted here;
            ' deleting tmpHMain as well would take the region away from the window.
            ModuleTransparent.SetWindowRgn(Me.Handle.ToInt32, tmpHMain, True)
            ModuleTransparent.DeleteObject(hPanel)

            ' The browser is shrunk to zero size rather than disposed, because destroying its
            ' handle would fire AxWebBrowser1_HandleDestroyed and close the form.
            Me.AxWebBrowser1.Size = New Size(0, 0)
        End If

        ' These lines run on both checking and unchecking. Saving is disabled on every mode switch
        ' until the auto-run checkbox handler enables it again, and file opening follows whether
        ' browser mode is checked at this moment.
        Me.MItemFileSaveBefore.Enabled = False
        Me.MItemFileSaveAfter.Enabled = False
        Me.MItemFileOpen.Enabled = RadioButtonBroMode.Checked

    End Sub

    Private Sub ButtonReflect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReflect.Click

        '突然変異を生成する
        Call reflect()

    End Sub

    Private Sub CheckBoxTimer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxTimer.CheckedChanged

        ' Each control that could start a manual step or change mode follows Not Checked, so
        ' turning auto-run off restores them all.
        Me.ButtonReflect.Enabled = Not (Me.CheckBoxTimer.Checked)

        If Me.CheckBoxTimer.Checked = True Then
            '自動実行中は「手動実行中」
            Me.ButtonReflect.Text = stCalcNow
        Else
            '自動実行できる場合は「手動実行待ち」
            Me.ButtonReflect.Text = stCalcWait
        End If

        ' In browser mode ButtonMove is left untouched, so navigation stays available during
        ' auto-run.
        If RadioButtonBroMode.Checked = False Then Me.ButtonMove.Enabled = Not (Me.CheckBoxTimer.Checked)
        Me.MItemViewReflect.Enabled = Not (Me.CheckBoxTimer.Checked)
        Me.RadioButtonBroMode.Enabled = Not (Me.CheckBoxTimer.Checked)
        Me.RadioButtonTransMode.Enabled = Not (Me.CheckBoxTimer.Checked)
        ' This mirrors the checkbox into the menu item; MItemViewTimer_Click relies on it to keep
        ' both in step.
        Me.MItemViewTimer.Checked = Me.CheckBoxTimer.Checked
        MItemViewMode.Enabled = Not (Me.CheckBoxTimer.Checked)
        Me.MaximizeBox = Not (Me.CheckBoxTimer.Checked)
        ' The save items are enabled whichever way the box changes, so the pause-and-restore
        ' around the file dialogs also enables them.
        Me.MItemFileSaveBefore.Enabled = True
        Me.MItemFileSaveAfter.Enabled = True

        ' The interval is set before enabling, so the first tick uses the latest adapted
        ' calcSpeed.
        Me.Timer1.Interval = calcSpeed
        Me.Timer1.Enabled = Me.CheckBoxTimer.Checked

        If Me.CheckBoxTimer.Checked = True Then
            Me.SBPCalcStatus.Text = stCalcNow
            Me.SBPCalcSpeed.Text = stCalcInterval1 & calcSpeed & stCalcInterval2
        Else
            Me.SBPCalcStatus.Text = ""
            Me.SBPCalcSpeed.Text = ""
            Me.ProgressBarTransTime.Value = 0
        End If

    End Sub

    Private Sub TextBoxURL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxURL.Click
        ' The first click after the box gains focus selects the whole URL; later clicks place the
        ' caret normally until LostFocus clears the flag.
        If TextBoxURLSelectFlg = False Then Me.TextBoxURL.SelectAll()
        TextBoxURLSelectFlg = True
    End Sub

    Private Sub TextBoxURL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxURL.LostFocus
        TextBoxURLSelectFlg = False
    End Sub

    Private Sub TextBoxURL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxURL.KeyDown

        If e.KeyCode = Keys.Enter Then
            Call browserMove()
        End If

    End Sub

    ''' <summary>
    ''' Each tick measures how long reflectImage takes and retunes the next interval to that cost;
    ''' while minimized the work is skipped and the interval is left unchanged.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If Me.WindowState = FormWindowState.Minimized Then
            'do nothing when minimize
        Else

            timerSt = Environment.TickCount

            '画面処理部。時間と勘定のかかるターン。
            Call reflectImage()

            timerFin = Environment.TickCount
            ' TickCount is in milliseconds; the difference is narrowed to Short to match
            ' calcSpeed.
            timerSpan = CType(timerFin - timerSt, Short)

            ' Filter 0 uses a 30 ms tolerance band and a 15 ms margin; other filters use 200 and
            ' 100. The interval is recomputed only when the run time leaves the band just below
            ' the target. Example with ratio 1 and calcSpeed 100: a 120 ms run gives 135, and a
            ' later 120 ms run falls inside 105 to 135 and keeps 135.
            If Me.ComboBoxTransFilter.SelectedIndex = 0 Then
                'calcSpeedRatio = 1 -> animation x1
                If timerSpan > (calcSpeed * calcSpeedRatio) Or timerSpan < (calcSpeed * calcSpeedRatio) - 30 Then
                    ' With ratio 2 the interval is about twice the run time; for example, a 60 ms
                    ' run gives 135.
                    calcSpeed = CType(timerSpan * calcSpeedRatio + 15, Short)
                End If
            Else
                If timerSpan > (calcSpeed * calcSpeedRatio) Or timerSpan < (calcSpeed * calcSpeedRatio) - 200 Then
                    calcSpeed = CType(timerSpan * calcSpeedRatio + 100, Short)
                End If
            End If

            ' A 30 ms floor keeps a very fast run from driving the interval any lower.
            If calcSpeed < 30 Then calcSpeed = 30

            Me.Timer1.Interval = calcSpeed
            Me.SBPCalcSpeed.Text = stCalcInterval1 & calcSpeed & stCalcInterval2

        End If

    End Sub

    Private Sub AxWebBrowser1_DocumentComplete(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_DocumentCompleteEvent) Handles AxWebBrowser1.DocumentComplete
        ' The box shows the address the browser actually ended at, which can differ from what was
        ' typed.
        Me.TextBoxURL.Text = AxWebBrowser1.LocationURL

        If IsURLChanged(Me.TextBoxURL.Text) Then
            '戻るボタンを使用可にする
            Me.ButtonBack.Enabled = True
        End If

        Call setMenuBrowserEnable()

    End Sub

    Private Sub ButtonMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMove.Click
        Call browserMove()
    End Sub

    Private Sub ButtonHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHome.Click
        Call browserHome()
    End Sub

    Private Sub ButtonForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonForward.Click
        Call browserForward()
    End Sub

    Private Sub Buttonback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        Call browserBack()
    End Sub

    Private Sub ButtonReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReload.Click
        ' Reload navigates to the text box contents rather than refreshing the page, so an
        ' unsubmitted edit in the box is loaded instead.
        Me.AxWebBrowser1.Navigate(Me.TextBoxURL.Text)
    End Sub

    Private Sub ButtonStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStop.Click
        Me.AxWebBrowser1.Stop()
    End Sub

    Private Sub AxWebBrowser1_HandleDestroyed(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxWebBrowser1.HandleDestroyed
        ' The form closes once the browser control's handle is gone; under Mono that also
        ' happens while the form is being disposed, when closing again would recurse.
        If Not Me.Disposing Then Me.Close()
    End Sub

    ''' <summary>
    ''' This keeps the filter menu checks in step with the combo box. An index outside 0 to 3, such
    ''' as -1, leaves every item unchecked. The index also chooses the timing band in Timer1_Tick.
    ''' </summary>
    Private Sub ComboBoxTransFilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxTransFilter.SelectedIndexChanged
        Me.MItemViewTransGray.Checked = False
        Me.MItemViewTrans1.Checked = False
        Me.MItemViewTrans2.Checked = False
        Me.MItemViewTrans3.Checked = False

        Select Case Me.ComboBoxTransFilter.SelectedIndex
            Case 0
                Me.MItemViewTransGray.Checked = True
            Case 1
                Me.MItemViewTrans1.Checked = True
            Case 2
                Me.MItemViewTrans2.Checked = True
            Case 3
                Me.MItemViewTrans3.Checked = True

        End Select
    End Sub

    Private Sub MItemFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemFileOpen.Click
        Dim openDialog As New OpenFileDialog
        Dim tmpTimerFlg As Boolean
        Dim tmpDialogResult As DialogResult

        ' Clearing the checkbox runs its handler, which stops the timer while the modal dialog is
        ' open. Restoring it afterwards restarts the timer even when the dialog was cancelled.
        tmpTimerFlg = CheckBoxTimer.Checked
        CheckBoxTimer.Checked = False

        openDialog.Filter = openFile
        tmpDialogResult = openDialog.ShowDialog()
        CheckBoxTimer.Checked = tmpTimerFlg

        If tmpDialogResult = DialogResult.Cancel Then Exit Sub

        TextBoxURL.Text = openDialog.FileName

        ' Checking browser mode unchecks transform mode, whose handler then runs with Checked
        ' False.
        If RadioButtonTransMode.Checked = True Then
            Me.RadioButtonBroMode.Checked = True
        End If

        ' ButtonForward is cleared because this new navigation starts with no forward entry.
        AxWebBrowser1.Navigate(TextBoxURL.Text)
        Me.ButtonForward.Enabled = False

        Call addHist(TextBoxURL.Text)

        If IsURLChanged(Me.TextBoxURL.Text) Then
            '戻るボタンを使用可にする
            Me.ButtonBack.Enabled = True
        End If


    End Sub

    Private Sub MItemFileSaveBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemFileSaveBefore.Click

        Dim saveDialog As New SaveFileDialog
        Dim tmpTimerFlg As Boolean
        Dim tmpDialogResult As DialogResult

        tmpTimerFlg = CheckBoxTimer.Checked
        CheckBoxTimer.Checked = False

        saveDialog.FileName = "image1"
        ' FilterIndex is 1-based and follows this order, so each of the five strings must be one
        ' description|pattern pair for indexes 1 to 5 to match the formats below.
        saveDialog.Filter = Me.saveBitmap & "|" & Me.saveJpeg & "|" & Me.savePng & "|" & Me.saveTiff & "|" & Me.saveGif
        ' The title drops the menu text's access-key suffix.
        saveDialog.Title = Me.MItemFileSaveBefore.Text.Replace("(&B)", "")
        tmpDialogResult = saveDialog.ShowDialog()
        CheckBoxTimer.Checked = tmpTimerFlg

        If tmpDialogResult = DialogResult.Cancel Then Exit Sub

        Select Case saveDialog.FilterIndex
            Case 1
                memoryImage.Save(saveDialog.FileName, ImageFormat.Bmp)
            Case 2
                memoryImage.Save(saveDialog.FileName, ImageFormat.Jpeg)
            Case 3
                memoryImage.Save(saveDialog.FileName, ImageFormat.Png)
            Case 4
                memoryImage.Save(saveDialog.FileName, ImageFormat.Tiff)
            Case 5
                memoryImage.Save(saveDialog.FileName, ImageFormat.Gif)
        End Select

    End Sub

    ''' <summary>
    ''' This follows the same flow as the save-before handler, but it writes the image currently
    ''' shown in PictureBoxTransImage instead of memoryImage.
    ''' </summary>
    Private Sub MItemFileSaveAfter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemFileSaveAfter.Click

        Dim saveDialog As New SaveFileDialog
        Dim tmpTimerFlg As Boolean
        Dim tmpDialogResult As DialogResult

        tmpTimerFlg = CheckBoxTimer.Checked
        CheckBoxTimer.Checked = False

        saveDialog.FileName = "image2"
        saveDialog.Filter = Me.saveBitmap & "|" & Me.saveJpeg & "|" & Me.savePng & "|" & Me.saveTiff & "|" & Me.saveGif

        saveDialog.Title = Me.MItemFileSaveAfter.Text.Replace("(&S)", "")
        tmpDialogResult = saveDialog.ShowDialog()
        CheckBoxTimer.Checked = tmpTimerFlg

        If tmpDialogResult = DialogResult.Cancel Then Exit Sub

        Select Case saveDialog.FilterIndex
            Case 1
                PictureBoxTransImage.Image.Save(saveDialog.FileName, ImageFormat.Bmp)
            Case 2
                PictureBoxTransImage.Image.Save(saveDialog.FileName, ImageFormat.Jpeg)
            Case 3
                PictureBoxTransImage.Image.Save(saveDialog.FileName, ImageFormat.Png)
            Case 4
                PictureBoxTransImage.Image.Save(saveDialog.FileName, ImageFormat.Tiff)
            Case 5
                PictureBoxTransImage.Image.Save(saveDialog.FileName, ImageFormat.Gif)
        End Select

    End Sub

    Private Sub MItemFileClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemFileClose.Click
        Me.Close()
    End Sub

    Private Sub MItemViewTransGray_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemViewTransGray.Click
        Call setMItemViewTrans(0)
    End Sub

    Private Sub MItemViewTrans1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemViewTrans1.Click
        Call setMItemViewTrans(1)
    End Sub

    Private Sub MItemViewTrans2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemViewTrans2.Click
        Call setMItemViewTrans(2)
    End Sub

    Private Sub MItemViewTrans3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemViewTrans3.Click
        Call setMItemViewTrans(3)
    End Sub


    ''' <summary>
    ''' Setting SelectedIndex last raises ComboBoxTransFilter_SelectedIndexChanged, which applies
    ''' the same checks again, so both entry points leave the menu and the combo box agreeing.
    ''' </summary>
    Private Sub setMItemViewTrans(ByVal i As Short)

        Me.MItemViewTransGray.Checked = False
        Me.MItemViewTrans1.Checked = False
        Me.MItemViewTrans2.Checked = False
        Me.MItemViewTrans3.Checked = False

        Select Case i
            Case 0
                Me.MItemViewTransGray.Checked = True
            Case 1
                Me.MItemViewTrans1.Checked = True
            Case 2
                Me.MItemViewTrans2.Checked = True
            Case 3
                Me.MItemViewTrans3.Checked = True
        End Select
        Me.ComboBoxTransFilter.SelectedIndex = i

    End Sub

    Private Sub MItemViewTimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemViewTimer.Click
        '半透明化、自動実行チェックボックスのオンオフ
        MItemViewTimer.Checked = Not (MItemViewTimer.Checked)
        ' The checkbox handler writes the same value back to this menu item and does the actual
        ' start or stop.
        Me.CheckBoxTimer.Checked = Me.MItemViewTimer.Checked
    End Sub


    Private Sub MItemViewSpeedH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemViewSpeedH.Click
        Me.MItemViewSpeedH.Checked = True
        Me.MItemViewSpeedL.Checked = False
        ' Ratio 1 keeps the interval close to the run time and ratio 2 roughly doubles it;
        ' Timer1_Tick applies the new ratio the next time it recalculates.
        calcSpeedRatio = 1
    End Sub

    Private Sub MItemViewSpeedL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemViewSpeedL.Click
        Me.MItemViewSpeedH.Checked = False
        Me.MItemViewSpeedL.Checked = True
        calcSpeedRatio = 2

    End Sub

    Private Sub MItemViewReflect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemViewReflect.Click
        '突然変異を生成する
        Call reflect()
    End Sub

    Private Sub MItemViewModeBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemViewModeBrowser.Click
        Me.MItemViewModeBrowser.Checked = True
        Me.MItemViewModeTrans.Checked = False
        ' Checking the radio button fires its CheckedChanged handler, which performs the mode
        ' switch.
        Me.RadioButtonBroMode.Checked = True
    End Sub

    Private Sub MItemViewModeTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemViewModeTrans.Click
        Me.MItemViewModeBrowser.Checked = False
        Me.MItemViewModeTrans.Checked = True
        ' The transform-mode radio handler sets these same menu checks again as part of the
        ' switch.
        Me.RadioButtonTransMode.Checked = True

    End Sub

    Private Sub MItemViewMoveBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemViewMoveBack.Click
        Call browserBack()
    End Sub

    Private Sub MItemViewMoveForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemViewMoveForward.Click
        Call browserForward()
    End Sub

    Private Sub MItemViewMoveHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemViewMoveHome.Click
        Call browserHome()
    End Sub

    Private Sub MItemHelpVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemHelpVersion.Click

        Dim helpForm As New FormHelp

        helpForm.ShowDialog(Me)

    End Sub

    Private Sub MItemHelpHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MItemHelpHelp.Click

        openHelp()

    End Sub

    Private Sub openHelp()

        ' The help file is looked up in the program's folder, not the current directory.
        ' Mono cannot start a document itself, so there xdg-open opens it.
        If Type.GetType("Mono.Runtime") Is Nothing Then
            System.Diagnostics.Process.Start(Application.StartupPath & "\" & helpFileName)
        Else
            ' The quotes keep a folder path with spaces as one argument to xdg-open; the Windows
            ' branch joins the path with a literal backslash.
            System.Diagnostics.Process.Start("xdg-open", """" & IO.Path.Combine(Application.StartupPath, helpFileName) & """")
        End If

    End Sub

    ''' <summary>
    ''' This is the image written out by the save-before menu item.
    ''' </summary>
    Private memoryImage As Bitmap
    ''' <summary>
    ''' These hold Environment.TickCount values, in milliseconds, taken around one reflectImage run.
    ''' </summary>
    Private timerSt, timerFin As Long
    Private timerSpan As Short
    ''' <summary>
    ''' The current Timer1 interval in ms; it is retuned after each tick and never below 30 once a
    ''' tick has run.
    ''' </summary>
    Private calcSpeed As Short
    ''' <summary>
    ''' Set to 1 or 2 from the speed menu; it scales the measured run time in Timer1_Tick.
    ''' </summary>
    Public calcSpeedRatio As Short = 1
    Private browserBtStatusBack, browserBtStatusForward As Boolean
    ''' <summary>
    ''' Texts for the reflect button and status bar; the two interval strings go before and after
    ''' the number of milliseconds.
    ''' </summary>
    Private stCalcNow, stCalcWait, stCalcInterval1, stCalcInterval2 As String
    Private helpFileName As String
    ''' <summary>
    ''' Filter entries for the save dialogs, joined with | when a dialog is built; openFile is the
    ''' open dialog's filter.
    ''' </summary>
    Private saveBitmap, saveJpeg, savePng, saveTiff, saveGif As String
    Private openFile As String
    ''' <summary>
    ''' True once the URL box has had its select-all click since it last gained focus.
    ''' </summary>
    Private TextBoxURLSelectFlg As Boolean

End Class
