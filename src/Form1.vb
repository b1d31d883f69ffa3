Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region  " Windows Form Designer generated code "

    ''' <summary>
    ''' These fields are WithEvents, so a handler marked Handles on one of them is attached when the
    ''' field is assigned and detached when it is set to Nothing or replaced. The designer code and
    ''' every Handles clause refer to these exact names, so renaming a field means renaming it in
    ''' both places.
    ''' </summary>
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
    Friend WithEvents MItenViewTrans As System.Windows.Forms.MenuItem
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
#End Region


End Class
