' Declares the controls, menus, timers, file dialogs and tray icon of a Windows Forms window as
' Friend WithEvents fields, plus a splash-form reference and three Protected strings. Declaring a
' field creates nothing, so each one stays Nothing until something assigns an instance to it. The
' WithEvents modifier lets any method in the class with a Handles clause on one of these fields be
' wired to whatever instance the field holds. Because the class is Partial, it can be split across
' several declarations that compile into one form type.
Imports System.Web.Mail
Imports System.ServiceProcess
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.ServiceProcess.ServiceController
Imports System.Threading
Imports System.Security.Principal

Partial Public Class frmTweak
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigning a new instance to a WithEvents field detaches Handles-bound handlers from the old
    ''' instance and attaches them to the new one. Friend access lets other code in the same
    ''' assembly reach these fields directly.
    ''' </summary>
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnRestore As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A TrackBar throws ArgumentOutOfRangeException when Value is set outside Minimum to Maximum,
    ''' so code that restores a saved position must clamp it first.
    ''' </summary>
    Friend WithEvents trkSpeed As System.Windows.Forms.TrackBar
    Friend WithEvents btnStartSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lnkSpeedguide As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkTweakTest As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkCablenut As System.Windows.Forms.LinkLabel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Value of a NumericUpDown is a Decimal and must lie between Minimum and Maximum, or
    ''' assignment throws. Under Option Strict, assigning a Double needs an explicit conversion.
    ''' </summary>
    Friend WithEvents numEndTOut As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents chkAEndTask As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents chkAReboot As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' An OpenFileDialog returns its chosen path in FileName only after ShowDialog returns
    ''' DialogResult.OK. On Cancel the previous FileName is left in place.
    ''' </summary>
    Friend WithEvents dlgVSFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuMain_Tools_WE As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMain_Tools As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMain_System_Exit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMain_System As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A MainMenu has effect only once assigned to the form's Menu property. The MenuItem fields
    ''' are placed under it by being added to its MenuItems collections, not by the order they are
    ''' declared here.
    ''' </summary>
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents txtVSPath As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents btnVSApply As System.Windows.Forms.Button
    Friend WithEvents mnuOnline As System.Windows.Forms.MenuItem
    Friend WithEvents chkNoFileType As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoLastLogon As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoStartmenu As System.Windows.Forms.CheckBox
    Friend WithEvents lblIOPageLimit As System.Windows.Forms.Label
    Friend WithEvents chkIOPageLimit As System.Windows.Forms.CheckBox
    Friend WithEvents chkLowDisc As System.Windows.Forms.CheckBox
    Friend WithEvents btnL2Cache As System.Windows.Forms.Button
    Friend WithEvents txtL2Cache As System.Windows.Forms.TextBox
    Friend WithEvents chkDiskAlloc As System.Windows.Forms.CheckBox
    Friend WithEvents chkThumbNail As System.Windows.Forms.CheckBox
    Friend WithEvents mnuUpdates As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMain_Updates As System.Windows.Forms.MenuItem
    Friend WithEvents trkTransTB As System.Windows.Forms.TrackBar
    Friend WithEvents mnuEULA As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents chkMouseFocus As System.Windows.Forms.CheckBox
    Friend WithEvents chkRightClick As System.Windows.Forms.CheckBox
    Friend WithEvents chkCDR As System.Windows.Forms.CheckBox
    Friend WithEvents btnAddedRefresh As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAddedUpdate As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents btnRemoveAll As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents lstThemeAdded As System.Windows.Forms.ListBox
    Friend WithEvents cmdUndoVS As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lstThemePath As System.Windows.Forms.ListBox
    Friend WithEvents btnLogonThemeSave As System.Windows.Forms.Button
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents btnLogonThemeBrowse As System.Windows.Forms.Button
    Friend WithEvents txtLogonTheme As System.Windows.Forms.TextBox
    Friend WithEvents dlgLogonTheme As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents btnLogonRemoveAll As System.Windows.Forms.Button
    Friend WithEvents btnLogonRemove As System.Windows.Forms.Button
    Friend WithEvents btnLogonAdd As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents fraLoginII As System.Windows.Forms.GroupBox
    Friend WithEvents tbLoginII As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A ComboBox reports SelectedIndex as -1 and SelectedItem as Nothing when no entry is chosen.
    ''' Code reading cboAPM, cboMinute or cboHour has to handle that before converting the selection
    ''' to a number.
    ''' </summary>
    Friend WithEvents cboAPM As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting Value on a DateTimePicker outside MinDate to MaxDate throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents dtShutdown As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboMinute As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cboHour As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handlers can touch
    ''' controls without Invoke. It raises nothing until Enabled is True or Start is called. A Tick
    ''' handler that runs longer than Interval delays the next tick instead of overlapping it.
    ''' </summary>
    Friend WithEvents tmrAction As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tmrClock As System.Windows.Forms.Timer
    Friend WithEvents btnStop As System.Windows.Forms.Button
    ''' <summary>
    ''' Radio buttons in the same container clear one another automatically. Whether optRestart,
    ''' optLogOff and optShutdown act as one group depends on which container each is added to.
    ''' </summary>
    Friend WithEvents optRestart As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optLogOff As System.Windows.Forms.RadioButton
    Friend WithEvents optShutdown As System.Windows.Forms.RadioButton
    Friend WithEvents fraVSXP As System.Windows.Forms.GroupBox
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents lblActionTime As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents lblClock As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents tbEFX As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkEFX As System.Windows.Forms.CheckBox
    Friend WithEvents nmTLevel As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkCalc As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents chkXcel As System.Windows.Forms.CheckBox
    Friend WithEvents fraEFX As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' A NotifyIcon shows in the notification area only while Visible is True and an Icon is set.
    ''' </summary>
    Friend WithEvents ntfTweak As System.Windows.Forms.NotifyIcon
    Friend WithEvents chkmIRC As System.Windows.Forms.CheckBox
    Friend WithEvents mnuSystem_Min As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents tmrTransparency As System.Windows.Forms.Timer
    Friend WithEvents chkPEdit As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkWE As System.Windows.Forms.CheckBox
    Friend WithEvents chkWM As System.Windows.Forms.CheckBox
    Friend WithEvents chkMSWord As System.Windows.Forms.CheckBox
    Friend WithEvents chkNotepad As System.Windows.Forms.CheckBox
    Friend WithEvents chkOL As System.Windows.Forms.CheckBox
    Friend WithEvents chkOE As System.Windows.Forms.CheckBox
    Friend WithEvents chkStartMenu As System.Windows.Forms.CheckBox
    Friend WithEvents chkCP As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The splash reference is Nothing until assigned, so any use before that raises
    ''' NullReferenceException. Being Protected, it is also reachable from classes that inherit this
    ''' form.
    ''' </summary>
    Protected splash As frmSplash

    ''' <summary>
    ''' These three strings start as Nothing. Calling an instance member such as Length or Trim on
    ''' one before it is assigned throws NullReferenceException.
    ''' </summary>
    Protected LastTransVal As String
    Protected StrReg_Val As String
    Protected PathofApp As String

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer

#End Region

End Class
