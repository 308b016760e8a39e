Partial Public Class frmTweak
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTweak))
        Me.mnuMain = New System.Windows.Forms.MainMenu
        Me.mnuMain_System = New System.Windows.Forms.MenuItem
        Me.mnuMain_System_Exit = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuSystem_Min = New System.Windows.Forms.MenuItem
        Me.mnuMain_Tools = New System.Windows.Forms.MenuItem
        Me.mnuMain_Tools_WE = New System.Windows.Forms.MenuItem
        Me.mnuMain_Tools_IE = New System.Windows.Forms.MenuItem
        Me.mnuMain_Tools_RE = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnuMain_Tools_Shut = New System.Windows.Forms.MenuItem
        Me.mnuMain_Tools_Lock = New System.Windows.Forms.MenuItem
        Me.mnuMain_Help = New System.Windows.Forms.MenuItem
        Me.mnuMain_Help_About = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuEULA = New System.Windows.Forms.MenuItem
        Me.mnuOnline = New System.Windows.Forms.MenuItem
        Me.mnuMain_Updates = New System.Windows.Forms.MenuItem
        Me.mnuUpdates = New System.Windows.Forms.MenuItem
        Me.tbTweakMain = New System.Windows.Forms.TabControl
        Me.tbSystem = New System.Windows.Forms.TabPage
        Me.chkMouseFocus = New System.Windows.Forms.CheckBox
        Me.chkRightClick = New System.Windows.Forms.CheckBox
        Me.chkCDR = New System.Windows.Forms.CheckBox
        Me.btnCPUDefault = New System.Windows.Forms.Button
        Me.btnCPUPrior = New System.Windows.Forms.Button
        Me.btnScanDskTOut = New System.Windows.Forms.Button
        Me.btnRecycleSave = New System.Windows.Forms.Button
        Me.txtRecycleBin = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.numCPU = New System.Windows.Forms.NumericUpDown
        Me.Label70 = New System.Windows.Forms.Label
        Me.btnScanDskDefault = New System.Windows.Forms.Button
        Me.numScanDsk = New System.Windows.Forms.NumericUpDown
        Me.Label69 = New System.Windows.Forms.Label
        Me.chkClearPage = New System.Windows.Forms.CheckBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.chkPaging = New System.Windows.Forms.CheckBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.tbExplorer = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnL2Cache = New System.Windows.Forms.Button
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtL2Cache = New System.Windows.Forms.TextBox
        Me.chkMP3 = New System.Windows.Forms.CheckBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkNoFileType = New System.Windows.Forms.CheckBox
        Me.chkNoLastLogon = New System.Windows.Forms.CheckBox
        Me.chkNoStartmenu = New System.Windows.Forms.CheckBox
        Me.chkLowDisc = New System.Windows.Forms.CheckBox
        Me.chkDiskAlloc = New System.Windows.Forms.CheckBox
        Me.chkThumbNail = New System.Windows.Forms.CheckBox
        Me.trkTransTB = New System.Windows.Forms.TrackBar
        Me.chkRunTask = New System.Windows.Forms.CheckBox
        Me.chkShowHelp = New System.Windows.Forms.CheckBox
        Me.chkHideDoc = New System.Windows.Forms.CheckBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.chkAutoRun = New System.Windows.Forms.CheckBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.tbMisc = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.chkClearDoc = New System.Windows.Forms.CheckBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.chkNoDocs = New System.Windows.Forms.CheckBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txtIEPic = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.btnIEURL = New System.Windows.Forms.Button
        Me.btnIEPic = New System.Windows.Forms.Button
        Me.Label59 = New System.Windows.Forms.Label
        Me.btnIEApply = New System.Windows.Forms.Button
        Me.txtIETitle = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cboAPM = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.dtShutdown = New System.Windows.Forms.DateTimePicker
        Me.Label34 = New System.Windows.Forms.Label
        Me.cboMinute = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cboHour = New System.Windows.Forms.ComboBox
        Me.btnStop = New System.Windows.Forms.Button
        Me.optRestart = New System.Windows.Forms.RadioButton
        Me.optLogOff = New System.Windows.Forms.RadioButton
        Me.optShutdown = New System.Windows.Forms.RadioButton
        Me.btnStart = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.lblActionTime = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.lblClock = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.tbStartMenu = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnRestore = New System.Windows.Forms.Button
        Me.btnStartSave = New System.Windows.Forms.Button
        Me.trkSpeed = New System.Windows.Forms.TrackBar
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.chkFlash = New System.Windows.Forms.CheckBox
        Me.btnOwnApply = New System.Windows.Forms.Button
        Me.Label57 = New System.Windows.Forms.Label
        Me.txtOwnOrg = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.txtOwnName = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.btnFlashApply = New System.Windows.Forms.Button
        Me.Label54 = New System.Windows.Forms.Label
        Me.numFlash = New System.Windows.Forms.NumericUpDown
        Me.optFlashTimes = New System.Windows.Forms.RadioButton
        Me.optFlash = New System.Windows.Forms.RadioButton
        Me.Label50 = New System.Windows.Forms.Label
        Me.tbStartup = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.tbEFX = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.chkEFX = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.nmTLevel = New System.Windows.Forms.NumericUpDown
        Me.fraEFX = New System.Windows.Forms.GroupBox
        Me.chkCalc = New System.Windows.Forms.CheckBox
        Me.chkXcel = New System.Windows.Forms.CheckBox
        Me.chkmIRC = New System.Windows.Forms.CheckBox
        Me.chkPEdit = New System.Windows.Forms.CheckBox
        Me.chkMSWord = New System.Windows.Forms.CheckBox
        Me.chkStartMenu = New System.Windows.Forms.CheckBox
        Me.chkCP = New System.Windows.Forms.CheckBox
        Me.chkOE = New System.Windows.Forms.CheckBox
        Me.chkOL = New System.Windows.Forms.CheckBox
        Me.chkNotepad = New System.Windows.Forms.CheckBox
        Me.chkWM = New System.Windows.Forms.CheckBox
        Me.chkWE = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkIE = New System.Windows.Forms.CheckBox
        Me.tbInternet = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lnkCablenut = New System.Windows.Forms.LinkLabel
        Me.lnkTweakTest = New System.Windows.Forms.LinkLabel
        Me.lnkSpeedguide = New System.Windows.Forms.LinkLabel
        Me.Label26 = New System.Windows.Forms.Label
        Me.tbPrograms = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.chkIOPageLimit = New System.Windows.Forms.CheckBox
        Me.lblIOPageLimit = New System.Windows.Forms.Label
        Me.fraVSXP = New System.Windows.Forms.GroupBox
        Me.cmdUndoVS = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.btnPreview = New System.Windows.Forms.Button
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtVSPath = New System.Windows.Forms.TextBox
        Me.btnVSApply = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.numEndTOut = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.chkAEndTask = New System.Windows.Forms.CheckBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.chkAReboot = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.tbLogin = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnLoginApply = New System.Windows.Forms.Button
        Me.txtLoginCaption = New System.Windows.Forms.TextBox
        Me.optMetal = New System.Windows.Forms.RadioButton
        Me.optBlue = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnApply = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtLoginTitle = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnTRestore = New System.Windows.Forms.Button
        Me.btnTPreview = New System.Windows.Forms.Button
        Me.btnTBrowse = New System.Windows.Forms.Button
        Me.txtThemePath = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.lnkThemes = New System.Windows.Forms.LinkLabel
        Me.Label72 = New System.Windows.Forms.Label
        Me.tbLoginII = New System.Windows.Forms.TabPage
        Me.fraLoginII = New System.Windows.Forms.GroupBox
        Me.btnAddedRefresh = New System.Windows.Forms.Button
        Me.btnAddedUpdate = New System.Windows.Forms.Button
        Me.Label39 = New System.Windows.Forms.Label
        Me.btnRemoveAll = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.lstThemeAdded = New System.Windows.Forms.ListBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.lstThemePath = New System.Windows.Forms.ListBox
        Me.btnLogonThemeSave = New System.Windows.Forms.Button
        Me.btnLogonThemeBrowse = New System.Windows.Forms.Button
        Me.txtLogonTheme = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.btnLogonRemoveAll = New System.Windows.Forms.Button
        Me.btnLogonRemove = New System.Windows.Forms.Button
        Me.btnLogonAdd = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.imgTweak = New System.Windows.Forms.ImageList(Me.components)
        Me.stsNote = New System.Windows.Forms.StatusBar
        Me.stsNote_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.dlgIEPic = New System.Windows.Forms.OpenFileDialog
        Me.dlgVSFile = New System.Windows.Forms.OpenFileDialog
        Me.tmrTransparency = New System.Windows.Forms.Timer(Me.components)
        Me.ntfTweak = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tmrClock = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAction = New System.Windows.Forms.Timer(Me.components)
        Me.dlgLogonTheme = New System.Windows.Forms.OpenFileDialog
        Me.tbTweakMain.SuspendLayout()
        Me.tbSystem.SuspendLayout()
        CType(Me.numCPU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numScanDsk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbExplorer.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.trkTransTB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbMisc.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tbStartMenu.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.trkSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.numFlash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbStartup.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tbEFX.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.nmTLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraEFX.SuspendLayout()
        Me.tbInternet.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tbPrograms.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.fraVSXP.SuspendLayout()
        CType(Me.numEndTOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbLogin.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tbLoginII.SuspendLayout()
        Me.fraLoginII.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMain_System, Me.mnuMain_Tools, Me.mnuMain_Help, Me.mnuMain_Updates})
        '
        'mnuMain_System
        '
        Me.mnuMain_System.Index = 0
        Me.mnuMain_System.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMain_System_Exit, Me.MenuItem2, Me.mnuSystem_Min})
        Me.mnuMain_System.Shortcut = System.Windows.Forms.Shortcut.Ctrl1
        Me.mnuMain_System.Text = "&System"
        '
        'mnuMain_System_Exit
        '
        Me.mnuMain_System_Exit.Index = 0
        Me.mnuMain_System_Exit.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Me.mnuMain_System_Exit.Text = "E&xit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "-"
        '
        'mnuSystem_Min
        '
        Me.mnuSystem_Min.Index = 2
        Me.mnuSystem_Min.Text = "Minimize to System Tray"
        '
        'mnuMain_Tools
        '
        Me.mnuMain_Tools.Index = 1
        Me.mnuMain_Tools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMain_Tools_WE, Me.mnuMain_Tools_IE, Me.mnuMain_Tools_RE, Me.MenuItem7, Me.mnuMain_Tools_Shut, Me.mnuMain_Tools_Lock})
        Me.mnuMain_Tools.Shortcut = System.Windows.Forms.Shortcut.Ctrl2
        Me.mnuMain_Tools.Text = "&Tools"
        '
        'mnuMain_Tools_WE
        '
        Me.mnuMain_Tools_WE.Index = 0
        Me.mnuMain_Tools_WE.Shortcut = System.Windows.Forms.Shortcut.CtrlW
        Me.mnuMain_Tools_WE.Text = "Windows Explorer"
        '
        'mnuMain_Tools_IE
        '
        Me.mnuMain_Tools_IE.Index = 1
        Me.mnuMain_Tools_IE.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Me.mnuMain_Tools_IE.Text = "Internet Explorer"
        '
        'mnuMain_Tools_RE
        '
        Me.mnuMain_Tools_RE.Index = 2
        Me.mnuMain_Tools_RE.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.mnuMain_Tools_RE.Text = "Registry Editor"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 3
        Me.MenuItem7.Text = "-"
        '
        'mnuMain_Tools_Shut
        '
        Me.mnuMain_Tools_Shut.Index = 4
        Me.mnuMain_Tools_Shut.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.mnuMain_Tools_Shut.Text = "Shutdown Menu"
        '
        'mnuMain_Tools_Lock
        '
        Me.mnuMain_Tools_Lock.Index = 5
        Me.mnuMain_Tools_Lock.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        Me.mnuMain_Tools_Lock.Text = "Lock Workstation"
        '
        'mnuMain_Help
        '
        Me.mnuMain_Help.Index = 2
        Me.mnuMain_Help.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMain_Help_About, Me.MenuItem1, Me.mnuEULA, Me.mnuOnline})
        Me.mnuMain_Help.Shortcut = System.Windows.Forms.Shortcut.Ctrl3
        Me.mnuMain_Help.Text = "&Help"
        '
        'mnuMain_Help_About
        '
        Me.mnuMain_Help_About.Index = 0
        Me.mnuMain_Help_About.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.mnuMain_Help_About.Text = "About"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        '
        'mnuEULA
        '
        Me.mnuEULA.Index = 2
        Me.mnuEULA.Text = "End User Agreement"
        '
        'mnuOnline
        '
        Me.mnuOnline.Index = 3
        Me.mnuOnline.Text = "miTweak-XP Online"
        '
        'mnuMain_Updates
        '
        Me.mnuMain_Updates.Index = 3
        Me.mnuMain_Updates.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuUpdates})
        Me.mnuMain_Updates.Text = "&Updates"
        '
        'mnuUpdates
        '
        Me.mnuUpdates.Index = 0
        Me.mnuUpdates.Text = "Check for Updates"
        '
        'tbTweakMain
        '
        Me.tbTweakMain.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tbTweakMain.Controls.AddRange(New System.Windows.Forms.Control() {Me.tbSystem, Me.tbExplorer, Me.tbMisc, Me.tbStartMenu, Me.tbStartup, Me.tbEFX, Me.tbInternet, Me.tbPrograms, Me.tbLogin, Me.tbLoginII})
        Me.tbTweakMain.ImageList = Me.imgTweak
        Me.tbTweakMain.Name = "tbTweakMain"
        Me.tbTweakMain.SelectedIndex = 0
        Me.tbTweakMain.Size = New System.Drawing.Size(726, 421)
        Me.tbTweakMain.TabIndex = 0
        '
        'tbSystem
        '
        Me.tbSystem.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.tbSystem.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkMouseFocus, Me.chkRightClick, Me.chkCDR, Me.btnCPUDefault, Me.btnCPUPrior, Me.btnScanDskTOut, Me.btnRecycleSave, Me.txtRecycleBin, Me.Label71, Me.numCPU, Me.Label70, Me.btnScanDskDefault, Me.numScanDsk, Me.Label69, Me.chkClearPage, Me.Label68, Me.chkPaging, Me.Label66})
        Me.tbSystem.ImageIndex = 0
        Me.tbSystem.Location = New System.Drawing.Point(4, 26)
        Me.tbSystem.Name = "tbSystem"
        Me.tbSystem.Size = New System.Drawing.Size(718, 391)
        Me.tbSystem.TabIndex = 0
        Me.tbSystem.Text = "System"
        '
        'chkMouseFocus
        '
        Me.chkMouseFocus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMouseFocus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMouseFocus.Location = New System.Drawing.Point(28, 168)
        Me.chkMouseFocus.Name = "chkMouseFocus"
        Me.chkMouseFocus.Size = New System.Drawing.Size(672, 22)
        Me.chkMouseFocus.TabIndex = 24
        Me.chkMouseFocus.Text = "Enable focus mouse on active application.  (This will bring the mouse focus to ac" & _
            "tive dialog box or window)"
        '
        'chkRightClick
        '
        Me.chkRightClick.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRightClick.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRightClick.Location = New System.Drawing.Point(28, 144)
        Me.chkRightClick.Name = "chkRightClick"
        Me.chkRightClick.Size = New System.Drawing.Size(679, 21)
        Me.chkRightClick.TabIndex = 23
        Me.chkRightClick.Text = "Disable right-click on Desktop. (When enable, users cannot right click on deskto" & _
            "p.  Good for user administration)"
        '
        'chkCDR
        '
        Me.chkCDR.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCDR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCDR.Location = New System.Drawing.Point(28, 120)
        Me.chkCDR.Name = "chkCDR"
        Me.chkCDR.Size = New System.Drawing.Size(660, 21)
        Me.chkCDR.TabIndex = 22
        Me.chkCDR.Text = "Disable XP built-in CD Burning on your CDR Drive. (Use this ONLY if you have a CD" & _
            "R or CDR-W Drive)"
        '
        'btnCPUDefault
        '
        Me.btnCPUDefault.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.btnCPUDefault.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCPUDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCPUDefault.Location = New System.Drawing.Point(284, 294)
        Me.btnCPUDefault.Name = "btnCPUDefault"
        Me.btnCPUDefault.Size = New System.Drawing.Size(114, 23)
        Me.btnCPUDefault.TabIndex = 17
        Me.btnCPUDefault.Text = "Restore Default!"
        '
        'btnCPUPrior
        '
        Me.btnCPUPrior.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.btnCPUPrior.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCPUPrior.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCPUPrior.Location = New System.Drawing.Point(169, 294)
        Me.btnCPUPrior.Name = "btnCPUPrior"
        Me.btnCPUPrior.Size = New System.Drawing.Size(97, 23)
        Me.btnCPUPrior.TabIndex = 16
        Me.btnCPUPrior.Text = "Apply Tweak.."
        '
        'btnScanDskTOut
        '
        Me.btnScanDskTOut.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.btnScanDskTOut.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnScanDskTOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScanDskTOut.Location = New System.Drawing.Point(171, 232)
        Me.btnScanDskTOut.Name = "btnScanDskTOut"
        Me.btnScanDskTOut.Size = New System.Drawing.Size(97, 23)
        Me.btnScanDskTOut.TabIndex = 20
        Me.btnScanDskTOut.Text = "Apply Tweak.."
        '
        'btnRecycleSave
        '
        Me.btnRecycleSave.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.btnRecycleSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRecycleSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecycleSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRecycleSave.Location = New System.Drawing.Point(303, 357)
        Me.btnRecycleSave.Name = "btnRecycleSave"
        Me.btnRecycleSave.Size = New System.Drawing.Size(112, 21)
        Me.btnRecycleSave.TabIndex = 19
        Me.btnRecycleSave.Text = "Change it..."
        '
        'txtRecycleBin
        '
        Me.txtRecycleBin.BackColor = System.Drawing.Color.White
        Me.txtRecycleBin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRecycleBin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecycleBin.Location = New System.Drawing.Point(26, 357)
        Me.txtRecycleBin.Name = "txtRecycleBin"
        Me.txtRecycleBin.Size = New System.Drawing.Size(269, 21)
        Me.txtRecycleBin.TabIndex = 21
        Me.txtRecycleBin.Text = ""
        '
        'Label71
        '
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(20, 320)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(681, 32)
        Me.Label71.TabIndex = 8
        Me.Label71.Text = "Tired of the same old name ""Recycle Bin""?  Well, this tweak enables you to chan" & _
            "ge your Recycle Bin to something else like ""Trash Can"", ""Junk"" etc.  After apply" & _
            "ing the tweak, just go to the desktop and hit F5."
        '
        'numCPU
        '
        Me.numCPU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numCPU.Location = New System.Drawing.Point(26, 294)
        Me.numCPU.Maximum = New Decimal(New Integer() {38, 0, 0, 0})
        Me.numCPU.Name = "numCPU"
        Me.numCPU.TabIndex = 15
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(20, 256)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(680, 36)
        Me.Label70.TabIndex = 7
        Me.Label70.Text = "This is the CPU Priority tweak to get your new application window open faster.  C" & _
            "hoose appropriate choice.  Zero is NOT recommended.  Experiement with this to se" & _
            "e what gives you best performance.  24 is Default for windows XP!"
        '
        'btnScanDskDefault
        '
        Me.btnScanDskDefault.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.btnScanDskDefault.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnScanDskDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScanDskDefault.Location = New System.Drawing.Point(286, 232)
        Me.btnScanDskDefault.Name = "btnScanDskDefault"
        Me.btnScanDskDefault.Size = New System.Drawing.Size(113, 23)
        Me.btnScanDskDefault.TabIndex = 18
        Me.btnScanDskDefault.Text = "Restore Default!"
        '
        'numScanDsk
        '
        Me.numScanDsk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numScanDsk.Location = New System.Drawing.Point(26, 232)
        Me.numScanDsk.Name = "numScanDsk"
        Me.numScanDsk.TabIndex = 14
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(20, 192)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(684, 31)
        Me.Label69.TabIndex = 9
        Me.Label69.Text = "If you don't want to wait for 10 seconds before Windows do a disk check on un-cle" & _
            "an shutdown, you can make it shorter by using this tweak.  Default is 10 seconds" & _
            "."
        '
        'chkClearPage
        '
        Me.chkClearPage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkClearPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClearPage.Location = New System.Drawing.Point(28, 96)
        Me.chkClearPage.Name = "chkClearPage"
        Me.chkClearPage.Size = New System.Drawing.Size(341, 20)
        Me.chkClearPage.TabIndex = 12
        Me.chkClearPage.Text = "Clear File Paging on Exit!"
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(20, 64)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(683, 39)
        Me.Label68.TabIndex = 11
        Me.Label68.Text = "If your computer is used by multi-user, this is a good tweak to apply to clear ou" & _
            "t all the cache in paging file at shutdown.  This will slow down shutdown proces" & _
            "s a bit.  Good for security purposes."
        '
        'chkPaging
        '
        Me.chkPaging.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPaging.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPaging.Location = New System.Drawing.Point(26, 44)
        Me.chkPaging.Name = "chkPaging"
        Me.chkPaging.Size = New System.Drawing.Size(341, 17)
        Me.chkPaging.TabIndex = 13
        Me.chkPaging.Text = "Disable File Paging!"
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(20, 11)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(674, 35)
        Me.Label66.TabIndex = 10
        Me.Label66.Text = "If you have more than 256 MB of RAM, you can instruct the system NOT to use Page " & _
            "file as memory on some programs.  In that way, RAM handles cache better than HD," & _
            " therefore, you should get a bit of performance."
        '
        'tbExplorer
        '
        Me.tbExplorer.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox2, Me.GroupBox1})
        Me.tbExplorer.ImageIndex = 9
        Me.tbExplorer.Location = New System.Drawing.Point(4, 26)
        Me.tbExplorer.Name = "tbExplorer"
        Me.tbExplorer.Size = New System.Drawing.Size(718, 391)
        Me.tbExplorer.TabIndex = 8
        Me.tbExplorer.Text = "Windows Explorer"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnL2Cache, Me.Label41, Me.Label40, Me.txtL2Cache, Me.chkMP3, Me.Label52})
        Me.GroupBox2.Location = New System.Drawing.Point(435, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(281, 386)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Other Tweak:"
        '
        'btnL2Cache
        '
        Me.btnL2Cache.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnL2Cache.Location = New System.Drawing.Point(141, 306)
        Me.btnL2Cache.Name = "btnL2Cache"
        Me.btnL2Cache.Size = New System.Drawing.Size(81, 24)
        Me.btnL2Cache.TabIndex = 13
        Me.btnL2Cache.Text = "Apply"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(120, 311)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(21, 14)
        Me.Label41.TabIndex = 12
        Me.Label41.Text = "KB"
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(12, 148)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(255, 153)
        Me.Label40.TabIndex = 11
        Me.Label40.Text = "By default, Windows XP disables the L2 cache that present in your mainboard, whic" & _
            "h means the L2 cache will not be used.  By enabling this tweak, you can instruct" & _
            " Windows XP to use the L2 Cache which is available in the mainboard so you will" & _
            " gain some performance here.  You need to consult your mainboard manual to see " & _
            "how much cache is available, usually 512 KB.  Once you have it, just type it in " & _
            "the textbox and hit ""Apply"" then reboot."
        '
        'txtL2Cache
        '
        Me.txtL2Cache.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtL2Cache.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL2Cache.Location = New System.Drawing.Point(16, 309)
        Me.txtL2Cache.Name = "txtL2Cache"
        Me.txtL2Cache.Size = New System.Drawing.Size(103, 21)
        Me.txtL2Cache.TabIndex = 10
        Me.txtL2Cache.Text = ""
        Me.txtL2Cache.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMP3
        '
        Me.chkMP3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMP3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMP3.Location = New System.Drawing.Point(13, 116)
        Me.chkMP3.Name = "chkMP3"
        Me.chkMP3.Size = New System.Drawing.Size(232, 22)
        Me.chkMP3.TabIndex = 9
        Me.chkMP3.Text = "Enable high quality MP3 making."
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(11, 26)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(254, 90)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = "As we all know, Windows XP does not support the feature of making MP3 since Windo" & _
            "ws Media Player came and took over.  You can still make MP3s by simply check the" & _
            " box below to enable making MP3 in high quality."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkNoFileType, Me.chkNoLastLogon, Me.chkNoStartmenu, Me.chkLowDisc, Me.chkDiskAlloc, Me.chkThumbNail, Me.trkTransTB, Me.chkRunTask, Me.chkShowHelp, Me.chkHideDoc, Me.Label47, Me.chkAutoRun, Me.Label46, Me.Label45, Me.Label44, Me.Label42})
        Me.GroupBox1.Location = New System.Drawing.Point(4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(424, 387)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'chkNoFileType
        '
        Me.chkNoFileType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoFileType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoFileType.Location = New System.Drawing.Point(30, 337)
        Me.chkNoFileType.Name = "chkNoFileType"
        Me.chkNoFileType.Size = New System.Drawing.Size(371, 17)
        Me.chkNoFileType.TabIndex = 41
        Me.chkNoFileType.Text = "Disable change file type in Explorer (good for security)"
        Me.chkNoFileType.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chkNoLastLogon
        '
        Me.chkNoLastLogon.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoLastLogon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoLastLogon.Location = New System.Drawing.Point(30, 319)
        Me.chkNoLastLogon.Name = "chkNoLastLogon"
        Me.chkNoLastLogon.Size = New System.Drawing.Size(371, 16)
        Me.chkNoLastLogon.TabIndex = 40
        Me.chkNoLastLogon.Text = "Don't display last logon user (good for security)"
        Me.chkNoLastLogon.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chkNoStartmenu
        '
        Me.chkNoStartmenu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoStartmenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoStartmenu.Location = New System.Drawing.Point(30, 299)
        Me.chkNoStartmenu.Name = "chkNoStartmenu"
        Me.chkNoStartmenu.Size = New System.Drawing.Size(371, 16)
        Me.chkNoStartmenu.TabIndex = 39
        Me.chkNoStartmenu.Text = "Disable right-click on Start Menu (Users can't make changes)"
        Me.chkNoStartmenu.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chkLowDisc
        '
        Me.chkLowDisc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkLowDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLowDisc.Location = New System.Drawing.Point(30, 277)
        Me.chkLowDisc.Name = "chkLowDisc"
        Me.chkLowDisc.Size = New System.Drawing.Size(371, 17)
        Me.chkLowDisc.TabIndex = 38
        Me.chkLowDisc.Text = "Disable Low Disk Space Warning (really annoying)"
        Me.chkLowDisc.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chkDiskAlloc
        '
        Me.chkDiskAlloc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDiskAlloc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiskAlloc.Location = New System.Drawing.Point(30, 258)
        Me.chkDiskAlloc.Name = "chkDiskAlloc"
        Me.chkDiskAlloc.Size = New System.Drawing.Size(371, 17)
        Me.chkDiskAlloc.TabIndex = 37
        Me.chkDiskAlloc.Text = "Optimize hard-disk allocation.  (Good for large Hard-Disk)"
        Me.chkDiskAlloc.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chkThumbNail
        '
        Me.chkThumbNail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkThumbNail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkThumbNail.Location = New System.Drawing.Point(30, 237)
        Me.chkThumbNail.Name = "chkThumbNail"
        Me.chkThumbNail.Size = New System.Drawing.Size(380, 18)
        Me.chkThumbNail.TabIndex = 36
        Me.chkThumbNail.Text = "Disable Thumb nail cache in Explorer (Browse your system faster)"
        Me.chkThumbNail.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'trkTransTB
        '
        Me.trkTransTB.Location = New System.Drawing.Point(29, 76)
        Me.trkTransTB.Maximum = 255
        Me.trkTransTB.Minimum = 1
        Me.trkTransTB.Name = "trkTransTB"
        Me.trkTransTB.Size = New System.Drawing.Size(362, 45)
        Me.trkTransTB.TabIndex = 35
        Me.trkTransTB.TickFrequency = 11
        Me.trkTransTB.Value = 255
        '
        'chkRunTask
        '
        Me.chkRunTask.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRunTask.Location = New System.Drawing.Point(34, 116)
        Me.chkRunTask.Name = "chkRunTask"
        Me.chkRunTask.Size = New System.Drawing.Size(353, 27)
        Me.chkRunTask.TabIndex = 33
        Me.chkRunTask.Text = "Run this when windows startup!"
        '
        'chkShowHelp
        '
        Me.chkShowHelp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkShowHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowHelp.Location = New System.Drawing.Point(30, 219)
        Me.chkShowHelp.Name = "chkShowHelp"
        Me.chkShowHelp.Size = New System.Drawing.Size(380, 17)
        Me.chkShowHelp.TabIndex = 29
        Me.chkShowHelp.Text = "Show Help + Support in Start Menu. (Check to enable)"
        Me.chkShowHelp.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chkHideDoc
        '
        Me.chkHideDoc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkHideDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHideDoc.Location = New System.Drawing.Point(30, 200)
        Me.chkHideDoc.Name = "chkHideDoc"
        Me.chkHideDoc.Size = New System.Drawing.Size(368, 16)
        Me.chkHideDoc.TabIndex = 31
        Me.chkHideDoc.Text = "Show Documents in Start Menu. (Check to enable)"
        Me.chkHideDoc.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(29, 140)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(387, 35)
        Me.Label47.TabIndex = 23
        Me.Label47.Text = "If you want to disable/enable autorun on CD-ROM when they are inserted into your " & _
            "CD-ROM Drive.  Select the option below."
        '
        'chkAutoRun
        '
        Me.chkAutoRun.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoRun.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoRun.Location = New System.Drawing.Point(30, 180)
        Me.chkAutoRun.Name = "chkAutoRun"
        Me.chkAutoRun.Size = New System.Drawing.Size(378, 17)
        Me.chkAutoRun.TabIndex = 32
        Me.chkAutoRun.Text = "Auto play CD-ROM upon insert. (check to enable)"
        Me.chkAutoRun.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(298, 60)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(92, 17)
        Me.Label46.TabIndex = 27
        Me.Label46.Text = "Least transparent"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(38, 60)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(92, 17)
        Me.Label45.TabIndex = 28
        Me.Label45.Text = "Most transparent"
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(35, 36)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(357, 23)
        Me.Label44.TabIndex = 24
        Me.Label44.Text = "Make windows taskbar and Start Menu transparent."
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(14, 13)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(369, 23)
        Me.Label42.TabIndex = 25
        Me.Label42.Text = "The followings are tweaks available for Windows Explorer."
        '
        'tbMisc
        '
        Me.tbMisc.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel5, Me.Panel4, Me.Panel2})
        Me.tbMisc.ImageIndex = 12
        Me.tbMisc.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.tbMisc.Location = New System.Drawing.Point(4, 26)
        Me.tbMisc.Name = "tbMisc"
        Me.tbMisc.Size = New System.Drawing.Size(718, 391)
        Me.tbMisc.TabIndex = 6
        Me.tbMisc.Text = "Misc."
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkClearDoc, Me.Label65, Me.chkNoDocs, Me.Label64, Me.Label63})
        Me.Panel5.Location = New System.Drawing.Point(10, 202)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(432, 171)
        Me.Panel5.TabIndex = 10
        '
        'chkClearDoc
        '
        Me.chkClearDoc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkClearDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClearDoc.Location = New System.Drawing.Point(14, 135)
        Me.chkClearDoc.Name = "chkClearDoc"
        Me.chkClearDoc.Size = New System.Drawing.Size(273, 18)
        Me.chkClearDoc.TabIndex = 4
        Me.chkClearDoc.Text = "Clear recent documents on exit!!"
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(12, 104)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(406, 30)
        Me.Label65.TabIndex = 3
        Me.Label65.Text = "If you want to be sure just enable this tweak to clear all the recent accessed do" & _
            "cuments when you exit windows."
        '
        'chkNoDocs
        '
        Me.chkNoDocs.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoDocs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoDocs.Location = New System.Drawing.Point(15, 83)
        Me.chkNoDocs.Name = "chkNoDocs"
        Me.chkNoDocs.Size = New System.Drawing.Size(273, 18)
        Me.chkNoDocs.TabIndex = 4
        Me.chkNoDocs.Text = "Do not add documents to Recent Documents."
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(14, 34)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(406, 47)
        Me.Label64.TabIndex = 3
        Me.Label64.Text = "If you do not want other users to know what documents you opened, enable this twe" & _
            "ak to NOT add any documents you accessed to the Recent Documents on Start Menu. " & _
            "(Good for security purposes)"
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(11, 8)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(252, 22)
        Me.Label63.TabIndex = 2
        Me.Label63.Text = "The followings are misc. tweak:"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtIEPic, Me.Label61, Me.btnIEURL, Me.btnIEPic, Me.Label59, Me.btnIEApply, Me.txtIETitle, Me.Label62})
        Me.Panel4.Location = New System.Drawing.Point(10, 11)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(432, 185)
        Me.Panel4.TabIndex = 9
        '
        'txtIEPic
        '
        Me.txtIEPic.BackColor = System.Drawing.Color.White
        Me.txtIEPic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIEPic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIEPic.Location = New System.Drawing.Point(13, 64)
        Me.txtIEPic.Name = "txtIEPic"
        Me.txtIEPic.Size = New System.Drawing.Size(303, 21)
        Me.txtIEPic.TabIndex = 6
        Me.txtIEPic.Text = ""
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(12, 45)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(348, 17)
        Me.Label61.TabIndex = 2
        Me.Label61.Text = "Change IE toolbar picture: (leave the boxes empty  to reset)"
        '
        'btnIEURL
        '
        Me.btnIEURL.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.btnIEURL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnIEURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIEURL.Location = New System.Drawing.Point(144, 144)
        Me.btnIEURL.Name = "btnIEURL"
        Me.btnIEURL.Size = New System.Drawing.Size(171, 23)
        Me.btnIEURL.TabIndex = 5
        Me.btnIEURL.Text = "Clear Recent Typed URLs"
        '
        'btnIEPic
        '
        Me.btnIEPic.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.btnIEPic.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnIEPic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIEPic.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIEPic.Location = New System.Drawing.Point(324, 64)
        Me.btnIEPic.Name = "btnIEPic"
        Me.btnIEPic.Size = New System.Drawing.Size(77, 23)
        Me.btnIEPic.TabIndex = 5
        Me.btnIEPic.Text = "&Browse..."
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(11, 12)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(316, 22)
        Me.Label59.TabIndex = 2
        Me.Label59.Text = "The followings are Internet Explorer Tweak:"
        '
        'btnIEApply
        '
        Me.btnIEApply.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.btnIEApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnIEApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIEApply.Location = New System.Drawing.Point(15, 144)
        Me.btnIEApply.Name = "btnIEApply"
        Me.btnIEApply.Size = New System.Drawing.Size(112, 23)
        Me.btnIEApply.TabIndex = 5
        Me.btnIEApply.Text = "&Apply IE Tweaks"
        '
        'txtIETitle
        '
        Me.txtIETitle.BackColor = System.Drawing.Color.White
        Me.txtIETitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIETitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIETitle.Location = New System.Drawing.Point(13, 113)
        Me.txtIETitle.Name = "txtIETitle"
        Me.txtIETitle.Size = New System.Drawing.Size(303, 21)
        Me.txtIETitle.TabIndex = 6
        Me.txtIETitle.Text = ""
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(13, 94)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(321, 21)
        Me.Label62.TabIndex = 2
        Me.Label62.Text = "Change IE Windows title: (Ex: My Browser)"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.cboAPM, Me.Label35, Me.dtShutdown, Me.Label34, Me.cboMinute, Me.Label33, Me.cboHour, Me.btnStop, Me.optRestart, Me.optLogOff, Me.optShutdown, Me.btnStart, Me.Label32, Me.lblActionTime, Me.Label31, Me.lblClock, Me.Label30, Me.Label28})
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(448, 11)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(262, 363)
        Me.Panel2.TabIndex = 2
        '
        'cboAPM
        '
        Me.cboAPM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAPM.Items.AddRange(New Object() {"AM", "PM"})
        Me.cboAPM.Location = New System.Drawing.Point(200, 95)
        Me.cboAPM.Name = "cboAPM"
        Me.cboAPM.Size = New System.Drawing.Size(48, 23)
        Me.cboAPM.TabIndex = 23
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(18, 72)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(30, 14)
        Me.Label35.TabIndex = 22
        Me.Label35.Text = "Day:"
        '
        'dtShutdown
        '
        Me.dtShutdown.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtShutdown.Location = New System.Drawing.Point(55, 70)
        Me.dtShutdown.Name = "dtShutdown"
        Me.dtShutdown.Size = New System.Drawing.Size(193, 21)
        Me.dtShutdown.TabIndex = 21
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(115, 97)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(31, 14)
        Me.Label34.TabIndex = 20
        Me.Label34.Text = "Min.:"
        '
        'cboMinute
        '
        Me.cboMinute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMinute.Location = New System.Drawing.Point(145, 95)
        Me.cboMinute.Name = "cboMinute"
        Me.cboMinute.Size = New System.Drawing.Size(48, 23)
        Me.cboMinute.TabIndex = 19
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(16, 97)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(35, 14)
        Me.Label33.TabIndex = 18
        Me.Label33.Text = "Hour:"
        '
        'cboHour
        '
        Me.cboHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHour.Location = New System.Drawing.Point(54, 95)
        Me.cboHour.Name = "cboHour"
        Me.cboHour.Size = New System.Drawing.Size(55, 23)
        Me.cboHour.TabIndex = 17
        '
        'btnStop
        '
        Me.btnStop.Enabled = False
        Me.btnStop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Location = New System.Drawing.Point(132, 259)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(109, 27)
        Me.btnStop.TabIndex = 16
        Me.btnStop.Text = "Stop Countdown!"
        '
        'optRestart
        '
        Me.optRestart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optRestart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRestart.Location = New System.Drawing.Point(19, 224)
        Me.optRestart.Name = "optRestart"
        Me.optRestart.TabIndex = 15
        Me.optRestart.Text = "Restart"
        '
        'optLogOff
        '
        Me.optLogOff.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optLogOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLogOff.Location = New System.Drawing.Point(19, 200)
        Me.optLogOff.Name = "optLogOff"
        Me.optLogOff.TabIndex = 14
        Me.optLogOff.Text = "Log Off"
        '
        'optShutdown
        '
        Me.optShutdown.Checked = True
        Me.optShutdown.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optShutdown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optShutdown.Location = New System.Drawing.Point(18, 178)
        Me.optShutdown.Name = "optShutdown"
        Me.optShutdown.Size = New System.Drawing.Size(156, 24)
        Me.optShutdown.TabIndex = 13
        Me.optShutdown.TabStop = True
        Me.optShutdown.Text = "Shutdown (Power Off)"
        '
        'btnStart
        '
        Me.btnStart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Location = New System.Drawing.Point(15, 259)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(109, 27)
        Me.btnStart.TabIndex = 12
        Me.btnStart.Text = "Start Countdown!"
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(17, 148)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(60, 27)
        Me.Label32.TabIndex = 10
        Me.Label32.Text = "Perform action at:"
        '
        'lblActionTime
        '
        Me.lblActionTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblActionTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActionTime.ForeColor = System.Drawing.Color.Red
        Me.lblActionTime.Location = New System.Drawing.Point(78, 156)
        Me.lblActionTime.Name = "lblActionTime"
        Me.lblActionTime.Size = New System.Drawing.Size(173, 15)
        Me.lblActionTime.TabIndex = 9
        Me.lblActionTime.Text = "Label31"
        Me.lblActionTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(18, 126)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(52, 13)
        Me.Label31.TabIndex = 8
        Me.Label31.Text = "It is now:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblClock
        '
        Me.lblClock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClock.ForeColor = System.Drawing.Color.Blue
        Me.lblClock.Location = New System.Drawing.Point(78, 126)
        Me.lblClock.Name = "lblClock"
        Me.lblClock.Size = New System.Drawing.Size(173, 15)
        Me.lblClock.TabIndex = 6
        Me.lblClock.Text = "Label31"
        Me.lblClock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(13, 35)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(227, 30)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "Please input the time you want to perform the action"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(10, 9)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(219, 22)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Automatic Shutdown Timer:"
        '
        'tbStartMenu
        '
        Me.tbStartMenu.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox6, Me.GroupBox5})
        Me.tbStartMenu.ImageIndex = 12
        Me.tbStartMenu.Location = New System.Drawing.Point(4, 26)
        Me.tbStartMenu.Name = "tbStartMenu"
        Me.tbStartMenu.Size = New System.Drawing.Size(718, 391)
        Me.tbStartMenu.TabIndex = 7
        Me.tbStartMenu.Text = "Start menu"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnRestore, Me.btnStartSave, Me.trkSpeed, Me.Label29, Me.Label25, Me.Label23})
        Me.GroupBox6.Location = New System.Drawing.Point(385, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(329, 387)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Start Menu:"
        '
        'btnRestore
        '
        Me.btnRestore.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.btnRestore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRestore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRestore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRestore.Location = New System.Drawing.Point(157, 158)
        Me.btnRestore.Name = "btnRestore"
        Me.btnRestore.Size = New System.Drawing.Size(120, 31)
        Me.btnRestore.TabIndex = 15
        Me.btnRestore.Text = "Restore Default"
        '
        'btnStartSave
        '
        Me.btnStartSave.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.btnStartSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnStartSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStartSave.Location = New System.Drawing.Point(29, 158)
        Me.btnStartSave.Name = "btnStartSave"
        Me.btnStartSave.Size = New System.Drawing.Size(109, 30)
        Me.btnStartSave.TabIndex = 16
        Me.btnStartSave.Text = "Save Changes..."
        '
        'trkSpeed
        '
        Me.trkSpeed.LargeChange = 9000
        Me.trkSpeed.Location = New System.Drawing.Point(19, 112)
        Me.trkSpeed.Maximum = 65534
        Me.trkSpeed.Name = "trkSpeed"
        Me.trkSpeed.Size = New System.Drawing.Size(295, 45)
        Me.trkSpeed.SmallChange = 10
        Me.trkSpeed.TabIndex = 14
        Me.trkSpeed.TickFrequency = 3000
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(265, 91)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(48, 14)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "Slowest"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(16, 89)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 14)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "Fastest"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(14, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(301, 65)
        Me.Label23.TabIndex = 11
        Me.Label23.Text = "You can adjust the speed of your start menu by using the following tweak.  Simply " & _
            "slide the indicator to the direction desire.  Click on Restore Default to go bac" & _
            "k to default value."
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkFlash, Me.btnOwnApply, Me.Label57, Me.txtOwnOrg, Me.Label56, Me.txtOwnName, Me.Label55, Me.btnFlashApply, Me.Label54, Me.numFlash, Me.optFlashTimes, Me.optFlash, Me.Label50})
        Me.GroupBox5.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(377, 387)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'chkFlash
        '
        Me.chkFlash.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFlash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFlash.Location = New System.Drawing.Point(17, 55)
        Me.chkFlash.Name = "chkFlash"
        Me.chkFlash.Size = New System.Drawing.Size(261, 24)
        Me.chkFlash.TabIndex = 38
        Me.chkFlash.Text = "Prevent Windows stealing focus:"
        '
        'btnOwnApply
        '
        Me.btnOwnApply.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.btnOwnApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOwnApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOwnApply.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnOwnApply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOwnApply.Location = New System.Drawing.Point(11, 312)
        Me.btnOwnApply.Name = "btnOwnApply"
        Me.btnOwnApply.Size = New System.Drawing.Size(159, 25)
        Me.btnOwnApply.TabIndex = 34
        Me.btnOwnApply.Text = "Change Now!"
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(13, 256)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(212, 20)
        Me.Label57.TabIndex = 30
        Me.Label57.Text = "Owner's Organization:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtOwnOrg
        '
        Me.txtOwnOrg.BackColor = System.Drawing.Color.White
        Me.txtOwnOrg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOwnOrg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOwnOrg.ForeColor = System.Drawing.Color.DarkGreen
        Me.txtOwnOrg.Location = New System.Drawing.Point(13, 280)
        Me.txtOwnOrg.Name = "txtOwnOrg"
        Me.txtOwnOrg.Size = New System.Drawing.Size(319, 22)
        Me.txtOwnOrg.TabIndex = 36
        Me.txtOwnOrg.Text = ""
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(14, 208)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(212, 14)
        Me.Label56.TabIndex = 27
        Me.Label56.Text = "Owner's Name:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtOwnName
        '
        Me.txtOwnName.BackColor = System.Drawing.Color.White
        Me.txtOwnName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOwnName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOwnName.ForeColor = System.Drawing.Color.DarkGreen
        Me.txtOwnName.Location = New System.Drawing.Point(14, 224)
        Me.txtOwnName.Name = "txtOwnName"
        Me.txtOwnName.Size = New System.Drawing.Size(319, 22)
        Me.txtOwnName.TabIndex = 37
        Me.txtOwnName.Text = ""
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(12, 147)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(327, 57)
        Me.Label55.TabIndex = 26
        Me.Label55.Text = "The following tweak will help you change the Registration Information when you fi" & _
            "rst installed your windows XP.  Example:  Registered to:  Somebody Orginization:" & _
            " Home.  You can change these settings."
        '
        'btnFlashApply
        '
        Me.btnFlashApply.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.btnFlashApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFlashApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlashApply.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnFlashApply.Location = New System.Drawing.Point(237, 107)
        Me.btnFlashApply.Name = "btnFlashApply"
        Me.btnFlashApply.Size = New System.Drawing.Size(96, 25)
        Me.btnFlashApply.TabIndex = 35
        Me.btnFlashApply.Text = "Apply Now!"
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(182, 111)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(44, 20)
        Me.Label54.TabIndex = 29
        Me.Label54.Text = "times."
        '
        'numFlash
        '
        Me.numFlash.Location = New System.Drawing.Point(123, 110)
        Me.numFlash.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numFlash.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numFlash.Name = "numFlash"
        Me.numFlash.Size = New System.Drawing.Size(54, 20)
        Me.numFlash.TabIndex = 33
        Me.numFlash.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optFlashTimes
        '
        Me.optFlashTimes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlashTimes.Location = New System.Drawing.Point(18, 106)
        Me.optFlashTimes.Name = "optFlashTimes"
        Me.optFlashTimes.TabIndex = 31
        Me.optFlashTimes.Text = "Flash taskbar"
        '
        'optFlash
        '
        Me.optFlash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlash.Location = New System.Drawing.Point(18, 80)
        Me.optFlash.Name = "optFlash"
        Me.optFlash.Size = New System.Drawing.Size(177, 24)
        Me.optFlash.TabIndex = 32
        Me.optFlash.Text = "Flash until I click on it!"
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(10, 18)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(342, 38)
        Me.Label50.TabIndex = 28
        Me.Label50.Text = "The following are misc. tweaks.  These tweaks help you in the appearance of your " & _
            "windows."
        '
        'tbStartup
        '
        Me.tbStartup.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1, Me.Label11})
        Me.tbStartup.ImageIndex = 3
        Me.tbStartup.Location = New System.Drawing.Point(4, 26)
        Me.tbStartup.Name = "tbStartup"
        Me.tbStartup.Size = New System.Drawing.Size(718, 391)
        Me.tbStartup.TabIndex = 2
        Me.tbStartup.Text = "Startup"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label18, Me.Label17, Me.Label16, Me.Label15, Me.Label14, Me.Label13, Me.Label10, Me.Label9})
        Me.Panel1.Location = New System.Drawing.Point(11, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(695, 337)
        Me.Panel1.TabIndex = 10
        '
        'Label18
        '
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Purple
        Me.Label18.Location = New System.Drawing.Point(13, 191)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(388, 28)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "8.  You might have to reboot for changes to take effect."
        '
        'Label17
        '
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Purple
        Me.Label17.Location = New System.Drawing.Point(13, 154)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(668, 37)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "7.  Go to the Hardware tab under your System Properties window.  Click on Device " & _
            "manager, find your IDE, ATA/ATPI Controllers.  Choose None for any available dev" & _
            "ice.  This will decrease Windows boot time."
        '
        'Label16
        '
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Purple
        Me.Label16.Location = New System.Drawing.Point(13, 134)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(388, 21)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "6.  You might want to turn of Error Reporting feature also."
        '
        'Label15
        '
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Purple
        Me.Label15.Location = New System.Drawing.Point(13, 99)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(664, 36)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "5.  Go to Advanced tab, select ""Settings"" from Performance.  In here choose one " & _
            "of the Visual Settings that fits you.  Then select the ""Advanced"" tab.  Select " & _
            """Background Services"" for the Processor Scheduling.  Then click OK."
        '
        'Label14
        '
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Purple
        Me.Label14.Location = New System.Drawing.Point(13, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(634, 19)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "4.  Go to Automatic Updates tab and choose the last option to turn off Automatic " & _
            "Updates."
        '
        'Label13
        '
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Purple
        Me.Label13.Location = New System.Drawing.Point(13, 60)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(646, 17)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "3.  Go to System Restore tab, and turn of System Restore (do this if you do not p" & _
            "lan to set a restore point for your system)"
        '
        'Label10
        '
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.Location = New System.Drawing.Point(13, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(229, 14)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "2.  Go to Properties."
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.Location = New System.Drawing.Point(13, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(229, 14)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "1.  Go to My Computer and right click."
        '
        'Label11
        '
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(11, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(689, 20)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "You might gain some faster boot time by performing  the following steps:"
        '
        'tbEFX
        '
        Me.tbEFX.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox8, Me.fraEFX})
        Me.tbEFX.ImageIndex = 7
        Me.tbEFX.Location = New System.Drawing.Point(4, 26)
        Me.tbEFX.Name = "tbEFX"
        Me.tbEFX.Size = New System.Drawing.Size(718, 391)
        Me.tbEFX.TabIndex = 9
        Me.tbEFX.Text = "Enhance FX"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkEFX, Me.Label3, Me.Label12, Me.Label24, Me.nmTLevel})
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox8.Location = New System.Drawing.Point(0, 306)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(718, 85)
        Me.GroupBox8.TabIndex = 16
        Me.GroupBox8.TabStop = False
        '
        'chkEFX
        '
        Me.chkEFX.Checked = True
        Me.chkEFX.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEFX.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEFX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEFX.Location = New System.Drawing.Point(280, 36)
        Me.chkEFX.Name = "chkEFX"
        Me.chkEFX.Size = New System.Drawing.Size(426, 27)
        Me.chkEFX.TabIndex = 19
        Me.chkEFX.Text = "Check to disable this feature , uncheck to enable this feature."
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(87, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 15)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "255 = Least (Opaque)"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(100, 41)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(129, 15)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "0 = Most (Invisible)"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(20, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(209, 17)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "Select the amount of transparency:"
        '
        'nmTLevel
        '
        Me.nmTLevel.Location = New System.Drawing.Point(26, 48)
        Me.nmTLevel.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nmTLevel.Name = "nmTLevel"
        Me.nmTLevel.Size = New System.Drawing.Size(48, 20)
        Me.nmTLevel.TabIndex = 15
        Me.nmTLevel.Value = New Decimal(New Integer() {155, 0, 0, 0})
        '
        'fraEFX
        '
        Me.fraEFX.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkCalc, Me.chkXcel, Me.chkmIRC, Me.chkPEdit, Me.chkMSWord, Me.chkStartMenu, Me.chkCP, Me.chkOE, Me.chkOL, Me.chkNotepad, Me.chkWM, Me.chkWE, Me.Label4, Me.chkIE})
        Me.fraEFX.Enabled = False
        Me.fraEFX.Location = New System.Drawing.Point(2, 2)
        Me.fraEFX.Name = "fraEFX"
        Me.fraEFX.Size = New System.Drawing.Size(713, 305)
        Me.fraEFX.TabIndex = 1
        Me.fraEFX.TabStop = False
        '
        'chkCalc
        '
        Me.chkCalc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalc.Location = New System.Drawing.Point(65, 156)
        Me.chkCalc.Name = "chkCalc"
        Me.chkCalc.Size = New System.Drawing.Size(127, 21)
        Me.chkCalc.TabIndex = 9
        Me.chkCalc.Text = "Calculator"
        '
        'chkXcel
        '
        Me.chkXcel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkXcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkXcel.Location = New System.Drawing.Point(402, 135)
        Me.chkXcel.Name = "chkXcel"
        Me.chkXcel.Size = New System.Drawing.Size(127, 24)
        Me.chkXcel.TabIndex = 9
        Me.chkXcel.Text = "Microsoft Excel"
        '
        'chkmIRC
        '
        Me.chkmIRC.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkmIRC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkmIRC.Location = New System.Drawing.Point(251, 136)
        Me.chkmIRC.Name = "chkmIRC"
        Me.chkmIRC.Size = New System.Drawing.Size(127, 23)
        Me.chkmIRC.TabIndex = 9
        Me.chkmIRC.Text = "mIRC"
        '
        'chkPEdit
        '
        Me.chkPEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPEdit.Location = New System.Drawing.Point(65, 134)
        Me.chkPEdit.Name = "chkPEdit"
        Me.chkPEdit.Size = New System.Drawing.Size(127, 21)
        Me.chkPEdit.TabIndex = 9
        Me.chkPEdit.Text = "Photo Editor"
        '
        'chkMSWord
        '
        Me.chkMSWord.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMSWord.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMSWord.Location = New System.Drawing.Point(401, 112)
        Me.chkMSWord.Name = "chkMSWord"
        Me.chkMSWord.Size = New System.Drawing.Size(127, 21)
        Me.chkMSWord.TabIndex = 9
        Me.chkMSWord.Text = "Microsoft Word"
        '
        'chkStartMenu
        '
        Me.chkStartMenu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStartMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStartMenu.Location = New System.Drawing.Point(401, 85)
        Me.chkStartMenu.Name = "chkStartMenu"
        Me.chkStartMenu.Size = New System.Drawing.Size(127, 21)
        Me.chkStartMenu.TabIndex = 9
        Me.chkStartMenu.Text = "Start Menu"
        '
        'chkCP
        '
        Me.chkCP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCP.Location = New System.Drawing.Point(400, 59)
        Me.chkCP.Name = "chkCP"
        Me.chkCP.Size = New System.Drawing.Size(127, 21)
        Me.chkCP.TabIndex = 9
        Me.chkCP.Text = "Control Panel"
        '
        'chkOE
        '
        Me.chkOE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkOE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOE.Location = New System.Drawing.Point(250, 111)
        Me.chkOE.Name = "chkOE"
        Me.chkOE.Size = New System.Drawing.Size(127, 21)
        Me.chkOE.TabIndex = 9
        Me.chkOE.Text = "Outlook Express"
        '
        'chkOL
        '
        Me.chkOL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkOL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOL.Location = New System.Drawing.Point(249, 87)
        Me.chkOL.Name = "chkOL"
        Me.chkOL.Size = New System.Drawing.Size(127, 21)
        Me.chkOL.TabIndex = 9
        Me.chkOL.Text = "Microsoft Outlook"
        '
        'chkNotepad
        '
        Me.chkNotepad.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNotepad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNotepad.Location = New System.Drawing.Point(249, 61)
        Me.chkNotepad.Name = "chkNotepad"
        Me.chkNotepad.Size = New System.Drawing.Size(127, 21)
        Me.chkNotepad.TabIndex = 9
        Me.chkNotepad.Text = "Notepad"
        '
        'chkWM
        '
        Me.chkWM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkWM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWM.Location = New System.Drawing.Point(65, 110)
        Me.chkWM.Name = "chkWM"
        Me.chkWM.Size = New System.Drawing.Size(127, 21)
        Me.chkWM.TabIndex = 9
        Me.chkWM.Text = "Media Player"
        '
        'chkWE
        '
        Me.chkWE.Checked = True
        Me.chkWE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkWE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWE.Location = New System.Drawing.Point(65, 85)
        Me.chkWE.Name = "chkWE"
        Me.chkWE.Size = New System.Drawing.Size(131, 21)
        Me.chkWE.TabIndex = 9
        Me.chkWE.Text = "Windows Explorer"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(28, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(326, 19)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Select the following windows to set their transparency:"
        '
        'chkIE
        '
        Me.chkIE.Checked = True
        Me.chkIE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIE.Location = New System.Drawing.Point(65, 60)
        Me.chkIE.Name = "chkIE"
        Me.chkIE.Size = New System.Drawing.Size(127, 21)
        Me.chkIE.TabIndex = 9
        Me.chkIE.Text = "Internet Explorer"
        '
        'tbInternet
        '
        Me.tbInternet.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel3, Me.Label26})
        Me.tbInternet.ImageIndex = 10
        Me.tbInternet.Location = New System.Drawing.Point(4, 26)
        Me.tbInternet.Name = "tbInternet"
        Me.tbInternet.Size = New System.Drawing.Size(718, 391)
        Me.tbInternet.TabIndex = 5
        Me.tbInternet.Text = "Internet"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.lnkCablenut, Me.lnkTweakTest, Me.lnkSpeedguide})
        Me.Panel3.Location = New System.Drawing.Point(15, 78)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(678, 305)
        Me.Panel3.TabIndex = 11
        '
        'lnkCablenut
        '
        Me.lnkCablenut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCablenut.Location = New System.Drawing.Point(16, 24)
        Me.lnkCablenut.Name = "lnkCablenut"
        Me.lnkCablenut.Size = New System.Drawing.Size(416, 24)
        Me.lnkCablenut.TabIndex = 8
        Me.lnkCablenut.TabStop = True
        Me.lnkCablenut.Text = "Click here to download Cablenut Broadband Tweak software."
        Me.lnkCablenut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkTweakTest
        '
        Me.lnkTweakTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkTweakTest.Location = New System.Drawing.Point(16, 84)
        Me.lnkTweakTest.Name = "lnkTweakTest"
        Me.lnkTweakTest.Size = New System.Drawing.Size(408, 24)
        Me.lnkTweakTest.TabIndex = 8
        Me.lnkTweakTest.TabStop = True
        Me.lnkTweakTest.Text = "Click here to measure your speed before and after tweak."
        Me.lnkTweakTest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkSpeedguide
        '
        Me.lnkSpeedguide.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkSpeedguide.Location = New System.Drawing.Point(16, 51)
        Me.lnkSpeedguide.Name = "lnkSpeedguide"
        Me.lnkSpeedguide.Size = New System.Drawing.Size(623, 30)
        Me.lnkSpeedguide.TabIndex = 8
        Me.lnkSpeedguide.TabStop = True
        Me.lnkSpeedguide.Text = "Click here to find out more information on Broadband tweak and discuss with other" & _
            " users."
        Me.lnkSpeedguide.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(15, 12)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(690, 65)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "Internet broadband tweak is somewhat a complicated process.  The tweak varies on e" & _
            "ach and every PC, therefore, the end-users must experiment the tweak for themsel" & _
            "ves to look for a best tweak that matches their systems.   The following links w" & _
            "ill get you to the download of the tweak software and so as the resources to do " & _
            "some research.  If tweak is carried out correctly, you can tremendously increase" & _
            " your download speed and notice the difference for yourselve."
        '
        'tbPrograms
        '
        Me.tbPrograms.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox7})
        Me.tbPrograms.ImageIndex = 5
        Me.tbPrograms.Location = New System.Drawing.Point(4, 26)
        Me.tbPrograms.Name = "tbPrograms"
        Me.tbPrograms.Size = New System.Drawing.Size(718, 391)
        Me.tbPrograms.TabIndex = 3
        Me.tbPrograms.Text = "Programs"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkIOPageLimit, Me.lblIOPageLimit, Me.fraVSXP, Me.btnSave, Me.Label22, Me.numEndTOut, Me.Label21, Me.chkAEndTask, Me.Label20, Me.chkAReboot, Me.Label19})
        Me.GroupBox7.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(708, 386)
        Me.GroupBox7.TabIndex = 19
        Me.GroupBox7.TabStop = False
        '
        'chkIOPageLimit
        '
        Me.chkIOPageLimit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIOPageLimit.Location = New System.Drawing.Point(13, 209)
        Me.chkIOPageLimit.Name = "chkIOPageLimit"
        Me.chkIOPageLimit.Size = New System.Drawing.Size(143, 18)
        Me.chkIOPageLimit.TabIndex = 30
        Me.chkIOPageLimit.Text = "Optimize RAM!"
        '
        'lblIOPageLimit
        '
        Me.lblIOPageLimit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblIOPageLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIOPageLimit.Location = New System.Drawing.Point(13, 185)
        Me.lblIOPageLimit.Name = "lblIOPageLimit"
        Me.lblIOPageLimit.Size = New System.Drawing.Size(681, 21)
        Me.lblIOPageLimit.TabIndex = 29
        Me.lblIOPageLimit.Text = "You have ... MB of RAM available.  You should  use the RAM optimization."
        '
        'fraVSXP
        '
        Me.fraVSXP.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdUndoVS, Me.Label27, Me.btnPreview, Me.btnBrowse, Me.Label2, Me.txtVSPath, Me.btnVSApply, Me.Label1})
        Me.fraVSXP.Location = New System.Drawing.Point(13, 235)
        Me.fraVSXP.Name = "fraVSXP"
        Me.fraVSXP.Size = New System.Drawing.Size(681, 147)
        Me.fraVSXP.TabIndex = 27
        Me.fraVSXP.TabStop = False
        Me.fraVSXP.Text = "XP Visual Style:"
        '
        'cmdUndoVS
        '
        Me.cmdUndoVS.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdUndoVS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUndoVS.Location = New System.Drawing.Point(223, 98)
        Me.cmdUndoVS.Name = "cmdUndoVS"
        Me.cmdUndoVS.Size = New System.Drawing.Size(147, 23)
        Me.cmdUndoVS.TabIndex = 10
        Me.cmdUndoVS.Text = "Uninstall Visual Style"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(69, 125)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(567, 14)
        Me.Label27.TabIndex = 9
        Me.Label27.Text = "(*) The Visual Style will not work on some applications due to the restriction of " & _
            "current manifest version."
        '
        'btnPreview
        '
        Me.btnPreview.Enabled = False
        Me.btnPreview.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreview.Location = New System.Drawing.Point(143, 98)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(64, 23)
        Me.btnPreview.TabIndex = 8
        Me.btnPreview.Text = "Preview"
        '
        'btnBrowse
        '
        Me.btnBrowse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse.Location = New System.Drawing.Point(406, 69)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.TabIndex = 7
        Me.btnBrowse.Text = "Browse..."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(401, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Please type in the path to the application you want to apply Visual Style XP."
        '
        'txtVSPath
        '
        Me.txtVSPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVSPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVSPath.Location = New System.Drawing.Point(17, 70)
        Me.txtVSPath.Name = "txtVSPath"
        Me.txtVSPath.Size = New System.Drawing.Size(381, 21)
        Me.txtVSPath.TabIndex = 5
        Me.txtVSPath.Text = ""
        '
        'btnVSApply
        '
        Me.btnVSApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVSApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVSApply.Location = New System.Drawing.Point(18, 98)
        Me.btnVSApply.Name = "btnVSApply"
        Me.btnVSApply.Size = New System.Drawing.Size(110, 23)
        Me.btnVSApply.TabIndex = 4
        Me.btnVSApply.Text = "Apply Visual Style"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(657, 30)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "* With XP Visual Style built into Windows XP, you can apply it to any Windows App" & _
            "lications such as mIRC, WSFTP, and etc.  Just simply locate the program files tha" & _
            "t you want to build the XP Style for your application."
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(233, 156)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(118, 26)
        Me.btnSave.TabIndex = 26
        Me.btnSave.Text = "Save Changes..."
        '
        'Label22
        '
        Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label22.Location = New System.Drawing.Point(72, 164)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(168, 15)
        Me.Label22.TabIndex = 25
        Me.Label22.Text = "(This is computed in SECONDS)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'numEndTOut
        '
        Me.numEndTOut.Location = New System.Drawing.Point(16, 160)
        Me.numEndTOut.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.numEndTOut.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numEndTOut.Name = "numEndTOut"
        Me.numEndTOut.Size = New System.Drawing.Size(49, 20)
        Me.numEndTOut.TabIndex = 24
        Me.numEndTOut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(16, 120)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(671, 32)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "You can shorten or lengthen the time it takes to end any crashing programs by usi" & _
            "ng this tweak.  The default setting is 20 seconds."
        '
        'chkAEndTask
        '
        Me.chkAEndTask.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAEndTask.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAEndTask.Location = New System.Drawing.Point(16, 96)
        Me.chkAEndTask.Name = "chkAEndTask"
        Me.chkAEndTask.Size = New System.Drawing.Size(344, 22)
        Me.chkAEndTask.TabIndex = 23
        Me.chkAEndTask.Text = "Enable auto End Task when log off."
        '
        'Label20
        '
        Me.Label20.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(16, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(670, 33)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "When you have crashed programs running and you want to log off.  Windows will give" & _
            " you the option of either End Task, Wait, or Cancel.  If you don't to use those " & _
            "features, simply enable this tweak to auto end crashed programs."
        '
        'chkAReboot
        '
        Me.chkAReboot.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAReboot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAReboot.Location = New System.Drawing.Point(16, 40)
        Me.chkAReboot.Name = "chkAReboot"
        Me.chkAReboot.Size = New System.Drawing.Size(344, 16)
        Me.chkAReboot.TabIndex = 22
        Me.chkAReboot.Text = "Enable auto reboot when system crashes."
        '
        'Label19
        '
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(14, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(676, 38)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "If you are tired of getting the famous Blue Screen Of Death (BSOD) in Windows XP " & _
            "when your computer crashes.  Just enable this tweak then it will automatic reboo" & _
            "t when your system crashes."
        '
        'tbLogin
        '
        Me.tbLogin.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox4, Me.GroupBox3})
        Me.tbLogin.ImageIndex = 2
        Me.tbLogin.Location = New System.Drawing.Point(4, 26)
        Me.tbLogin.Name = "tbLogin"
        Me.tbLogin.Size = New System.Drawing.Size(718, 391)
        Me.tbLogin.TabIndex = 1
        Me.tbLogin.Text = "Login.."
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnLoginApply, Me.txtLoginCaption, Me.optMetal, Me.optBlue, Me.Label5, Me.btnApply, Me.Label8, Me.txtLoginTitle, Me.Label6, Me.Label7})
        Me.GroupBox4.Location = New System.Drawing.Point(7, 212)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(704, 179)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Login Tweak"
        '
        'btnLoginApply
        '
        Me.btnLoginApply.BackColor = System.Drawing.Color.PapayaWhip
        Me.btnLoginApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLoginApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoginApply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLoginApply.Location = New System.Drawing.Point(418, 133)
        Me.btnLoginApply.Name = "btnLoginApply"
        Me.btnLoginApply.Size = New System.Drawing.Size(246, 24)
        Me.btnLoginApply.TabIndex = 21
        Me.btnLoginApply.Text = "Apply Changes.."
        '
        'txtLoginCaption
        '
        Me.txtLoginCaption.BackColor = System.Drawing.Color.White
        Me.txtLoginCaption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLoginCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoginCaption.Location = New System.Drawing.Point(12, 131)
        Me.txtLoginCaption.Name = "txtLoginCaption"
        Me.txtLoginCaption.Size = New System.Drawing.Size(375, 21)
        Me.txtLoginCaption.TabIndex = 16
        Me.txtLoginCaption.Text = ""
        '
        'optMetal
        '
        Me.optMetal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMetal.Location = New System.Drawing.Point(556, 108)
        Me.optMetal.Name = "optMetal"
        Me.optMetal.Size = New System.Drawing.Size(130, 24)
        Me.optMetal.TabIndex = 19
        Me.optMetal.Text = "Metallic (Silver)"
        '
        'optBlue
        '
        Me.optBlue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBlue.Location = New System.Drawing.Point(420, 108)
        Me.optBlue.Name = "optBlue"
        Me.optBlue.TabIndex = 20
        Me.optBlue.Text = "Blue (Default)"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(417, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(269, 34)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "You can change the login theme to either Blue (Default) or Metallic (Silver)."
        '
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.Color.PapayaWhip
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnApply.Location = New System.Drawing.Point(144, 184)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(182, 39)
        Me.btnApply.TabIndex = 18
        Me.btnApply.Text = "Apply Changes.."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(11, 113)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(387, 14)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "The message you want to deliver to your users: (Ex: This is just a test)"
        '
        'txtLoginTitle
        '
        Me.txtLoginTitle.BackColor = System.Drawing.Color.White
        Me.txtLoginTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLoginTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoginTitle.Location = New System.Drawing.Point(14, 85)
        Me.txtLoginTitle.Name = "txtLoginTitle"
        Me.txtLoginTitle.Size = New System.Drawing.Size(373, 21)
        Me.txtLoginTitle.TabIndex = 17
        Me.txtLoginTitle.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(363, 14)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "The title which will appear on the Login note screen: (Ex: Notice!!)"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(683, 50)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "You can specify a Login message when your computer starts up, this message will be" & _
            " displayed to all the users.  This is useful when you have news, or notice that " & _
            "you want your users to notice.   If you have the need for it, please use the fol" & _
            "lowing to change your computer settings."
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnTRestore, Me.btnTPreview, Me.btnTBrowse, Me.txtThemePath, Me.Label74, Me.lnkThemes, Me.Label72})
        Me.GroupBox3.Location = New System.Drawing.Point(7, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(704, 203)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Logon Themes:"
        '
        'btnTRestore
        '
        Me.btnTRestore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTRestore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTRestore.Location = New System.Drawing.Point(471, 160)
        Me.btnTRestore.Name = "btnTRestore"
        Me.btnTRestore.Size = New System.Drawing.Size(76, 23)
        Me.btnTRestore.TabIndex = 10
        Me.btnTRestore.Text = "Default"
        '
        'btnTPreview
        '
        Me.btnTPreview.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTPreview.Location = New System.Drawing.Point(558, 160)
        Me.btnTPreview.Name = "btnTPreview"
        Me.btnTPreview.Size = New System.Drawing.Size(123, 23)
        Me.btnTPreview.TabIndex = 11
        Me.btnTPreview.Text = "Apply and Preview!"
        '
        'btnTBrowse
        '
        Me.btnTBrowse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTBrowse.Location = New System.Drawing.Point(388, 159)
        Me.btnTBrowse.Name = "btnTBrowse"
        Me.btnTBrowse.Size = New System.Drawing.Size(68, 23)
        Me.btnTBrowse.TabIndex = 12
        Me.btnTBrowse.Text = "Browse..."
        '
        'txtThemePath
        '
        Me.txtThemePath.BackColor = System.Drawing.Color.White
        Me.txtThemePath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtThemePath.ForeColor = System.Drawing.Color.DarkRed
        Me.txtThemePath.Location = New System.Drawing.Point(19, 160)
        Me.txtThemePath.Name = "txtThemePath"
        Me.txtThemePath.Size = New System.Drawing.Size(356, 20)
        Me.txtThemePath.TabIndex = 9
        Me.txtThemePath.Text = ""
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label74.Location = New System.Drawing.Point(15, 113)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(666, 45)
        Me.Label74.TabIndex = 6
        Me.Label74.Text = "Once you have downloaded the theme file, extract the logonui.exe to a safe locati" & _
            "on and using the Browse button to locate the theme file. Then simply apply the c" & _
            "hanges by clicking on the appropriate button.  Use ""Default"" button to restore " & _
            "to the Windows XP default style."
        '
        'lnkThemes
        '
        Me.lnkThemes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkThemes.Location = New System.Drawing.Point(14, 89)
        Me.lnkThemes.Name = "lnkThemes"
        Me.lnkThemes.Size = New System.Drawing.Size(256, 18)
        Me.lnkThemes.TabIndex = 8
        Me.lnkThemes.TabStop = True
        Me.lnkThemes.Text = "Click here to download the themes."
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label72.Location = New System.Drawing.Point(11, 23)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(676, 62)
        Me.Label72.TabIndex = 7
        Me.Label72.Text = "On this screen, you will be able to modify the login screen on startup to the them" & _
            "e that fits you.  What you will need is the logonui.exe file that contains the t" & _
            "hemes images and signature.  To obtain the logon themes, you will need to go to " & _
            "the following URL and download the theme of your choice.  Please click on the fo" & _
            "llowing link, you must be connected to the Internet in order to download the th" & _
            "emes."
        '
        'tbLoginII
        '
        Me.tbLoginII.Controls.AddRange(New System.Windows.Forms.Control() {Me.fraLoginII})
        Me.tbLoginII.ImageIndex = 2
        Me.tbLoginII.Location = New System.Drawing.Point(4, 26)
        Me.tbLoginII.Name = "tbLoginII"
        Me.tbLoginII.Size = New System.Drawing.Size(718, 391)
        Me.tbLoginII.TabIndex = 10
        Me.tbLoginII.Text = "Logon Theme"
        '
        'fraLoginII
        '
        Me.fraLoginII.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnAddedRefresh, Me.btnAddedUpdate, Me.Label39, Me.btnRemoveAll, Me.btnRemove, Me.lstThemeAdded, Me.Label38, Me.lstThemePath, Me.btnLogonThemeSave, Me.btnLogonThemeBrowse, Me.txtLogonTheme, Me.Label37, Me.btnLogonRemoveAll, Me.btnLogonRemove, Me.btnLogonAdd, Me.Label36})
        Me.fraLoginII.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fraLoginII.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fraLoginII.Name = "fraLoginII"
        Me.fraLoginII.Size = New System.Drawing.Size(718, 391)
        Me.fraLoginII.TabIndex = 0
        Me.fraLoginII.TabStop = False
        Me.fraLoginII.Text = "Logon Theme Randomizer"
        '
        'btnAddedRefresh
        '
        Me.btnAddedRefresh.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAddedRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddedRefresh.Location = New System.Drawing.Point(272, 337)
        Me.btnAddedRefresh.Name = "btnAddedRefresh"
        Me.btnAddedRefresh.TabIndex = 20
        Me.btnAddedRefresh.Text = "Refresh"
        '
        'btnAddedUpdate
        '
        Me.btnAddedUpdate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAddedUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddedUpdate.Location = New System.Drawing.Point(186, 337)
        Me.btnAddedUpdate.Name = "btnAddedUpdate"
        Me.btnAddedUpdate.TabIndex = 19
        Me.btnAddedUpdate.Text = "Update"
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(17, 235)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(446, 15)
        Me.Label39.TabIndex = 18
        Me.Label39.Text = "The following themes are already added to the list:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRemoveAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveAll.Location = New System.Drawing.Point(101, 337)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.TabIndex = 17
        Me.btnRemoveAll.Text = "Remove All"
        '
        'btnRemove
        '
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.Location = New System.Drawing.Point(16, 337)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.TabIndex = 16
        Me.btnRemove.Text = "Remove"
        '
        'lstThemeAdded
        '
        Me.lstThemeAdded.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstThemeAdded.Location = New System.Drawing.Point(18, 252)
        Me.lstThemeAdded.Name = "lstThemeAdded"
        Me.lstThemeAdded.Size = New System.Drawing.Size(673, 80)
        Me.lstThemeAdded.TabIndex = 15
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(64, 368)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(564, 14)
        Me.Label38.TabIndex = 13
        Me.Label38.Text = "Please DO NOT edit the theme file manually or else randomizer will not work correc" & _
            "tly!"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstThemePath
        '
        Me.lstThemePath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstThemePath.Location = New System.Drawing.Point(20, 109)
        Me.lstThemePath.Name = "lstThemePath"
        Me.lstThemePath.Size = New System.Drawing.Size(673, 93)
        Me.lstThemePath.TabIndex = 12
        '
        'btnLogonThemeSave
        '
        Me.btnLogonThemeSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLogonThemeSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogonThemeSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnLogonThemeSave.Location = New System.Drawing.Point(594, 206)
        Me.btnLogonThemeSave.Name = "btnLogonThemeSave"
        Me.btnLogonThemeSave.Size = New System.Drawing.Size(100, 23)
        Me.btnLogonThemeSave.TabIndex = 11
        Me.btnLogonThemeSave.Text = "Save List"
        '
        'btnLogonThemeBrowse
        '
        Me.btnLogonThemeBrowse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLogonThemeBrowse.Location = New System.Drawing.Point(622, 77)
        Me.btnLogonThemeBrowse.Name = "btnLogonThemeBrowse"
        Me.btnLogonThemeBrowse.Size = New System.Drawing.Size(71, 26)
        Me.btnLogonThemeBrowse.TabIndex = 10
        Me.btnLogonThemeBrowse.Text = "Browse.."
        '
        'txtLogonTheme
        '
        Me.txtLogonTheme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLogonTheme.Location = New System.Drawing.Point(301, 81)
        Me.txtLogonTheme.Name = "txtLogonTheme"
        Me.txtLogonTheme.Size = New System.Drawing.Size(315, 20)
        Me.txtLogonTheme.TabIndex = 9
        Me.txtLogonTheme.Text = ""
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(22, 81)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(282, 14)
        Me.Label37.TabIndex = 8
        Me.Label37.Text = "Enter a path to Logon UI file to be added to the list:"
        '
        'btnLogonRemoveAll
        '
        Me.btnLogonRemoveAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLogonRemoveAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogonRemoveAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnLogonRemoveAll.Location = New System.Drawing.Point(260, 206)
        Me.btnLogonRemoveAll.Name = "btnLogonRemoveAll"
        Me.btnLogonRemoveAll.Size = New System.Drawing.Size(103, 23)
        Me.btnLogonRemoveAll.TabIndex = 6
        Me.btnLogonRemoveAll.Text = "Remove All"
        '
        'btnLogonRemove
        '
        Me.btnLogonRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLogonRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogonRemove.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnLogonRemove.Location = New System.Drawing.Point(131, 206)
        Me.btnLogonRemove.Name = "btnLogonRemove"
        Me.btnLogonRemove.Size = New System.Drawing.Size(120, 23)
        Me.btnLogonRemove.TabIndex = 5
        Me.btnLogonRemove.Text = "Remove From  List"
        '
        'btnLogonAdd
        '
        Me.btnLogonAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLogonAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogonAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnLogonAdd.Location = New System.Drawing.Point(19, 206)
        Me.btnLogonAdd.Name = "btnLogonAdd"
        Me.btnLogonAdd.Size = New System.Drawing.Size(103, 23)
        Me.btnLogonAdd.TabIndex = 4
        Me.btnLogonAdd.Text = "Add to List"
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(16, 17)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(691, 53)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "With Logon Theme Randomizer, you can add a list of logonui.exe files and have miT" & _
            "weak-XP pick one logon theme randomly for you without having you to change it al" & _
            "l the times.  This is good for when you are tired of having just one logon theme" & _
            ".  To be able to use this feature, you first need to install the service file th" & _
            "at came with the setup package.  Go to miTweak-XP installation folder (usually l" & _
            "ocated at C:\Program Files\miTweak-XP (2.3)) and there'll be an INSTALL.bat.  Sim" & _
            "ply double click on it and reboot your system."
        '
        'imgTweak
        '
        Me.imgTweak.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgTweak.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgTweak.ImageStream = CType(resources.GetObject("imgTweak.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgTweak.TransparentColor = System.Drawing.Color.Transparent
        '
        'stsNote
        '
        Me.stsNote.Location = New System.Drawing.Point(0, 422)
        Me.stsNote.Name = "stsNote"
        Me.stsNote.Size = New System.Drawing.Size(726, 22)
        Me.stsNote.TabIndex = 1
        Me.stsNote.Text = "StatusBar1"
        '
        'stsNote_Timer
        '
        Me.stsNote_Timer.Interval = 3000
        '
        'dlgIEPic
        '
        Me.dlgIEPic.DefaultExt = "*.bmp"
        '
        'dlgVSFile
        '
        Me.dlgVSFile.InitialDirectory = "C:\Program Files"
        Me.dlgVSFile.Title = "Opening file"
        '
        'tmrTransparency
        '
        Me.tmrTransparency.Interval = 2000
        '
        'ntfTweak
        '
        Me.ntfTweak.Icon = CType(resources.GetObject("ntfTweak.Icon"), System.Drawing.Icon)
        Me.ntfTweak.Text = "miTweak-XP"
        '
        'tmrClock
        '
        Me.tmrClock.Enabled = True
        Me.tmrClock.Interval = 1000
        '
        'tmrAction
        '
        Me.tmrAction.Interval = 1000
        '
        'frmTweak
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(726, 444)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.stsNote, Me.tbTweakMain})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.mnuMain
        Me.MinimizeBox = False
        Me.Name = "frmTweak"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "miTweak-XP"
        Me.tbTweakMain.ResumeLayout(False)
        Me.tbSystem.ResumeLayout(False)
        CType(Me.numCPU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numScanDsk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbExplorer.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.trkTransTB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbMisc.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.tbStartMenu.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.trkSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.numFlash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbStartup.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.tbEFX.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.nmTLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraEFX.ResumeLayout(False)
        Me.tbInternet.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.tbPrograms.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.fraVSXP.ResumeLayout(False)
        CType(Me.numEndTOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbLogin.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.tbLoginII.ResumeLayout(False)
        Me.fraLoginII.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
