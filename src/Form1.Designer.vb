Option Strict Off
Option Explicit On 
Imports System

Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports System.IO
Imports System.Drawing.Imaging
Imports AxSHDocVw

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.ButtonReflect = New System.Windows.Forms.Button
        Me.AxWebBrowser1 = New AxSHDocVw.AxWebBrowser
        Me.LabelAddress = New System.Windows.Forms.Label
        Me.TextBoxURL = New System.Windows.Forms.TextBox
        Me.ButtonMove = New System.Windows.Forms.Button
        Me.CheckBoxTimer = New System.Windows.Forms.CheckBox
        Me.ButtonBack = New System.Windows.Forms.Button
        Me.ButtonForward = New System.Windows.Forms.Button
        Me.ButtonStop = New System.Windows.Forms.Button
        Me.ButtonReload = New System.Windows.Forms.Button
        Me.ButtonHome = New System.Windows.Forms.Button
        Me.PictureBoxTransImage = New System.Windows.Forms.PictureBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MItemFile = New System.Windows.Forms.MenuItem
        Me.MItemFileOpen = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MItemFileSaveBefore = New System.Windows.Forms.MenuItem
        Me.MItemFileSaveAfter = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MItemFileClose = New System.Windows.Forms.MenuItem
        Me.MItemView = New System.Windows.Forms.MenuItem
        Me.MItemViewTrans = New System.Windows.Forms.MenuItem
        Me.MItemViewTransGray = New System.Windows.Forms.MenuItem
        Me.MItemViewTrans1 = New System.Windows.Forms.MenuItem
        Me.MItemViewTrans2 = New System.Windows.Forms.MenuItem
        Me.MItemViewTrans3 = New System.Windows.Forms.MenuItem
        Me.MItemViewTimer = New System.Windows.Forms.MenuItem
        Me.MItemViewSpeed = New System.Windows.Forms.MenuItem
        Me.MItemViewSpeedH = New System.Windows.Forms.MenuItem
        Me.MItemViewSpeedL = New System.Windows.Forms.MenuItem
        Me.MItemViewReflect = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MItemViewMode = New System.Windows.Forms.MenuItem
        Me.MItemViewModeBrowser = New System.Windows.Forms.MenuItem
        Me.MItemViewModeTrans = New System.Windows.Forms.MenuItem
        Me.MItemViewMove = New System.Windows.Forms.MenuItem
        Me.MItemViewMoveBack = New System.Windows.Forms.MenuItem
        Me.MItemViewMoveForward = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MItemViewMoveHome = New System.Windows.Forms.MenuItem
        Me.MItemHelp = New System.Windows.Forms.MenuItem
        Me.MItemHelpVersion = New System.Windows.Forms.MenuItem
        Me.MItemHelpHelp = New System.Windows.Forms.MenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.LabelTitleLeft = New System.Windows.Forms.Label
        Me.LabelTitleRight = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelTransparent = New System.Windows.Forms.Panel
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.SBPCalcStatus = New System.Windows.Forms.StatusBarPanel
        Me.SBPCalcSpeed = New System.Windows.Forms.StatusBarPanel
        Me.ProgressBarTransTime = New System.Windows.Forms.ProgressBar
        Me.LabelMode = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.LabelTransFilter = New System.Windows.Forms.Label
        Me.ComboBoxTransFilter = New System.Windows.Forms.ComboBox
        Me.RadioButtonTransMode = New System.Windows.Forms.RadioButton
        Me.RadioButtonBroMode = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        CType(Me.AxWebBrowser1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBPCalcStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBPCalcSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonReflect
        '
        Me.ButtonReflect.AccessibleDescription = resources.GetString("ButtonReflect.AccessibleDescription")
        Me.ButtonReflect.AccessibleName = resources.GetString("ButtonReflect.AccessibleName")
        Me.ButtonReflect.Anchor = CType(resources.GetObject("ButtonReflect.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonReflect.BackgroundImage = CType(resources.GetObject("ButtonReflect.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReflect.Dock = CType(resources.GetObject("ButtonReflect.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonReflect.Enabled = CType(resources.GetObject("ButtonReflect.Enabled"), Boolean)
        Me.ButtonReflect.FlatStyle = CType(resources.GetObject("ButtonReflect.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonReflect.Font = CType(resources.GetObject("ButtonReflect.Font"), System.Drawing.Font)
        Me.ButtonReflect.Image = CType(resources.GetObject("ButtonReflect.Image"), System.Drawing.Image)
        Me.ButtonReflect.ImageAlign = CType(resources.GetObject("ButtonReflect.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonReflect.ImageIndex = CType(resources.GetObject("ButtonReflect.ImageIndex"), Integer)
        Me.ButtonReflect.ImeMode = CType(resources.GetObject("ButtonReflect.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonReflect.Location = CType(resources.GetObject("ButtonReflect.Location"), System.Drawing.Point)
        Me.ButtonReflect.Name = "ButtonReflect"
        Me.ButtonReflect.RightToLeft = CType(resources.GetObject("ButtonReflect.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonReflect.Size = CType(resources.GetObject("ButtonReflect.Size"), System.Drawing.Size)
        Me.ButtonReflect.TabIndex = CType(resources.GetObject("ButtonReflect.TabIndex"), Integer)
        Me.ButtonReflect.Text = resources.GetString("ButtonReflect.Text")
        Me.ButtonReflect.TextAlign = CType(resources.GetObject("ButtonReflect.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonReflect.Visible = CType(resources.GetObject("ButtonReflect.Visible"), Boolean)
        '
        'AxWebBrowser1
        '
        Me.AxWebBrowser1.AccessibleDescription = resources.GetString("AxWebBrowser1.AccessibleDescription")
        Me.AxWebBrowser1.AccessibleName = resources.GetString("AxWebBrowser1.AccessibleName")
        Me.AxWebBrowser1.Anchor = CType(resources.GetObject("AxWebBrowser1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AxWebBrowser1.BackgroundImage = CType(resources.GetObject("AxWebBrowser1.BackgroundImage"), System.Drawing.Image)
        Me.AxWebBrowser1.Dock = CType(resources.GetObject("AxWebBrowser1.Dock"), System.Windows.Forms.DockStyle)
        Me.AxWebBrowser1.Enabled = CType(resources.GetObject("AxWebBrowser1.Enabled"), Boolean)
        Me.AxWebBrowser1.Font = CType(resources.GetObject("AxWebBrowser1.Font"), System.Drawing.Font)
        Me.AxWebBrowser1.ImeMode = CType(resources.GetObject("AxWebBrowser1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.AxWebBrowser1.Location = CType(resources.GetObject("AxWebBrowser1.Location"), System.Drawing.Point)
        Me.AxWebBrowser1.OcxState = CType(resources.GetObject("AxWebBrowser1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWebBrowser1.RightToLeft = CType(resources.GetObject("AxWebBrowser1.RightToLeft"), Boolean)
        Me.AxWebBrowser1.Size = CType(resources.GetObject("AxWebBrowser1.Size"), System.Drawing.Size)
        Me.AxWebBrowser1.TabIndex = CType(resources.GetObject("AxWebBrowser1.TabIndex"), Integer)
        Me.AxWebBrowser1.TabStop = False
        Me.AxWebBrowser1.Text = resources.GetString("AxWebBrowser1.Text")
        Me.AxWebBrowser1.Visible = CType(resources.GetObject("AxWebBrowser1.Visible"), Boolean)
        '
        'LabelAddress
        '
        Me.LabelAddress.AccessibleDescription = resources.GetString("LabelAddress.AccessibleDescription")
        Me.LabelAddress.AccessibleName = resources.GetString("LabelAddress.AccessibleName")
        Me.LabelAddress.Anchor = CType(resources.GetObject("LabelAddress.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelAddress.AutoSize = CType(resources.GetObject("LabelAddress.AutoSize"), Boolean)
        Me.LabelAddress.Dock = CType(resources.GetObject("LabelAddress.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelAddress.Enabled = CType(resources.GetObject("LabelAddress.Enabled"), Boolean)
        Me.LabelAddress.Font = CType(resources.GetObject("LabelAddress.Font"), System.Drawing.Font)
        Me.LabelAddress.Image = CType(resources.GetObject("LabelAddress.Image"), System.Drawing.Image)
        Me.LabelAddress.ImageAlign = CType(resources.GetObject("LabelAddress.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelAddress.ImageIndex = CType(resources.GetObject("LabelAddress.ImageIndex"), Integer)
        Me.LabelAddress.ImeMode = CType(resources.GetObject("LabelAddress.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelAddress.Location = CType(resources.GetObject("LabelAddress.Location"), System.Drawing.Point)
        Me.LabelAddress.Name = "LabelAddress"
        Me.LabelAddress.RightToLeft = CType(resources.GetObject("LabelAddress.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelAddress.Size = CType(resources.GetObject("LabelAddress.Size"), System.Drawing.Size)
        Me.LabelAddress.TabIndex = CType(resources.GetObject("LabelAddress.TabIndex"), Integer)
        Me.LabelAddress.Text = resources.GetString("LabelAddress.Text")
        Me.LabelAddress.TextAlign = CType(resources.GetObject("LabelAddress.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelAddress.Visible = CType(resources.GetObject("LabelAddress.Visible"), Boolean)
        '
        'TextBoxURL
        '
        Me.TextBoxURL.AccessibleDescription = resources.GetString("TextBoxURL.AccessibleDescription")
        Me.TextBoxURL.AccessibleName = resources.GetString("TextBoxURL.AccessibleName")
        Me.TextBoxURL.Anchor = CType(resources.GetObject("TextBoxURL.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxURL.AutoSize = CType(resources.GetObject("TextBoxURL.AutoSize"), Boolean)
        Me.TextBoxURL.BackgroundImage = CType(resources.GetObject("TextBoxURL.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxURL.Dock = CType(resources.GetObject("TextBoxURL.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxURL.Enabled = CType(resources.GetObject("TextBoxURL.Enabled"), Boolean)
        Me.TextBoxURL.Font = CType(resources.GetObject("TextBoxURL.Font"), System.Drawing.Font)
        Me.TextBoxURL.ImeMode = CType(resources.GetObject("TextBoxURL.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxURL.Location = CType(resources.GetObject("TextBoxURL.Location"), System.Drawing.Point)
        Me.TextBoxURL.MaxLength = CType(resources.GetObject("TextBoxURL.MaxLength"), Integer)
        Me.TextBoxURL.Multiline = CType(resources.GetObject("TextBoxURL.Multiline"), Boolean)
        Me.TextBoxURL.Name = "TextBoxURL"
        Me.TextBoxURL.PasswordChar = CType(resources.GetObject("TextBoxURL.PasswordChar"), Char)
        Me.TextBoxURL.RightToLeft = CType(resources.GetObject("TextBoxURL.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxURL.ScrollBars = CType(resources.GetObject("TextBoxURL.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxURL.Size = CType(resources.GetObject("TextBoxURL.Size"), System.Drawing.Size)
        Me.TextBoxURL.TabIndex = CType(resources.GetObject("TextBoxURL.TabIndex"), Integer)
        Me.TextBoxURL.Text = resources.GetString("TextBoxURL.Text")
        Me.TextBoxURL.TextAlign = CType(resources.GetObject("TextBoxURL.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TextBoxURL.Visible = CType(resources.GetObject("TextBoxURL.Visible"), Boolean)
        Me.TextBoxURL.WordWrap = CType(resources.GetObject("TextBoxURL.WordWrap"), Boolean)
        '
        'ButtonMove
        '
        Me.ButtonMove.AccessibleDescription = resources.GetString("ButtonMove.AccessibleDescription")
        Me.ButtonMove.AccessibleName = resources.GetString("ButtonMove.AccessibleName")
        Me.ButtonMove.Anchor = CType(resources.GetObject("ButtonMove.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonMove.BackgroundImage = CType(resources.GetObject("ButtonMove.BackgroundImage"), System.Drawing.Image)
        Me.ButtonMove.Dock = CType(resources.GetObject("ButtonMove.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonMove.Enabled = CType(resources.GetObject("ButtonMove.Enabled"), Boolean)
        Me.ButtonMove.FlatStyle = CType(resources.GetObject("ButtonMove.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonMove.Font = CType(resources.GetObject("ButtonMove.Font"), System.Drawing.Font)
        Me.ButtonMove.Image = CType(resources.GetObject("ButtonMove.Image"), System.Drawing.Image)
        Me.ButtonMove.ImageAlign = CType(resources.GetObject("ButtonMove.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonMove.ImageIndex = CType(resources.GetObject("ButtonMove.ImageIndex"), Integer)
        Me.ButtonMove.ImeMode = CType(resources.GetObject("ButtonMove.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonMove.Location = CType(resources.GetObject("ButtonMove.Location"), System.Drawing.Point)
        Me.ButtonMove.Name = "ButtonMove"
        Me.ButtonMove.RightToLeft = CType(resources.GetObject("ButtonMove.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonMove.Size = CType(resources.GetObject("ButtonMove.Size"), System.Drawing.Size)
        Me.ButtonMove.TabIndex = CType(resources.GetObject("ButtonMove.TabIndex"), Integer)
        Me.ButtonMove.Text = resources.GetString("ButtonMove.Text")
        Me.ButtonMove.TextAlign = CType(resources.GetObject("ButtonMove.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonMove.Visible = CType(resources.GetObject("ButtonMove.Visible"), Boolean)
        '
        'CheckBoxTimer
        '
        Me.CheckBoxTimer.AccessibleDescription = resources.GetString("CheckBoxTimer.AccessibleDescription")
        Me.CheckBoxTimer.AccessibleName = resources.GetString("CheckBoxTimer.AccessibleName")
        Me.CheckBoxTimer.Anchor = CType(resources.GetObject("CheckBoxTimer.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxTimer.Appearance = CType(resources.GetObject("CheckBoxTimer.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxTimer.BackgroundImage = CType(resources.GetObject("CheckBoxTimer.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxTimer.CheckAlign = CType(resources.GetObject("CheckBoxTimer.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxTimer.Dock = CType(resources.GetObject("CheckBoxTimer.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxTimer.Enabled = CType(resources.GetObject("CheckBoxTimer.Enabled"), Boolean)
        Me.CheckBoxTimer.FlatStyle = CType(resources.GetObject("CheckBoxTimer.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxTimer.Font = CType(resources.GetObject("CheckBoxTimer.Font"), System.Drawing.Font)
        Me.CheckBoxTimer.Image = CType(resources.GetObject("CheckBoxTimer.Image"), System.Drawing.Image)
        Me.CheckBoxTimer.ImageAlign = CType(resources.GetObject("CheckBoxTimer.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxTimer.ImageIndex = CType(resources.GetObject("CheckBoxTimer.ImageIndex"), Integer)
        Me.CheckBoxTimer.ImeMode = CType(resources.GetObject("CheckBoxTimer.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxTimer.Location = CType(resources.GetObject("CheckBoxTimer.Location"), System.Drawing.Point)
        Me.CheckBoxTimer.Name = "CheckBoxTimer"
        Me.CheckBoxTimer.RightToLeft = CType(resources.GetObject("CheckBoxTimer.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxTimer.Size = CType(resources.GetObject("CheckBoxTimer.Size"), System.Drawing.Size)
        Me.CheckBoxTimer.TabIndex = CType(resources.GetObject("CheckBoxTimer.TabIndex"), Integer)
        Me.CheckBoxTimer.Text = resources.GetString("CheckBoxTimer.Text")
        Me.CheckBoxTimer.TextAlign = CType(resources.GetObject("CheckBoxTimer.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxTimer.Visible = CType(resources.GetObject("CheckBoxTimer.Visible"), Boolean)
        '
        'ButtonBack
        '
        Me.ButtonBack.AccessibleDescription = resources.GetString("ButtonBack.AccessibleDescription")
        Me.ButtonBack.AccessibleName = resources.GetString("ButtonBack.AccessibleName")
        Me.ButtonBack.Anchor = CType(resources.GetObject("ButtonBack.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonBack.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonBack.BackgroundImage = CType(resources.GetObject("ButtonBack.BackgroundImage"), System.Drawing.Image)
        Me.ButtonBack.Dock = CType(resources.GetObject("ButtonBack.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonBack.Enabled = CType(resources.GetObject("ButtonBack.Enabled"), Boolean)
        Me.ButtonBack.FlatStyle = CType(resources.GetObject("ButtonBack.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonBack.Font = CType(resources.GetObject("ButtonBack.Font"), System.Drawing.Font)
        Me.ButtonBack.Image = CType(resources.GetObject("ButtonBack.Image"), System.Drawing.Image)
        Me.ButtonBack.ImageAlign = CType(resources.GetObject("ButtonBack.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonBack.ImageIndex = CType(resources.GetObject("ButtonBack.ImageIndex"), Integer)
        Me.ButtonBack.ImeMode = CType(resources.GetObject("ButtonBack.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonBack.Location = CType(resources.GetObject("ButtonBack.Location"), System.Drawing.Point)
        Me.ButtonBack.Name = "ButtonBack"
        Me.ButtonBack.RightToLeft = CType(resources.GetObject("ButtonBack.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonBack.Size = CType(resources.GetObject("ButtonBack.Size"), System.Drawing.Size)
        Me.ButtonBack.TabIndex = CType(resources.GetObject("ButtonBack.TabIndex"), Integer)
        Me.ButtonBack.Text = resources.GetString("ButtonBack.Text")
        Me.ButtonBack.TextAlign = CType(resources.GetObject("ButtonBack.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonBack.Visible = CType(resources.GetObject("ButtonBack.Visible"), Boolean)
        '
        'ButtonForward
        '
        Me.ButtonForward.AccessibleDescription = resources.GetString("ButtonForward.AccessibleDescription")
        Me.ButtonForward.AccessibleName = resources.GetString("ButtonForward.AccessibleName")
        Me.ButtonForward.Anchor = CType(resources.GetObject("ButtonForward.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonForward.BackgroundImage = CType(resources.GetObject("ButtonForward.BackgroundImage"), System.Drawing.Image)
        Me.ButtonForward.Dock = CType(resources.GetObject("ButtonForward.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonForward.Enabled = CType(resources.GetObject("ButtonForward.Enabled"), Boolean)
        Me.ButtonForward.FlatStyle = CType(resources.GetObject("ButtonForward.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonForward.Font = CType(resources.GetObject("ButtonForward.Font"), System.Drawing.Font)
        Me.ButtonForward.Image = CType(resources.GetObject("ButtonForward.Image"), System.Drawing.Image)
        Me.ButtonForward.ImageAlign = CType(resources.GetObject("ButtonForward.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonForward.ImageIndex = CType(resources.GetObject("ButtonForward.ImageIndex"), Integer)
        Me.ButtonForward.ImeMode = CType(resources.GetObject("ButtonForward.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonForward.Location = CType(resources.GetObject("ButtonForward.Location"), System.Drawing.Point)
        Me.ButtonForward.Name = "ButtonForward"
        Me.ButtonForward.RightToLeft = CType(resources.GetObject("ButtonForward.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonForward.Size = CType(resources.GetObject("ButtonForward.Size"), System.Drawing.Size)
        Me.ButtonForward.TabIndex = CType(resources.GetObject("ButtonForward.TabIndex"), Integer)
        Me.ButtonForward.Text = resources.GetString("ButtonForward.Text")
        Me.ButtonForward.TextAlign = CType(resources.GetObject("ButtonForward.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonForward.Visible = CType(resources.GetObject("ButtonForward.Visible"), Boolean)
        '
        'ButtonStop
        '
        Me.ButtonStop.AccessibleDescription = resources.GetString("ButtonStop.AccessibleDescription")
        Me.ButtonStop.AccessibleName = resources.GetString("ButtonStop.AccessibleName")
        Me.ButtonStop.Anchor = CType(resources.GetObject("ButtonStop.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonStop.BackgroundImage = CType(resources.GetObject("ButtonStop.BackgroundImage"), System.Drawing.Image)
        Me.ButtonStop.Dock = CType(resources.GetObject("ButtonStop.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonStop.Enabled = CType(resources.GetObject("ButtonStop.Enabled"), Boolean)
        Me.ButtonStop.FlatStyle = CType(resources.GetObject("ButtonStop.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonStop.Font = CType(resources.GetObject("ButtonStop.Font"), System.Drawing.Font)
        Me.ButtonStop.Image = CType(resources.GetObject("ButtonStop.Image"), System.Drawing.Image)
        Me.ButtonStop.ImageAlign = CType(resources.GetObject("ButtonStop.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonStop.ImageIndex = CType(resources.GetObject("ButtonStop.ImageIndex"), Integer)
        Me.ButtonStop.ImeMode = CType(resources.GetObject("ButtonStop.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonStop.Location = CType(resources.GetObject("ButtonStop.Location"), System.Drawing.Point)
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.RightToLeft = CType(resources.GetObject("ButtonStop.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonStop.Size = CType(resources.GetObject("ButtonStop.Size"), System.Drawing.Size)
        Me.ButtonStop.TabIndex = CType(resources.GetObject("ButtonStop.TabIndex"), Integer)
        Me.ButtonStop.Text = resources.GetString("ButtonStop.Text")
        Me.ButtonStop.TextAlign = CType(resources.GetObject("ButtonStop.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonStop.Visible = CType(resources.GetObject("ButtonStop.Visible"), Boolean)
        '
        'ButtonReload
        '
        Me.ButtonReload.AccessibleDescription = resources.GetString("ButtonReload.AccessibleDescription")
        Me.ButtonReload.AccessibleName = resources.GetString("ButtonReload.AccessibleName")
        Me.ButtonReload.Anchor = CType(resources.GetObject("ButtonReload.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonReload.BackgroundImage = CType(resources.GetObject("ButtonReload.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReload.Dock = CType(resources.GetObject("ButtonReload.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonReload.Enabled = CType(resources.GetObject("ButtonReload.Enabled"), Boolean)
        Me.ButtonReload.FlatStyle = CType(resources.GetObject("ButtonReload.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonReload.Font = CType(resources.GetObject("ButtonReload.Font"), System.Drawing.Font)
        Me.ButtonReload.Image = CType(resources.GetObject("ButtonReload.Image"), System.Drawing.Image)
        Me.ButtonReload.ImageAlign = CType(resources.GetObject("ButtonReload.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonReload.ImageIndex = CType(resources.GetObject("ButtonReload.ImageIndex"), Integer)
        Me.ButtonReload.ImeMode = CType(resources.GetObject("ButtonReload.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonReload.Location = CType(resources.GetObject("ButtonReload.Location"), System.Drawing.Point)
        Me.ButtonReload.Name = "ButtonReload"
        Me.ButtonReload.RightToLeft = CType(resources.GetObject("ButtonReload.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonReload.Size = CType(resources.GetObject("ButtonReload.Size"), System.Drawing.Size)
        Me.ButtonReload.TabIndex = CType(resources.GetObject("ButtonReload.TabIndex"), Integer)
        Me.ButtonReload.Text = resources.GetString("ButtonReload.Text")
        Me.ButtonReload.TextAlign = CType(resources.GetObject("ButtonReload.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonReload.Visible = CType(resources.GetObject("ButtonReload.Visible"), Boolean)
        '
        'ButtonHome
        '
        Me.ButtonHome.AccessibleDescription = resources.GetString("ButtonHome.AccessibleDescription")
        Me.ButtonHome.AccessibleName = resources.GetString("ButtonHome.AccessibleName")
        Me.ButtonHome.Anchor = CType(resources.GetObject("ButtonHome.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonHome.BackgroundImage = CType(resources.GetObject("ButtonHome.BackgroundImage"), System.Drawing.Image)
        Me.ButtonHome.Dock = CType(resources.GetObject("ButtonHome.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonHome.Enabled = CType(resources.GetObject("ButtonHome.Enabled"), Boolean)
        Me.ButtonHome.FlatStyle = CType(resources.GetObject("ButtonHome.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonHome.Font = CType(resources.GetObject("ButtonHome.Font"), System.Drawing.Font)
        Me.ButtonHome.Image = CType(resources.GetObject("ButtonHome.Image"), System.Drawing.Image)
        Me.ButtonHome.ImageAlign = CType(resources.GetObject("ButtonHome.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonHome.ImageIndex = CType(resources.GetObject("ButtonHome.ImageIndex"), Integer)
        Me.ButtonHome.ImeMode = CType(resources.GetObject("ButtonHome.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonHome.Location = CType(resources.GetObject("ButtonHome.Location"), System.Drawing.Point)
        Me.ButtonHome.Name = "ButtonHome"
        Me.ButtonHome.RightToLeft = CType(resources.GetObject("ButtonHome.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonHome.Size = CType(resources.GetObject("ButtonHome.Size"), System.Drawing.Size)
        Me.ButtonHome.TabIndex = CType(resources.GetObject("ButtonHome.TabIndex"), Integer)
        Me.ButtonHome.Text = resources.GetString("ButtonHome.Text")
        Me.ButtonHome.TextAlign = CType(resources.GetObject("ButtonHome.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonHome.Visible = CType(resources.GetObject("ButtonHome.Visible"), Boolean)
        '
        'PictureBoxTransImage
        '
        Me.PictureBoxTransImage.AccessibleDescription = resources.GetString("PictureBoxTransImage.AccessibleDescription")
        Me.PictureBoxTransImage.AccessibleName = resources.GetString("PictureBoxTransImage.AccessibleName")
        Me.PictureBoxTransImage.Anchor = CType(resources.GetObject("PictureBoxTransImage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxTransImage.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxTransImage.BackgroundImage = CType(resources.GetObject("PictureBoxTransImage.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxTransImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxTransImage.Dock = CType(resources.GetObject("PictureBoxTransImage.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBoxTransImage.Enabled = CType(resources.GetObject("PictureBoxTransImage.Enabled"), Boolean)
        Me.PictureBoxTransImage.Font = CType(resources.GetObject("PictureBoxTransImage.Font"), System.Drawing.Font)
        Me.PictureBoxTransImage.Image = CType(resources.GetObject("PictureBoxTransImage.Image"), System.Drawing.Image)
        Me.PictureBoxTransImage.ImeMode = CType(resources.GetObject("PictureBoxTransImage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBoxTransImage.Location = CType(resources.GetObject("PictureBoxTransImage.Location"), System.Drawing.Point)
        Me.PictureBoxTransImage.Name = "PictureBoxTransImage"
        Me.PictureBoxTransImage.RightToLeft = CType(resources.GetObject("PictureBoxTransImage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBoxTransImage.Size = CType(resources.GetObject("PictureBoxTransImage.Size"), System.Drawing.Size)
        Me.PictureBoxTransImage.SizeMode = CType(resources.GetObject("PictureBoxTransImage.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBoxTransImage.TabIndex = CType(resources.GetObject("PictureBoxTransImage.TabIndex"), Integer)
        Me.PictureBoxTransImage.TabStop = False
        Me.PictureBoxTransImage.Text = resources.GetString("PictureBoxTransImage.Text")
        Me.PictureBoxTransImage.Visible = CType(resources.GetObject("PictureBoxTransImage.Visible"), Boolean)
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MItemFile, Me.MItemView, Me.MItemHelp})
        Me.MainMenu1.RightToLeft = CType(resources.GetObject("MainMenu1.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'MItemFile
        '
        Me.MItemFile.Enabled = CType(resources.GetObject("MItemFile.Enabled"), Boolean)
        Me.MItemFile.Index = 0
        Me.MItemFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MItemFileOpen, Me.MenuItem1, Me.MItemFileSaveBefore, Me.MItemFileSaveAfter, Me.MenuItem3, Me.MItemFileClose})
        Me.MItemFile.Shortcut = CType(resources.GetObject("MItemFile.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemFile.ShowShortcut = CType(resources.GetObject("MItemFile.ShowShortcut"), Boolean)
        Me.MItemFile.Text = resources.GetString("MItemFile.Text")
        Me.MItemFile.Visible = CType(resources.GetObject("MItemFile.Visible"), Boolean)
        '
        'MItemFileOpen
        '
        Me.MItemFileOpen.Enabled = CType(resources.GetObject("MItemFileOpen.Enabled"), Boolean)
        Me.MItemFileOpen.Index = 0
        Me.MItemFileOpen.Shortcut = CType(resources.GetObject("MItemFileOpen.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemFileOpen.ShowShortcut = CType(resources.GetObject("MItemFileOpen.ShowShortcut"), Boolean)
        Me.MItemFileOpen.Text = resources.GetString("MItemFileOpen.Text")
        Me.MItemFileOpen.Visible = CType(resources.GetObject("MItemFileOpen.Visible"), Boolean)
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = CType(resources.GetObject("MenuItem1.Enabled"), Boolean)
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Shortcut = CType(resources.GetObject("MenuItem1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem1.ShowShortcut = CType(resources.GetObject("MenuItem1.ShowShortcut"), Boolean)
        Me.MenuItem1.Text = resources.GetString("MenuItem1.Text")
        Me.MenuItem1.Visible = CType(resources.GetObject("MenuItem1.Visible"), Boolean)
        '
        'MItemFileSaveBefore
        '
        Me.MItemFileSaveBefore.Enabled = CType(resources.GetObject("MItemFileSaveBefore.Enabled"), Boolean)
        Me.MItemFileSaveBefore.Index = 2
        Me.MItemFileSaveBefore.Shortcut = CType(resources.GetObject("MItemFileSaveBefore.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemFileSaveBefore.ShowShortcut = CType(resources.GetObject("MItemFileSaveBefore.ShowShortcut"), Boolean)
        Me.MItemFileSaveBefore.Text = resources.GetString("MItemFileSaveBefore.Text")
        Me.MItemFileSaveBefore.Visible = CType(resources.GetObject("MItemFileSaveBefore.Visible"), Boolean)
        '
        'MItemFileSaveAfter
        '
        Me.MItemFileSaveAfter.Enabled = CType(resources.GetObject("MItemFileSaveAfter.Enabled"), Boolean)
        Me.MItemFileSaveAfter.Index = 3
        Me.MItemFileSaveAfter.Shortcut = CType(resources.GetObject("MItemFileSaveAfter.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemFileSaveAfter.ShowShortcut = CType(resources.GetObject("MItemFileSaveAfter.ShowShortcut"), Boolean)
        Me.MItemFileSaveAfter.Text = resources.GetString("MItemFileSaveAfter.Text")
        Me.MItemFileSaveAfter.Visible = CType(resources.GetObject("MItemFileSaveAfter.Visible"), Boolean)
        '
        'MenuItem3
        '
        Me.MenuItem3.Enabled = CType(resources.GetObject("MenuItem3.Enabled"), Boolean)
        Me.MenuItem3.Index = 4
        Me.MenuItem3.Shortcut = CType(resources.GetObject("MenuItem3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem3.ShowShortcut = CType(resources.GetObject("MenuItem3.ShowShortcut"), Boolean)
        Me.MenuItem3.Text = resources.GetString("MenuItem3.Text")
        Me.MenuItem3.Visible = CType(resources.GetObject("MenuItem3.Visible"), Boolean)
        '
        'MItemFileClose
        '
        Me.MItemFileClose.Enabled = CType(resources.GetObject("MItemFileClose.Enabled"), Boolean)
        Me.MItemFileClose.Index = 5
        Me.MItemFileClose.Shortcut = CType(resources.GetObject("MItemFileClose.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemFileClose.ShowShortcut = CType(resources.GetObject("MItemFileClose.ShowShortcut"), Boolean)
        Me.MItemFileClose.Text = resources.GetString("MItemFileClose.Text")
        Me.MItemFileClose.Visible = CType(resources.GetObject("MItemFileClose.Visible"), Boolean)
        '
        'MItemView
        '
        Me.MItemView.Enabled = CType(resources.GetObject("MItemView.Enabled"), Boolean)
        Me.MItemView.Index = 1
        Me.MItemView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MItemViewTrans, Me.MItemViewTimer, Me.MItemViewSpeed, Me.MItemViewReflect, Me.MenuItem2, Me.MItemViewMode, Me.MItemViewMove})
        Me.MItemView.Shortcut = CType(resources.GetObject("MItemView.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemView.ShowShortcut = CType(resources.GetObject("MItemView.ShowShortcut"), Boolean)
        Me.MItemView.Text = resources.GetString("MItemView.Text")
        Me.MItemView.Visible = CType(resources.GetObject("MItemView.Visible"), Boolean)
        '
        'MItemViewTrans
        '
        Me.MItemViewTrans.Enabled = CType(resources.GetObject("MItemViewTrans.Enabled"), Boolean)
        Me.MItemViewTrans.Index = 0
        Me.MItemViewTrans.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MItemViewTransGray, Me.MItemViewTrans1, Me.MItemViewTrans2, Me.MItemViewTrans3})
        Me.MItemViewTrans.Shortcut = CType(resources.GetObject("MItemViewTrans.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewTrans.ShowShortcut = CType(resources.GetObject("MItemViewTrans.ShowShortcut"), Boolean)
        Me.MItemViewTrans.Text = resources.GetString("MItemViewTrans.Text")
        Me.MItemViewTrans.Visible = CType(resources.GetObject("MItemViewTrans.Visible"), Boolean)
        '
        'MItemViewTransGray
        '
        Me.MItemViewTransGray.Checked = True
        Me.MItemViewTransGray.Enabled = CType(resources.GetObject("MItemViewTransGray.Enabled"), Boolean)
        Me.MItemViewTransGray.Index = 0
        Me.MItemViewTransGray.RadioCheck = True
        Me.MItemViewTransGray.Shortcut = CType(resources.GetObject("MItemViewTransGray.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewTransGray.ShowShortcut = CType(resources.GetObject("MItemViewTransGray.ShowShortcut"), Boolean)
        Me.MItemViewTransGray.Text = resources.GetString("MItemViewTransGray.Text")
        Me.MItemViewTransGray.Visible = CType(resources.GetObject("MItemViewTransGray.Visible"), Boolean)
        '
        'MItemViewTrans1
        '
        Me.MItemViewTrans1.Enabled = CType(resources.GetObject("MItemViewTrans1.Enabled"), Boolean)
        Me.MItemViewTrans1.Index = 1
        Me.MItemViewTrans1.RadioCheck = True
        Me.MItemViewTrans1.Shortcut = CType(resources.GetObject("MItemViewTrans1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewTrans1.ShowShortcut = CType(resources.GetObject("MItemViewTrans1.ShowShortcut"), Boolean)
        Me.MItemViewTrans1.Text = resources.GetString("MItemViewTrans1.Text")
        Me.MItemViewTrans1.Visible = CType(resources.GetObject("MItemViewTrans1.Visible"), Boolean)
        '
        'MItemViewTrans2
        '
        Me.MItemViewTrans2.Enabled = CType(resources.GetObject("MItemViewTrans2.Enabled"), Boolean)
        Me.MItemViewTrans2.Index = 2
        Me.MItemViewTrans2.RadioCheck = True
        Me.MItemViewTrans2.Shortcut = CType(resources.GetObject("MItemViewTrans2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewTrans2.ShowShortcut = CType(resources.GetObject("MItemViewTrans2.ShowShortcut"), Boolean)
        Me.MItemViewTrans2.Text = resources.GetString("MItemViewTrans2.Text")
        Me.MItemViewTrans2.Visible = CType(resources.GetObject("MItemViewTrans2.Visible"), Boolean)
        '
        'MItemViewTrans3
        '
        Me.MItemViewTrans3.Enabled = CType(resources.GetObject("MItemViewTrans3.Enabled"), Boolean)
        Me.MItemViewTrans3.Index = 3
        Me.MItemViewTrans3.RadioCheck = True
        Me.MItemViewTrans3.Shortcut = CType(resources.GetObject("MItemViewTrans3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewTrans3.ShowShortcut = CType(resources.GetObject("MItemViewTrans3.ShowShortcut"), Boolean)
        Me.MItemViewTrans3.Text = resources.GetString("MItemViewTrans3.Text")
        Me.MItemViewTrans3.Visible = CType(resources.GetObject("MItemViewTrans3.Visible"), Boolean)
        '
        'MItemViewTimer
        '
        Me.MItemViewTimer.Enabled = CType(resources.GetObject("MItemViewTimer.Enabled"), Boolean)
        Me.MItemViewTimer.Index = 1
        Me.MItemViewTimer.Shortcut = CType(resources.GetObject("MItemViewTimer.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewTimer.ShowShortcut = CType(resources.GetObject("MItemViewTimer.ShowShortcut"), Boolean)
        Me.MItemViewTimer.Text = resources.GetString("MItemViewTimer.Text")
        Me.MItemViewTimer.Visible = CType(resources.GetObject("MItemViewTimer.Visible"), Boolean)
        '
        'MItemViewSpeed
        '
        Me.MItemViewSpeed.Enabled = CType(resources.GetObject("MItemViewSpeed.Enabled"), Boolean)
        Me.MItemViewSpeed.Index = 2
        Me.MItemViewSpeed.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MItemViewSpeedH, Me.MItemViewSpeedL})
        Me.MItemViewSpeed.Shortcut = CType(resources.GetObject("MItemViewSpeed.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewSpeed.ShowShortcut = CType(resources.GetObject("MItemViewSpeed.ShowShortcut"), Boolean)
        Me.MItemViewSpeed.Text = resources.GetString("MItemViewSpeed.Text")
        Me.MItemViewSpeed.Visible = CType(resources.GetObject("MItemViewSpeed.Visible"), Boolean)
        '
        'MItemViewSpeedH
        '
        Me.MItemViewSpeedH.Checked = True
        Me.MItemViewSpeedH.Enabled = CType(resources.GetObject("MItemViewSpeedH.Enabled"), Boolean)
        Me.MItemViewSpeedH.Index = 0
        Me.MItemViewSpeedH.RadioCheck = True
        Me.MItemViewSpeedH.Shortcut = CType(resources.GetObject("MItemViewSpeedH.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewSpeedH.ShowShortcut = CType(resources.GetObject("MItemViewSpeedH.ShowShortcut"), Boolean)
        Me.MItemViewSpeedH.Text = resources.GetString("MItemViewSpeedH.Text")
        Me.MItemViewSpeedH.Visible = CType(resources.GetObject("MItemViewSpeedH.Visible"), Boolean)
        '
        'MItemViewSpeedL
        '
        Me.MItemViewSpeedL.Enabled = CType(resources.GetObject("MItemViewSpeedL.Enabled"), Boolean)
        Me.MItemViewSpeedL.Index = 1
        Me.MItemViewSpeedL.RadioCheck = True
        Me.MItemViewSpeedL.Shortcut = CType(resources.GetObject("MItemViewSpeedL.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewSpeedL.ShowShortcut = CType(resources.GetObject("MItemViewSpeedL.ShowShortcut"), Boolean)
        Me.MItemViewSpeedL.Text = resources.GetString("MItemViewSpeedL.Text")
        Me.MItemViewSpeedL.Visible = CType(resources.GetObject("MItemViewSpeedL.Visible"), Boolean)
        '
        'MItemViewReflect
        '
        Me.MItemViewReflect.Enabled = CType(resources.GetObject("MItemViewReflect.Enabled"), Boolean)
        Me.MItemViewReflect.Index = 3
        Me.MItemViewReflect.Shortcut = CType(resources.GetObject("MItemViewReflect.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewReflect.ShowShortcut = CType(resources.GetObject("MItemViewReflect.ShowShortcut"), Boolean)
        Me.MItemViewReflect.Text = resources.GetString("MItemViewReflect.Text")
        Me.MItemViewReflect.Visible = CType(resources.GetObject("MItemViewReflect.Visible"), Boolean)
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = CType(resources.GetObject("MenuItem2.Enabled"), Boolean)
        Me.MenuItem2.Index = 4
        Me.MenuItem2.Shortcut = CType(resources.GetObject("MenuItem2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem2.ShowShortcut = CType(resources.GetObject("MenuItem2.ShowShortcut"), Boolean)
        Me.MenuItem2.Text = resources.GetString("MenuItem2.Text")
        Me.MenuItem2.Visible = CType(resources.GetObject("MenuItem2.Visible"), Boolean)
        '
        'MItemViewMode
        '
        Me.MItemViewMode.Enabled = CType(resources.GetObject("MItemViewMode.Enabled"), Boolean)
        Me.MItemViewMode.Index = 5
        Me.MItemViewMode.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MItemViewModeBrowser, Me.MItemViewModeTrans})
        Me.MItemViewMode.Shortcut = CType(resources.GetObject("MItemViewMode.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewMode.ShowShortcut = CType(resources.GetObject("MItemViewMode.ShowShortcut"), Boolean)
        Me.MItemViewMode.Text = resources.GetString("MItemViewMode.Text")
        Me.MItemViewMode.Visible = CType(resources.GetObject("MItemViewMode.Visible"), Boolean)
        '
        'MItemViewModeBrowser
        '
        Me.MItemViewModeBrowser.Enabled = CType(resources.GetObject("MItemViewModeBrowser.Enabled"), Boolean)
        Me.MItemViewModeBrowser.Index = 0
        Me.MItemViewModeBrowser.RadioCheck = True
        Me.MItemViewModeBrowser.Shortcut = CType(resources.GetObject("MItemViewModeBrowser.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewModeBrowser.ShowShortcut = CType(resources.GetObject("MItemViewModeBrowser.ShowShortcut"), Boolean)
        Me.MItemViewModeBrowser.Text = resources.GetString("MItemViewModeBrowser.Text")
        Me.MItemViewModeBrowser.Visible = CType(resources.GetObject("MItemViewModeBrowser.Visible"), Boolean)
        '
        'MItemViewModeTrans
        '
        Me.MItemViewModeTrans.Enabled = CType(resources.GetObject("MItemViewModeTrans.Enabled"), Boolean)
        Me.MItemViewModeTrans.Index = 1
        Me.MItemViewModeTrans.RadioCheck = True
        Me.MItemViewModeTrans.Shortcut = CType(resources.GetObject("MItemViewModeTrans.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewModeTrans.ShowShortcut = CType(resources.GetObject("MItemViewModeTrans.ShowShortcut"), Boolean)
        Me.MItemViewModeTrans.Text = resources.GetString("MItemViewModeTrans.Text")
        Me.MItemViewModeTrans.Visible = CType(resources.GetObject("MItemViewModeTrans.Visible"), Boolean)
        '
        'MItemViewMove
        '
        Me.MItemViewMove.Enabled = CType(resources.GetObject("MItemViewMove.Enabled"), Boolean)
        Me.MItemViewMove.Index = 6
        Me.MItemViewMove.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MItemViewMoveBack, Me.MItemViewMoveForward, Me.MenuItem5, Me.MItemViewMoveHome})
        Me.MItemViewMove.Shortcut = CType(resources.GetObject("MItemViewMove.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewMove.ShowShortcut = CType(resources.GetObject("MItemViewMove.ShowShortcut"), Boolean)
        Me.MItemViewMove.Text = resources.GetString("MItemViewMove.Text")
        Me.MItemViewMove.Visible = CType(resources.GetObject("MItemViewMove.Visible"), Boolean)
        '
        'MItemViewMoveBack
        '
        Me.MItemViewMoveBack.Enabled = CType(resources.GetObject("MItemViewMoveBack.Enabled"), Boolean)
        Me.MItemViewMoveBack.Index = 0
        Me.MItemViewMoveBack.Shortcut = CType(resources.GetObject("MItemViewMoveBack.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewMoveBack.ShowShortcut = CType(resources.GetObject("MItemViewMoveBack.ShowShortcut"), Boolean)
        Me.MItemViewMoveBack.Text = resources.GetString("MItemViewMoveBack.Text")
        Me.MItemViewMoveBack.Visible = CType(resources.GetObject("MItemViewMoveBack.Visible"), Boolean)
        '
        'MItemViewMoveForward
        '
        Me.MItemViewMoveForward.Enabled = CType(resources.GetObject("MItemViewMoveForward.Enabled"), Boolean)
        Me.MItemViewMoveForward.Index = 1
        Me.MItemViewMoveForward.Shortcut = CType(resources.GetObject("MItemViewMoveForward.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewMoveForward.ShowShortcut = CType(resources.GetObject("MItemViewMoveForward.ShowShortcut"), Boolean)
        Me.MItemViewMoveForward.Text = resources.GetString("MItemViewMoveForward.Text")
        Me.MItemViewMoveForward.Visible = CType(resources.GetObject("MItemViewMoveForward.Visible"), Boolean)
        '
        'MenuItem5
        '
        Me.MenuItem5.Enabled = CType(resources.GetObject("MenuItem5.Enabled"), Boolean)
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Shortcut = CType(resources.GetObject("MenuItem5.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem5.ShowShortcut = CType(resources.GetObject("MenuItem5.ShowShortcut"), Boolean)
        Me.MenuItem5.Text = resources.GetString("MenuItem5.Text")
        Me.MenuItem5.Visible = CType(resources.GetObject("MenuItem5.Visible"), Boolean)
        '
        'MItemViewMoveHome
        '
        Me.MItemViewMoveHome.Enabled = CType(resources.GetObject("MItemViewMoveHome.Enabled"), Boolean)
        Me.MItemViewMoveHome.Index = 3
        Me.MItemViewMoveHome.Shortcut = CType(resources.GetObject("MItemViewMoveHome.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemViewMoveHome.ShowShortcut = CType(resources.GetObject("MItemViewMoveHome.ShowShortcut"), Boolean)
        Me.MItemViewMoveHome.Text = resources.GetString("MItemViewMoveHome.Text")
        Me.MItemViewMoveHome.Visible = CType(resources.GetObject("MItemViewMoveHome.Visible"), Boolean)
        '
        'MItemHelp
        '
        Me.MItemHelp.Enabled = CType(resources.GetObject("MItemHelp.Enabled"), Boolean)
        Me.MItemHelp.Index = 2
        Me.MItemHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MItemHelpVersion, Me.MItemHelpHelp})
        Me.MItemHelp.Shortcut = CType(resources.GetObject("MItemHelp.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemHelp.ShowShortcut = CType(resources.GetObject("MItemHelp.ShowShortcut"), Boolean)
        Me.MItemHelp.Text = resources.GetString("MItemHelp.Text")
        Me.MItemHelp.Visible = CType(resources.GetObject("MItemHelp.Visible"), Boolean)
        '
        'MItemHelpVersion
        '
        Me.MItemHelpVersion.Enabled = CType(resources.GetObject("MItemHelpVersion.Enabled"), Boolean)
        Me.MItemHelpVersion.Index = 0
        Me.MItemHelpVersion.Shortcut = CType(resources.GetObject("MItemHelpVersion.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemHelpVersion.ShowShortcut = CType(resources.GetObject("MItemHelpVersion.ShowShortcut"), Boolean)
        Me.MItemHelpVersion.Text = resources.GetString("MItemHelpVersion.Text")
        Me.MItemHelpVersion.Visible = CType(resources.GetObject("MItemHelpVersion.Visible"), Boolean)
        '
        'MItemHelpHelp
        '
        Me.MItemHelpHelp.Enabled = CType(resources.GetObject("MItemHelpHelp.Enabled"), Boolean)
        Me.MItemHelpHelp.Index = 1
        Me.MItemHelpHelp.Shortcut = CType(resources.GetObject("MItemHelpHelp.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MItemHelpHelp.ShowShortcut = CType(resources.GetObject("MItemHelpHelp.ShowShortcut"), Boolean)
        Me.MItemHelpHelp.Text = resources.GetString("MItemHelpHelp.Text")
        Me.MItemHelpHelp.Visible = CType(resources.GetObject("MItemHelpHelp.Visible"), Boolean)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = resources.GetString("OpenFileDialog1.Filter")
        Me.OpenFileDialog1.Title = resources.GetString("OpenFileDialog1.Title")
        '
        'LabelTitleLeft
        '
        Me.LabelTitleLeft.AccessibleDescription = resources.GetString("LabelTitleLeft.AccessibleDescription")
        Me.LabelTitleLeft.AccessibleName = resources.GetString("LabelTitleLeft.AccessibleName")
        Me.LabelTitleLeft.Anchor = CType(resources.GetObject("LabelTitleLeft.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelTitleLeft.AutoSize = CType(resources.GetObject("LabelTitleLeft.AutoSize"), Boolean)
        Me.LabelTitleLeft.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTitleLeft.Dock = CType(resources.GetObject("LabelTitleLeft.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelTitleLeft.Enabled = CType(resources.GetObject("LabelTitleLeft.Enabled"), Boolean)
        Me.LabelTitleLeft.Font = CType(resources.GetObject("LabelTitleLeft.Font"), System.Drawing.Font)
        Me.LabelTitleLeft.Image = CType(resources.GetObject("LabelTitleLeft.Image"), System.Drawing.Image)
        Me.LabelTitleLeft.ImageAlign = CType(resources.GetObject("LabelTitleLeft.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelTitleLeft.ImageIndex = CType(resources.GetObject("LabelTitleLeft.ImageIndex"), Integer)
        Me.LabelTitleLeft.ImeMode = CType(resources.GetObject("LabelTitleLeft.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelTitleLeft.Location = CType(resources.GetObject("LabelTitleLeft.Location"), System.Drawing.Point)
        Me.LabelTitleLeft.Name = "LabelTitleLeft"
        Me.LabelTitleLeft.RightToLeft = CType(resources.GetObject("LabelTitleLeft.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelTitleLeft.Size = CType(resources.GetObject("LabelTitleLeft.Size"), System.Drawing.Size)
        Me.LabelTitleLeft.TabIndex = CType(resources.GetObject("LabelTitleLeft.TabIndex"), Integer)
        Me.LabelTitleLeft.Text = resources.GetString("LabelTitleLeft.Text")
        Me.LabelTitleLeft.TextAlign = CType(resources.GetObject("LabelTitleLeft.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelTitleLeft.Visible = CType(resources.GetObject("LabelTitleLeft.Visible"), Boolean)
        '
        'LabelTitleRight
        '
        Me.LabelTitleRight.AccessibleDescription = resources.GetString("LabelTitleRight.AccessibleDescription")
        Me.LabelTitleRight.AccessibleName = resources.GetString("LabelTitleRight.AccessibleName")
        Me.LabelTitleRight.Anchor = CType(resources.GetObject("LabelTitleRight.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelTitleRight.AutoSize = CType(resources.GetObject("LabelTitleRight.AutoSize"), Boolean)
        Me.LabelTitleRight.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTitleRight.Dock = CType(resources.GetObject("LabelTitleRight.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelTitleRight.Enabled = CType(resources.GetObject("LabelTitleRight.Enabled"), Boolean)
        Me.LabelTitleRight.Font = CType(resources.GetObject("LabelTitleRight.Font"), System.Drawing.Font)
        Me.LabelTitleRight.Image = CType(resources.GetObject("LabelTitleRight.Image"), System.Drawing.Image)
        Me.LabelTitleRight.ImageAlign = CType(resources.GetObject("LabelTitleRight.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelTitleRight.ImageIndex = CType(resources.GetObject("LabelTitleRight.ImageIndex"), Integer)
        Me.LabelTitleRight.ImeMode = CType(resources.GetObject("LabelTitleRight.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelTitleRight.Location = CType(resources.GetObject("LabelTitleRight.Location"), System.Drawing.Point)
        Me.LabelTitleRight.Name = "LabelTitleRight"
        Me.LabelTitleRight.RightToLeft = CType(resources.GetObject("LabelTitleRight.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelTitleRight.Size = CType(resources.GetObject("LabelTitleRight.Size"), System.Drawing.Size)
        Me.LabelTitleRight.TabIndex = CType(resources.GetObject("LabelTitleRight.TabIndex"), Integer)
        Me.LabelTitleRight.Text = resources.GetString("LabelTitleRight.Text")
        Me.LabelTitleRight.TextAlign = CType(resources.GetObject("LabelTitleRight.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelTitleRight.Visible = CType(resources.GetObject("LabelTitleRight.Visible"), Boolean)
        '
        'PanelTransparent
        '
        Me.PanelTransparent.AccessibleDescription = resources.GetString("PanelTransparent.AccessibleDescription")
        Me.PanelTransparent.AccessibleName = resources.GetString("PanelTransparent.AccessibleName")
        Me.PanelTransparent.Anchor = CType(resources.GetObject("PanelTransparent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PanelTransparent.AutoScroll = CType(resources.GetObject("PanelTransparent.AutoScroll"), Boolean)
        Me.PanelTransparent.AutoScrollMargin = CType(resources.GetObject("PanelTransparent.AutoScrollMargin"), System.Drawing.Size)
        Me.PanelTransparent.AutoScrollMinSize = CType(resources.GetObject("PanelTransparent.AutoScrollMinSize"), System.Drawing.Size)
        Me.PanelTransparent.BackColor = System.Drawing.Color.White
        Me.PanelTransparent.BackgroundImage = CType(resources.GetObject("PanelTransparent.BackgroundImage"), System.Drawing.Image)
        Me.PanelTransparent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelTransparent.Dock = CType(resources.GetObject("PanelTransparent.Dock"), System.Windows.Forms.DockStyle)
        Me.PanelTransparent.Enabled = CType(resources.GetObject("PanelTransparent.Enabled"), Boolean)
        Me.PanelTransparent.Font = CType(resources.GetObject("PanelTransparent.Font"), System.Drawing.Font)
        Me.PanelTransparent.ImeMode = CType(resources.GetObject("PanelTransparent.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PanelTransparent.Location = CType(resources.GetObject("PanelTransparent.Location"), System.Drawing.Point)
        Me.PanelTransparent.Name = "PanelTransparent"
        Me.PanelTransparent.RightToLeft = CType(resources.GetObject("PanelTransparent.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PanelTransparent.Size = CType(resources.GetObject("PanelTransparent.Size"), System.Drawing.Size)
        Me.PanelTransparent.TabIndex = CType(resources.GetObject("PanelTransparent.TabIndex"), Integer)
        Me.PanelTransparent.Text = resources.GetString("PanelTransparent.Text")
        Me.PanelTransparent.Visible = CType(resources.GetObject("PanelTransparent.Visible"), Boolean)
        '
        'StatusBar1
        '
        Me.StatusBar1.AccessibleDescription = resources.GetString("StatusBar1.AccessibleDescription")
        Me.StatusBar1.AccessibleName = resources.GetString("StatusBar1.AccessibleName")
        Me.StatusBar1.Anchor = CType(resources.GetObject("StatusBar1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.StatusBar1.BackgroundImage = CType(resources.GetObject("StatusBar1.BackgroundImage"), System.Drawing.Image)
        Me.StatusBar1.Dock = CType(resources.GetObject("StatusBar1.Dock"), System.Windows.Forms.DockStyle)
        Me.StatusBar1.Enabled = CType(resources.GetObject("StatusBar1.Enabled"), Boolean)
        Me.StatusBar1.Font = CType(resources.GetObject("StatusBar1.Font"), System.Drawing.Font)
        Me.StatusBar1.ImeMode = CType(resources.GetObject("StatusBar1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.StatusBar1.Location = CType(resources.GetObject("StatusBar1.Location"), System.Drawing.Point)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.SBPCalcStatus, Me.SBPCalcSpeed})
        Me.StatusBar1.RightToLeft = CType(resources.GetObject("StatusBar1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = CType(resources.GetObject("StatusBar1.Size"), System.Drawing.Size)
        Me.StatusBar1.TabIndex = CType(resources.GetObject("StatusBar1.TabIndex"), Integer)
        Me.StatusBar1.Text = resources.GetString("StatusBar1.Text")
        Me.StatusBar1.Visible = CType(resources.GetObject("StatusBar1.Visible"), Boolean)
        '
        'SBPCalcStatus
        '
        Me.SBPCalcStatus.Alignment = CType(resources.GetObject("SBPCalcStatus.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.SBPCalcStatus.Icon = CType(resources.GetObject("SBPCalcStatus.Icon"), System.Drawing.Icon)
        Me.SBPCalcStatus.MinWidth = CType(resources.GetObject("SBPCalcStatus.MinWidth"), Integer)
        Me.SBPCalcStatus.Text = resources.GetString("SBPCalcStatus.Text")
        Me.SBPCalcStatus.ToolTipText = resources.GetString("SBPCalcStatus.ToolTipText")
        Me.SBPCalcStatus.Width = CType(resources.GetObject("SBPCalcStatus.Width"), Integer)
        '
        'SBPCalcSpeed
        '
        Me.SBPCalcSpeed.Alignment = CType(resources.GetObject("SBPCalcSpeed.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.SBPCalcSpeed.Icon = CType(resources.GetObject("SBPCalcSpeed.Icon"), System.Drawing.Icon)
        Me.SBPCalcSpeed.MinWidth = CType(resources.GetObject("SBPCalcSpeed.MinWidth"), Integer)
        Me.SBPCalcSpeed.Text = resources.GetString("SBPCalcSpeed.Text")
        Me.SBPCalcSpeed.ToolTipText = resources.GetString("SBPCalcSpeed.ToolTipText")
        Me.SBPCalcSpeed.Width = CType(resources.GetObject("SBPCalcSpeed.Width"), Integer)
        '
        'ProgressBarTransTime
        '
        Me.ProgressBarTransTime.AccessibleDescription = resources.GetString("ProgressBarTransTime.AccessibleDescription")
        Me.ProgressBarTransTime.AccessibleName = resources.GetString("ProgressBarTransTime.AccessibleName")
        Me.ProgressBarTransTime.Anchor = CType(resources.GetObject("ProgressBarTransTime.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarTransTime.BackgroundImage = CType(resources.GetObject("ProgressBarTransTime.BackgroundImage"), System.Drawing.Image)
        Me.ProgressBarTransTime.Dock = CType(resources.GetObject("ProgressBarTransTime.Dock"), System.Windows.Forms.DockStyle)
        Me.ProgressBarTransTime.Enabled = CType(resources.GetObject("ProgressBarTransTime.Enabled"), Boolean)
        Me.ProgressBarTransTime.Font = CType(resources.GetObject("ProgressBarTransTime.Font"), System.Drawing.Font)
        Me.ProgressBarTransTime.ImeMode = CType(resources.GetObject("ProgressBarTransTime.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ProgressBarTransTime.Location = CType(resources.GetObject("ProgressBarTransTime.Location"), System.Drawing.Point)
        Me.ProgressBarTransTime.Name = "ProgressBarTransTime"
        Me.ProgressBarTransTime.RightToLeft = CType(resources.GetObject("ProgressBarTransTime.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ProgressBarTransTime.Size = CType(resources.GetObject("ProgressBarTransTime.Size"), System.Drawing.Size)
        Me.ProgressBarTransTime.TabIndex = CType(resources.GetObject("ProgressBarTransTime.TabIndex"), Integer)
        Me.ProgressBarTransTime.Text = resources.GetString("ProgressBarTransTime.Text")
        Me.ProgressBarTransTime.Visible = CType(resources.GetObject("ProgressBarTransTime.Visible"), Boolean)
        '
        'LabelMode
        '
        Me.LabelMode.AccessibleDescription = resources.GetString("LabelMode.AccessibleDescription")
        Me.LabelMode.AccessibleName = resources.GetString("LabelMode.AccessibleName")
        Me.LabelMode.Anchor = CType(resources.GetObject("LabelMode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelMode.AutoSize = CType(resources.GetObject("LabelMode.AutoSize"), Boolean)
        Me.LabelMode.Dock = CType(resources.GetObject("LabelMode.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelMode.Enabled = CType(resources.GetObject("LabelMode.Enabled"), Boolean)
        Me.LabelMode.Font = CType(resources.GetObject("LabelMode.Font"), System.Drawing.Font)
        Me.LabelMode.Image = CType(resources.GetObject("LabelMode.Image"), System.Drawing.Image)
        Me.LabelMode.ImageAlign = CType(resources.GetObject("LabelMode.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelMode.ImageIndex = CType(resources.GetObject("LabelMode.ImageIndex"), Integer)
        Me.LabelMode.ImeMode = CType(resources.GetObject("LabelMode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelMode.Location = CType(resources.GetObject("LabelMode.Location"), System.Drawing.Point)
        Me.LabelMode.Name = "LabelMode"
        Me.LabelMode.RightToLeft = CType(resources.GetObject("LabelMode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelMode.Size = CType(resources.GetObject("LabelMode.Size"), System.Drawing.Size)
        Me.LabelMode.TabIndex = CType(resources.GetObject("LabelMode.TabIndex"), Integer)
        Me.LabelMode.Text = resources.GetString("LabelMode.Text")
        Me.LabelMode.TextAlign = CType(resources.GetObject("LabelMode.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelMode.Visible = CType(resources.GetObject("LabelMode.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = resources.GetString("GroupBox3.AccessibleDescription")
        Me.GroupBox3.AccessibleName = resources.GetString("GroupBox3.AccessibleName")
        Me.GroupBox3.Anchor = CType(resources.GetObject("GroupBox3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackgroundImage = CType(resources.GetObject("GroupBox3.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox3.Dock = CType(resources.GetObject("GroupBox3.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox3.Enabled = CType(resources.GetObject("GroupBox3.Enabled"), Boolean)
        Me.GroupBox3.Font = CType(resources.GetObject("GroupBox3.Font"), System.Drawing.Font)
        Me.GroupBox3.ImeMode = CType(resources.GetObject("GroupBox3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox3.Location = CType(resources.GetObject("GroupBox3.Location"), System.Drawing.Point)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.RightToLeft = CType(resources.GetObject("GroupBox3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox3.Size = CType(resources.GetObject("GroupBox3.Size"), System.Drawing.Size)
        Me.GroupBox3.TabIndex = CType(resources.GetObject("GroupBox3.TabIndex"), Integer)
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = resources.GetString("GroupBox3.Text")
        Me.GroupBox3.Visible = CType(resources.GetObject("GroupBox3.Visible"), Boolean)
        '
        'GroupBox4
        '
        Me.GroupBox4.AccessibleDescription = resources.GetString("GroupBox4.AccessibleDescription")
        Me.GroupBox4.AccessibleName = resources.GetString("GroupBox4.AccessibleName")
        Me.GroupBox4.Anchor = CType(resources.GetObject("GroupBox4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackgroundImage = CType(resources.GetObject("GroupBox4.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox4.Dock = CType(resources.GetObject("GroupBox4.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox4.Enabled = CType(resources.GetObject("GroupBox4.Enabled"), Boolean)
        Me.GroupBox4.Font = CType(resources.GetObject("GroupBox4.Font"), System.Drawing.Font)
        Me.GroupBox4.ImeMode = CType(resources.GetObject("GroupBox4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox4.Location = CType(resources.GetObject("GroupBox4.Location"), System.Drawing.Point)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.RightToLeft = CType(resources.GetObject("GroupBox4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox4.Size = CType(resources.GetObject("GroupBox4.Size"), System.Drawing.Size)
        Me.GroupBox4.TabIndex = CType(resources.GetObject("GroupBox4.TabIndex"), Integer)
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = resources.GetString("GroupBox4.Text")
        Me.GroupBox4.Visible = CType(resources.GetObject("GroupBox4.Visible"), Boolean)
        '
        'GroupBox5
        '
        Me.GroupBox5.AccessibleDescription = resources.GetString("GroupBox5.AccessibleDescription")
        Me.GroupBox5.AccessibleName = resources.GetString("GroupBox5.AccessibleName")
        Me.GroupBox5.Anchor = CType(resources.GetObject("GroupBox5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackgroundImage = CType(resources.GetObject("GroupBox5.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox5.Dock = CType(resources.GetObject("GroupBox5.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox5.Enabled = CType(resources.GetObject("GroupBox5.Enabled"), Boolean)
        Me.GroupBox5.Font = CType(resources.GetObject("GroupBox5.Font"), System.Drawing.Font)
        Me.GroupBox5.ImeMode = CType(resources.GetObject("GroupBox5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox5.Location = CType(resources.GetObject("GroupBox5.Location"), System.Drawing.Point)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.RightToLeft = CType(resources.GetObject("GroupBox5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox5.Size = CType(resources.GetObject("GroupBox5.Size"), System.Drawing.Size)
        Me.GroupBox5.TabIndex = CType(resources.GetObject("GroupBox5.TabIndex"), Integer)
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = resources.GetString("GroupBox5.Text")
        Me.GroupBox5.Visible = CType(resources.GetObject("GroupBox5.Visible"), Boolean)
        '
        'GroupBox6
        '
        Me.GroupBox6.AccessibleDescription = resources.GetString("GroupBox6.AccessibleDescription")
        Me.GroupBox6.AccessibleName = resources.GetString("GroupBox6.AccessibleName")
        Me.GroupBox6.Anchor = CType(resources.GetObject("GroupBox6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.BackgroundImage = CType(resources.GetObject("GroupBox6.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox6.Dock = CType(resources.GetObject("GroupBox6.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox6.Enabled = CType(resources.GetObject("GroupBox6.Enabled"), Boolean)
        Me.GroupBox6.Font = CType(resources.GetObject("GroupBox6.Font"), System.Drawing.Font)
        Me.GroupBox6.ImeMode = CType(resources.GetObject("GroupBox6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox6.Location = CType(resources.GetObject("GroupBox6.Location"), System.Drawing.Point)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.RightToLeft = CType(resources.GetObject("GroupBox6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox6.Size = CType(resources.GetObject("GroupBox6.Size"), System.Drawing.Size)
        Me.GroupBox6.TabIndex = CType(resources.GetObject("GroupBox6.TabIndex"), Integer)
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = resources.GetString("GroupBox6.Text")
        Me.GroupBox6.Visible = CType(resources.GetObject("GroupBox6.Visible"), Boolean)
        '
        'LabelTransFilter
        '
        Me.LabelTransFilter.AccessibleDescription = resources.GetString("LabelTransFilter.AccessibleDescription")
        Me.LabelTransFilter.AccessibleName = resources.GetString("LabelTransFilter.AccessibleName")
        Me.LabelTransFilter.Anchor = CType(resources.GetObject("LabelTransFilter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelTransFilter.AutoSize = CType(resources.GetObject("LabelTransFilter.AutoSize"), Boolean)
        Me.LabelTransFilter.Dock = CType(resources.GetObject("LabelTransFilter.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelTransFilter.Enabled = CType(resources.GetObject("LabelTransFilter.Enabled"), Boolean)
        Me.LabelTransFilter.Font = CType(resources.GetObject("LabelTransFilter.Font"), System.Drawing.Font)
        Me.LabelTransFilter.Image = CType(resources.GetObject("LabelTransFilter.Image"), System.Drawing.Image)
        Me.LabelTransFilter.ImageAlign = CType(resources.GetObject("LabelTransFilter.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelTransFilter.ImageIndex = CType(resources.GetObject("LabelTransFilter.ImageIndex"), Integer)
        Me.LabelTransFilter.ImeMode = CType(resources.GetObject("LabelTransFilter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelTransFilter.Location = CType(resources.GetObject("LabelTransFilter.Location"), System.Drawing.Point)
        Me.LabelTransFilter.Name = "LabelTransFilter"
        Me.LabelTransFilter.RightToLeft = CType(resources.GetObject("LabelTransFilter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelTransFilter.Size = CType(resources.GetObject("LabelTransFilter.Size"), System.Drawing.Size)
        Me.LabelTransFilter.TabIndex = CType(resources.GetObject("LabelTransFilter.TabIndex"), Integer)
        Me.LabelTransFilter.Text = resources.GetString("LabelTransFilter.Text")
        Me.LabelTransFilter.TextAlign = CType(resources.GetObject("LabelTransFilter.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelTransFilter.Visible = CType(resources.GetObject("LabelTransFilter.Visible"), Boolean)
        '
        'ComboBoxTransFilter
        '
        Me.ComboBoxTransFilter.AccessibleDescription = resources.GetString("ComboBoxTransFilter.AccessibleDescription")
        Me.ComboBoxTransFilter.AccessibleName = resources.GetString("ComboBoxTransFilter.AccessibleName")
        Me.ComboBoxTransFilter.Anchor = CType(resources.GetObject("ComboBoxTransFilter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxTransFilter.BackgroundImage = CType(resources.GetObject("ComboBoxTransFilter.BackgroundImage"), System.Drawing.Image)
        Me.ComboBoxTransFilter.Dock = CType(resources.GetObject("ComboBoxTransFilter.Dock"), System.Windows.Forms.DockStyle)
        Me.ComboBoxTransFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTransFilter.Enabled = CType(resources.GetObject("ComboBoxTransFilter.Enabled"), Boolean)
        Me.ComboBoxTransFilter.Font = CType(resources.GetObject("ComboBoxTransFilter.Font"), System.Drawing.Font)
        Me.ComboBoxTransFilter.ImeMode = CType(resources.GetObject("ComboBoxTransFilter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ComboBoxTransFilter.IntegralHeight = CType(resources.GetObject("ComboBoxTransFilter.IntegralHeight"), Boolean)
        Me.ComboBoxTransFilter.ItemHeight = CType(resources.GetObject("ComboBoxTransFilter.ItemHeight"), Integer)
        Me.ComboBoxTransFilter.Location = CType(resources.GetObject("ComboBoxTransFilter.Location"), System.Drawing.Point)
        Me.ComboBoxTransFilter.MaxDropDownItems = CType(resources.GetObject("ComboBoxTransFilter.MaxDropDownItems"), Integer)
        Me.ComboBoxTransFilter.MaxLength = CType(resources.GetObject("ComboBoxTransFilter.MaxLength"), Integer)
        Me.ComboBoxTransFilter.Name = "ComboBoxTransFilter"
        Me.ComboBoxTransFilter.RightToLeft = CType(resources.GetObject("ComboBoxTransFilter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ComboBoxTransFilter.Size = CType(resources.GetObject("ComboBoxTransFilter.Size"), System.Drawing.Size)
        Me.ComboBoxTransFilter.TabIndex = CType(resources.GetObject("ComboBoxTransFilter.TabIndex"), Integer)
        Me.ComboBoxTransFilter.Text = resources.GetString("ComboBoxTransFilter.Text")
        Me.ComboBoxTransFilter.Visible = CType(resources.GetObject("ComboBoxTransFilter.Visible"), Boolean)
        '
        'RadioButtonTransMode
        '
        Me.RadioButtonTransMode.AccessibleDescription = resources.GetString("RadioButtonTransMode.AccessibleDescription")
        Me.RadioButtonTransMode.AccessibleName = resources.GetString("RadioButtonTransMode.AccessibleName")
        Me.RadioButtonTransMode.Anchor = CType(resources.GetObject("RadioButtonTransMode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButtonTransMode.Appearance = CType(resources.GetObject("RadioButtonTransMode.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButtonTransMode.BackgroundImage = CType(resources.GetObject("RadioButtonTransMode.BackgroundImage"), System.Drawing.Image)
        Me.RadioButtonTransMode.CheckAlign = CType(resources.GetObject("RadioButtonTransMode.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonTransMode.Dock = CType(resources.GetObject("RadioButtonTransMode.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButtonTransMode.Enabled = CType(resources.GetObject("RadioButtonTransMode.Enabled"), Boolean)
        Me.RadioButtonTransMode.FlatStyle = CType(resources.GetObject("RadioButtonTransMode.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButtonTransMode.Font = CType(resources.GetObject("RadioButtonTransMode.Font"), System.Drawing.Font)
        Me.RadioButtonTransMode.Image = CType(resources.GetObject("RadioButtonTransMode.Image"), System.Drawing.Image)
        Me.RadioButtonTransMode.ImageAlign = CType(resources.GetObject("RadioButtonTransMode.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonTransMode.ImageIndex = CType(resources.GetObject("RadioButtonTransMode.ImageIndex"), Integer)
        Me.RadioButtonTransMode.ImeMode = CType(resources.GetObject("RadioButtonTransMode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButtonTransMode.Location = CType(resources.GetObject("RadioButtonTransMode.Location"), System.Drawing.Point)
        Me.RadioButtonTransMode.Name = "RadioButtonTransMode"
        Me.RadioButtonTransMode.RightToLeft = CType(resources.GetObject("RadioButtonTransMode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RadioButtonTransMode.Size = CType(resources.GetObject("RadioButtonTransMode.Size"), System.Drawing.Size)
        Me.RadioButtonTransMode.TabIndex = CType(resources.GetObject("RadioButtonTransMode.TabIndex"), Integer)
        Me.RadioButtonTransMode.Text = resources.GetString("RadioButtonTransMode.Text")
        Me.RadioButtonTransMode.TextAlign = CType(resources.GetObject("RadioButtonTransMode.TextAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonTransMode.Visible = CType(resources.GetObject("RadioButtonTransMode.Visible"), Boolean)
        '
        'RadioButtonBroMode
        '
        Me.RadioButtonBroMode.AccessibleDescription = resources.GetString("RadioButtonBroMode.AccessibleDescription")
        Me.RadioButtonBroMode.AccessibleName = resources.GetString("RadioButtonBroMode.AccessibleName")
        Me.RadioButtonBroMode.Anchor = CType(resources.GetObject("RadioButtonBroMode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.RadioButtonBroMode.Appearance = CType(resources.GetObject("RadioButtonBroMode.Appearance"), System.Windows.Forms.Appearance)
        Me.RadioButtonBroMode.BackgroundImage = CType(resources.GetObject("RadioButtonBroMode.BackgroundImage"), System.Drawing.Image)
        Me.RadioButtonBroMode.CheckAlign = CType(resources.GetObject("RadioButtonBroMode.CheckAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonBroMode.Checked = True
        Me.RadioButtonBroMode.Dock = CType(resources.GetObject("RadioButtonBroMode.Dock"), System.Windows.Forms.DockStyle)
        Me.RadioButtonBroMode.Enabled = CType(resources.GetObject("RadioButtonBroMode.Enabled"), Boolean)
        Me.RadioButtonBroMode.FlatStyle = CType(resources.GetObject("RadioButtonBroMode.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.RadioButtonBroMode.Font = CType(resources.GetObject("RadioButtonBroMode.Font"), System.Drawing.Font)
        Me.RadioButtonBroMode.Image = CType(resources.GetObject("RadioButtonBroMode.Image"), System.Drawing.Image)
        Me.RadioButtonBroMode.ImageAlign = CType(resources.GetObject("RadioButtonBroMode.ImageAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonBroMode.ImageIndex = CType(resources.GetObject("RadioButtonBroMode.ImageIndex"), Integer)
        Me.RadioButtonBroMode.ImeMode = CType(resources.GetObject("RadioButtonBroMode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.RadioButtonBroMode.Location = CType(resources.GetObject("RadioButtonBroMode.Location"), System.Drawing.Point)
        Me.RadioButtonBroMode.Name = "RadioButtonBroMode"
        Me.RadioButtonBroMode.RightToLeft = CType(resources.GetObject("RadioButtonBroMode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.RadioButtonBroMode.Size = CType(resources.GetObject("RadioButtonBroMode.Size"), System.Drawing.Size)
        Me.RadioButtonBroMode.TabIndex = CType(resources.GetObject("RadioButtonBroMode.TabIndex"), Integer)
        Me.RadioButtonBroMode.TabStop = True
        Me.RadioButtonBroMode.Text = resources.GetString("RadioButtonBroMode.Text")
        Me.RadioButtonBroMode.TextAlign = CType(resources.GetObject("RadioButtonBroMode.TextAlign"), System.Drawing.ContentAlignment)
        Me.RadioButtonBroMode.Visible = CType(resources.GetObject("RadioButtonBroMode.Visible"), Boolean)
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox2.Enabled = CType(resources.GetObject("GroupBox2.Enabled"), Boolean)
        Me.GroupBox2.Font = CType(resources.GetObject("GroupBox2.Font"), System.Drawing.Font)
        Me.GroupBox2.ImeMode = CType(resources.GetObject("GroupBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = CType(resources.GetObject("GroupBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
        Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), Integer)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = resources.GetString("GroupBox2.Text")
        Me.GroupBox2.Visible = CType(resources.GetObject("GroupBox2.Visible"), Boolean)
        '
        'Form1
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.RadioButtonBroMode)
        Me.Controls.Add(Me.LabelMode)
        Me.Controls.Add(Me.LabelTransFilter)
        Me.Controls.Add(Me.TextBoxURL)
        Me.Controls.Add(Me.LabelAddress)
        Me.Controls.Add(Me.RadioButtonTransMode)
        Me.Controls.Add(Me.ComboBoxTransFilter)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ProgressBarTransTime)
        Me.Controls.Add(Me.PictureBoxTransImage)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.LabelTitleRight)
        Me.Controls.Add(Me.CheckBoxTimer)
        Me.Controls.Add(Me.ButtonHome)
        Me.Controls.Add(Me.ButtonReload)
        Me.Controls.Add(Me.ButtonStop)
        Me.Controls.Add(Me.ButtonForward)
        Me.Controls.Add(Me.ButtonBack)
        Me.Controls.Add(Me.ButtonMove)
        Me.Controls.Add(Me.ButtonReflect)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.LabelTitleLeft)
        Me.Controls.Add(Me.AxWebBrowser1)
        Me.Controls.Add(Me.PanelTransparent)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.KeyPreview = True
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Form1"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        CType(Me.AxWebBrowser1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBPCalcStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBPCalcSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class

' End of File
