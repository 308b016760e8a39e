Imports Microsoft.Win32
Partial Class frmTweak
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the form's event handlers attach to these controls through Handles clauses;
    ''' each field is assigned in InitializeComponent.
    ''' </summary>
    Friend WithEvents btnIEApply As System.Windows.Forms.Button
    Friend WithEvents btnCPUPrior As System.Windows.Forms.Button
    Friend WithEvents btnScanDskTOut As System.Windows.Forms.Button
    Friend WithEvents btnRecycleSave As System.Windows.Forms.Button
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtRecycleBin As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents numCPU As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnIEPic As System.Windows.Forms.Button
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents btnScanDskDefault As System.Windows.Forms.Button
    Friend WithEvents numScanDsk As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents btnIEURL As System.Windows.Forms.Button
    Friend WithEvents chkClearPage As System.Windows.Forms.CheckBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents chkPaging As System.Windows.Forms.CheckBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents tbSystem As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtIEPic As System.Windows.Forms.TextBox
    Friend WithEvents chkClearDoc As System.Windows.Forms.CheckBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents chkNoDocs As System.Windows.Forms.CheckBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label63 As System.Windows.Forms.Label

    ''' <summary>
    ''' InitializeComponent creates the timers, image list and tray icon with this container as
    ''' their owner, so disposing it releases them all at once.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control, menu and timer exists only after InitializeComponent runs, so event handlers
    ''' and other code must not touch them before this point.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, and owned managed components
        ' must not be touched; the Nothing check also covers a form whose InitializeComponent
        ' never ran.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, so the window handle and child controls are released in both
        ' the disposing and the finalization paths.
        MyBase.Dispose(disposing)
    End Sub

End Class
