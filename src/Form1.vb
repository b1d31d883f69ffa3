' Declares the window's navigation, mode, speed, filter and help menus, its status bar, progress
' bar and labels, and the drawing surfaces the form paints through. The constructor creates a
' Graphics for the form and a placeholder bitmap before InitializeComponent runs, and the Shown
' handler calls setImage once the window has its final size. A list of addresses records visits so
' that IsURLChanged can report whether there is more than one entry to go back through.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region  " Windows Form Designer generated code "

    Friend WithEvents SBPCalcSpeed As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ButtonBack As System.Windows.Forms.Button
    Friend WithEvents MItemViewMove As System.Windows.Forms.MenuItem
    Friend WithEvents MItemViewMoveBack As System.Windows.Forms.MenuItem
    Friend WithEvents MItemViewMoveForward As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MItemViewMoveHome As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MItemViewReflect As System.Windows.Forms.MenuItem
    Friend WithEvents MItemViewTimer As System.Windows.Forms.MenuItem
    Friend WithEvents ProgressBarTransTime As System.Windows.Forms.ProgressBar
    Friend WithEvents LabelMode As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelTransFilter As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTransFilter As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButtonBroMode As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTransMode As System.Windows.Forms.RadioButton
    Friend WithEvents MItemViewMode As System.Windows.Forms.MenuItem
    Friend WithEvents MItemViewModeBrowser As System.Windows.Forms.MenuItem
    Friend WithEvents MItemViewModeTrans As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MItemHelpHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MItemViewSpeed As System.Windows.Forms.MenuItem
    Friend WithEvents MItemViewSpeedH As System.Windows.Forms.MenuItem
    Friend WithEvents MItemViewSpeedL As System.Windows.Forms.MenuItem
    Friend WithEvents LabelAddress As System.Windows.Forms.Label
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents LabelTitleLeft As System.Windows.Forms.Label
    Friend WithEvents LabelTitleRight As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MItemFile As System.Windows.Forms.MenuItem
    Friend WithEvents MItemFileClose As System.Windows.Forms.MenuItem
    Friend WithEvents MItemView As System.Windows.Forms.MenuItem
    Friend WithEvents MItemViewTrans As System.Windows.Forms.MenuItem
    Friend WithEvents MItemHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MItemHelpVersion As System.Windows.Forms.MenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' Container for components the form owns, released only on an explicit dispose and skipped
    ''' while it is Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()

        ' SizeChanged fires inside InitializeComponent, and setImage then makes memoryImage with
        ' mygraphics after disposing the one before it.
        mygraphics = Me.CreateGraphics()
        ' One by one is the smallest size Bitmap accepts, because a width or height of zero makes
        ' the constructor throw.
        memoryImage = New Bitmap(1, 1)

        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, so managed objects must not
        ' be touched.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the base form always releases its window handle.
        MyBase.Dispose(disposing)
    End Sub
#End Region

    ' Under Mono the window takes its size on the screen only once it is shown, and a window's
    ' Graphics keeps the size the window had when it was made: setImage makes mygraphics again.
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        setImage()
    End Sub

    Private pbImage As Bitmap
    Private pbGraphics As Graphics
    ''' <summary>
    ''' Drawing surface for the form's own client area, first made in the constructor and replaced
    ''' by setImage.
    ''' </summary>
    Private mygraphics As Graphics
    Private reflectingFlg As Boolean

    ' Form1's own record of the addresses the browser was sent to or has shown.
    Private urlHist As New System.Collections.Generic.List(Of String)

    ''' <summary>
    ''' Only back-to-back repeats are dropped, so A, A gives one entry while A, B, A gives three.
    ''' OrElse keeps the list from being indexed at minus one when it is empty.
    ''' </summary>
    Private Sub addHist(ByVal url As String)
        If urlHist.Count = 0 OrElse urlHist(urlHist.Count - 1) <> url Then urlHist.Add(url)
    End Sub

    ' True when the address differs from the one recorded before it, which is when Back becomes
    ' usable. The address is recorded too.
    Private Function IsURLChanged(ByVal url As String) As Boolean
        addHist(url)
        ' The result depends on the entry count, not on this call. Passing "a" leaves one entry
        ' and returns False, and passing "a" again still gives False. Passing "b" next makes two
        ' entries and returns True, and from then on every call returns True, even a repeat of
        ' "b".
        Return urlHist.Count > 1
    End Function


End Class
