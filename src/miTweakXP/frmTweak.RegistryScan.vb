' Shows a tweak form for Windows XP. It first refuses to run on any other system, then loads
' current registry settings into the form's controls, and writes settings back when the user
' changes those controls. QueryRegistry reads each value with Get_Regkey into the shared scratch
' field StrReg_Val. It treats the string "None" as "no value", and either sets a control from the
' value or falls back to a default. The event handlers write through Set_DWORDRegValue,
' Set_StrRegValue, Create_Key or the Registry class directly, using the same keys and value names
' the loader reads, so a later load shows the same state. Handlers bound to CheckedChanged also
' run when QueryRegistry assigns a different Checked state. Handlers bound to Click run only on
' user action. The Tools menu items all go through MenuClick by a name string, and status messages
' go through StatusBar_Text.
Option Explicit On 

Imports Microsoft.Win32
Imports System.ServiceProcess
Imports System.IO.File
Imports System.Data.SqlClient

Partial Public Class frmTweak
    Inherits System.Windows.Forms.Form

#Region " Windows XP Check "

    ''' <summary>
    ''' Exits the whole program unless the running system reports version 5.1. Call it before the
    ''' form does any registry work.
    ''' </summary>
    Private Sub get_OSVersion()

        'Check for the OS, if the OS is not XP, Exit
        '--------------------------------------------------------
        Dim Verinfo = Environment.OSVersion
        ' Takes the first three characters of the full version string. For example, "5.1.2600.0"
        ' gives "5.1", and "6.0.6000.0" gives "6.0", which fails the test below. A two-digit major
        ' version such as "10.0.19041.0" gives "10.", which also fails.
        Dim Ver As String = Microsoft.VisualBasic.Left(Verinfo.Version.ToString, 3)
        If Ver <> "5.1" Then
            MessageBox.Show("Program detected that you are not using Windows XP, therefore this program will not function.  Exiting program now!", "Windows XP required!", _
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            ' Closes and clears the splash form first, because End stops the process at once and
            ' no normal form closing takes place afterwards.
            splash.Close()
            splash = Nothing
            End
        End If

    End Sub

#End Region

#Region " Registry Scan on Startup "

    ' Perform Registry Scanning when the Program Start
    '--------------------------------------------------------
    Private Sub QueryRegistry()
        ' Holds the subkey names under the Media Player key, so the MP3 setting can be probed one
        ' level at a time before its value is read.
        Dim MediaArr() As String
        Dim MediaSubArr() As String
        Dim i As Integer
        ' These flags record whether the "Settings" subkey and the "MP3Encoding" subkey were found
        ' by the name searches below.
        Dim chkMedia, chkMediaSub As Boolean

        'Main Code
        On Error Resume Next

        '------------------------------------------------------------------------------------------
        'Get Logon Settings
        '------------------------------------------------------------------------------------------

        'Get the Logon Title
        '-----------------------------------------------
        StrReg_Val = Get_Regkey(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "LegalNoticeCaption")
        ' When the caption is absent, the text box keeps whatever text it already had instead of
        ' being cleared.
        If StrReg_Val <> "None" Then
            txtLoginTitle.Text = StrReg_Val
        End If

        'Get the Logon Text
        '-----------------------------------------------
        StrReg_Val = Get_Regkey(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "LegalNoticeText")
        If StrReg_Val <> "None" Then
            txtLoginCaption.Text = StrReg_Val
        End If

        'Auto Reboot at Crash Settings
        '-----------------------------------------------
        StrReg_Val = Get_Regkey(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\CrashControl", "AutoReboot")
        ' Only the exact string "1" counts as on. A missing value or any other number leaves the
        ' box unchecked. The same pattern is used for most of the checkboxes below.
        If StrReg_Val = "1" Then
            chkAReboot.Checked = True
        Else
            chkAReboot.Checked = False
        End If

        'End Advanced Task
        '-----------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Control Panel\Desktop", "AutoEndTasks")
        If StrReg_Val = "1" Then
            chkAEndTask.Checked = True
        Else
            chkAEndTask.Checked = False
        End If

        'End Advanced Task Timeout
        '-----------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Control Panel\Desktop", "HungAppTimeout")
        If StrReg_Val <> "None" Then
            ' The registry holds milliseconds, and the division converts the string to a number in
            ' seconds, so "5000" becomes 5. When the value is absent, 20 seconds is shown. Under
            ' On Error Resume Next, a value that cannot be converted or that falls outside the
            ' control's range skips this assignment and leaves the control as it was.
            numEndTOut.Value = StrReg_Val / 1000
        Else
            numEndTOut.Value = 20
        End If

        'Menu Show Delay
        '-----------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Control Panel\Desktop", "MenuShowDelay")
        If StrReg_Val <> "None" Then
            ' The delay string is used as the slider position directly, so "400" puts the slider
            ' at 400, which is also the default used when the value is absent.
            trkSpeed.Value = CInt(StrReg_Val)
        Else
            trkSpeed.Value = 400
        End If

        'Autorun Setting
        '-----------------------------------------------
        StrReg_Val = Get_Regkey(RegType.LOCAL_MACHINE, "System\CurrentControlSet\Services\Cdrom", "Autorun")
        ' Because chkAutoRun is handled on CheckedChanged, this assignment runs
        ' chkAutoRun_CheckedChanged whenever the stored state differs from the box's current
        ' state. That handler writes the same Autorun value back.
        If StrReg_Val = "1" Then
            chkAutoRun.Checked = True
        Else
            chkAutoRun.Checked = False
        End If

        'Theme Button code
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.LOCAL_USERS, ".DEFAULT\Software\Microsoft\Windows\CurrentVersion\ThemeManager", "ColorName")
        ' Any colour name other than "Metallic", including a missing value, selects the blue
        ' option. btnLoginApply_Click writes "Normal" for that case, so the two stay consistent.
        If StrReg_Val = "Metallic" Then
            optMetal.Checked = True
        Else
            optBlue.Checked = True
        End If

        'Recent Documents menu
        '-----------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoRecentDocsMenu")
        ' The handler writes 0 for a checked box and 1 for a cleared one, so only 1 clears it.
        If StrReg_Val <> "1" Then
            ' Assigning Checked here can run chkHideDoc_CheckedChanged, which writes
            ' NoRecentDocsMenu back and shows the logoff message on the status bar during loading.
            chkHideDoc.Checked = True
        Else
            chkHideDoc.Checked = False
        End If

        'Show Help on Start menu
        '-----------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoSMHelp")
        If StrReg_Val <> "1" Then
            ' The inverted mapping matches chkShowHelp_CheckedChanged, which writes 0 when
            ' checked, so a missing value shows as checked.
            chkShowHelp.Checked = True
        Else
            chkShowHelp.Checked = False
        End If

        '===============================================================================================
        'Main Stuffs
        '===============================================================================================

        'Flash when running
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Control Panel\Desktop", "ForegroundLockTimeout")
        ' A lock timeout that is absent or zero turns flashing off and disables both flash options
        ' and the Apply button. Any other value enables all three.
        If StrReg_Val = "None" Or StrReg_Val = "0" Then
            chkFlash.Checked = False
            optFlash.Enabled = False
            optFlashTimes.Enabled = False
            btnFlashApply.Enabled = False

        Else
            chkFlash.Checked = True
            optFlash.Enabled = True
            optFlashTimes.Enabled = True
            btnFlashApply.Enabled = True
        End If

        'Flash seconds how long.....
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Control Panel\Desktop", "ForegroundFlashCount")
        ' A flash count of 0 or a missing value selects the plain option and leaves numFlash
        ' unchanged. Any other count is put on numFlash.
        If StrReg_Val = "0" Or StrReg_Val = "None" Then
            ' The option buttons are set even when the block above has disabled them, so the right
            ' one is already selected if the user later enables flashing.
            optFlash.Checked = True

        Else
            optFlashTimes.Checked = True
            ' The string is converted implicitly to the control's numeric value. For example, "3"
            ' shows 3 flashes.
            numFlash.Value = StrReg_Val

        End If

        'Show Our Owner
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.LOCAL_MACHINE, "Software\Microsoft\Windows NT\CurrentVersion", "RegisteredOwner")
        If StrReg_Val <> "None" Then
            txtOwnName.Text = StrReg_Val
        Else
            ' A single space is shown when no owner is registered, rather than leaving the
            ' designer text in place.
            txtOwnName.Text = " "
        End If

        'Show Our Organization
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.LOCAL_MACHINE, "Software\Microsoft\Windows NT\CurrentVersion", "RegisteredOrganization")
        If StrReg_Val <> "None" Then
            txtOwnOrg.Text = StrReg_Val
        Else
            txtOwnOrg.Text = " "
        End If

        '------------------------------------------------------------------------------------------------------------
        ' Media Menu
        'Media Player / MP3 Setting
        '=============================================================================================================
        'Search MediaPlayer -> Settings  -> MP3Encoding EXIST

        MediaArr = CType(Get_RegArrNames(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\MediaPlayer"), String())
        ' Searches the Media Player subkey names for "Settings" and stops at the first match. If
        ' there is no match, the flag ends up False.
        For i = 0 To UBound(MediaArr)
            If MediaArr(i) = "Settings" Then
                chkMedia = True
                Exit For
            Else
                chkMedia = False
            End If
        Next

        ' No Settings subkey means the tweak has never been applied, so the box is cleared without
        ' any further lookups.
        If chkMedia = False Then
            chkMP3.Checked = False
        Else

            ' Repeats the name search one level down, looking for the MP3Encoding subkey that
            ' chkMP3_Click creates.
            MediaSubArr = CType(Get_RegArrNames(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\MediaPlayer\Settings"), String())
            For i = 0 To UBound(MediaSubArr)
                If MediaSubArr(i) = "MP3Encoding" Then
                    chkMediaSub = True
                    Exit For
                Else
                    chkMediaSub = False
                End If
            Next

            If chkMediaSub = True Then
                ' Only the HighRate value is checked, as the marker that chkMP3_Click has written
                ' its four rates. The key existing without HighRate still shows as off.
                StrReg_Val = Get_Regkey(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\MediaPlayer\Settings\MP3Encoding", "HighRate")
                If StrReg_Val <> "None" Then
                    chkMP3.Checked = True
                Else
                    chkMP3.Checked = False
                End If
            Else
                chkMP3.Checked = False
            End If

        End If

        '------------------------------------------------------------------------------------------------------------
        'Get the IE Background Bitmap
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Software\Microsoft\Internet Explorer\Toolbar", "BackBitmapIE5")
        ' Both a missing value and an empty string mean no toolbar picture.
        If StrReg_Val = "None" Or Len(StrReg_Val) = 0 Then
            txtIEPic.Text = ""
        Else
            txtIEPic.Text = StrReg_Val
        End If

        'Get the IE Customize ------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Software\Microsoft\Internet Explorer\Main", "Window Title")
        ' The stock window title is shown as an empty box, so the box holds only a custom title.
        If (StrReg_Val = "None") Or (StrReg_Val = "Microsoft Internet Explorer") Then
            txtIETitle.Text = ""
        Else
            txtIETitle.Text = StrReg_Val
        End If

        '------------------------------------------------------------------------------------------------------------
        'Clear Doc
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "ClearRecentDocsOnExit")
        If StrReg_Val = "1" Then
            chkClearDoc.Checked = True
        Else
            chkClearDoc.Checked = False
        End If

        '------------------------------------------------------------------------------------------------------------
        'No Doc
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoRecentDocsHistory")
        If StrReg_Val = "1" Then
            chkNoDocs.Checked = True
        Else
            chkNoDocs.Checked = False
        End If


        'Enhancement Menu Section Starts here
        '------------------------------------------------------------------------------------------------------------
        'Get Paging EXECUTIVE, All NT Drivers can be Paged Out.
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "DisablePagingExecutive")
        ' The paging, page-file and cache values below all live under Memory Management. Only the
        ' exact string "1" checks each box.
        If StrReg_Val = "1" Then
            chkPaging.Checked = True
        Else
            chkPaging.Checked = False
        End If

        '------------------------------------------------------------------------------------------------------------
        'Get Clear Paging Files
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "ClearPageFileAtShutdown")
        If StrReg_Val = "1" Then
            chkClearPage.Checked = True
        Else
            chkClearPage.Checked = False
        End If

        '------------------------------------------------------------------------------------------------------------
        'Get CPU Quantum
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.LOCAL_MACHINE, "System\CurrentControlSet\Control\PriorityControl", "Win32PrioritySeparation")
        If StrReg_Val <> "None" Then
            ' Values above 38 are shown as 38, so "40" displays 38, while "24" displays as is.
            ' When the value is absent, 24 is shown.
            If CType(StrReg_Val, Integer) > 38 Then
                numCPU.Value = 38
            Else
                numCPU.Value = CType(StrReg_Val, Integer)
            End If
        Else
            numCPU.Value = 24
        End If

        'Get Recycle Bin Label
        '----------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Software\Microsoft\Windows\ShellNoRoam\MUICache", "@C:\WINDOWS\system32\SHELL32.dll,-8964")
        ' The text box keeps its existing label when this shell display-name entry is absent.
        If StrReg_Val <> "None" Then
            txtRecycleBin.Text = StrReg_Val
        End If

        'Common Menu Section Starts here
        '-----------------------------------------------------------------------
        'Get Disk Check Timeout
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager", "AutoChkTimeOut")
        ' The stored timeout is shown as a whole number.
        If StrReg_Val <> "None" Then
            numScanDsk.Value = CType(StrReg_Val, Integer)
        Else
            numScanDsk.Value = 10
            ' This is the only point in the load that writes to the registry itself. A missing
            ' timeout is created with the same value of 10 that the control shows.
            Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager", "AutoChkTimeOut", 10)
        End If

        '------------------------------------------------------------------------------------------------------------
        'Task Bar Transparent on Startup
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Run", "TransBar")
        ' Any TransBar entry in the Run key, whatever path it holds, counts as the startup option
        ' being on.
        If StrReg_Val = "None" Then
            chkRunTask.Checked = False
        Else
            chkRunTask.Checked = True
        End If

        'Get Task Bar Trans Value Reg
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Explorer\VisualEffects", "TaskBarValue")
        If StrReg_Val = "None" Then
            ' A missing level shows as a fully opaque slider, and LastTransVal records "255" to
            ' match.
            trkTransTB.Value = trkTransTB.Maximum
            LastTransVal = "255"
        Else
            trkTransTB.Value = CInt(StrReg_Val)
            ' Converting to an integer and back stores a normalised copy of the number. For
            ' example, "0128" is kept as "128".
            LastTransVal = CStr(CInt(StrReg_Val))
        End If

        'LogoOnBackground menu setting
        '------------------------------------------------------------------------------------------------------------
        LastLogonTheme = Get_Regkey(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "UIHost")
        '------------------------------------------------------------------------------------------------------------
        'MyComputer Secion
        '------------------------------------------------------------------------------------------------------------
        'CD burning
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoCDBurning")
        ' The checkbox mappings from here on use the same rule: a value of "1" checks the box, and
        ' anything else, including absence, clears it.
        If StrReg_Val = "1" Then
            chkCDR.Checked = True
        Else
            chkCDR.Checked = False
        End If

        '------------------------------------------------------------------------------------------------------------
        'Display Menu Section
        '------------------------------------------------------------------------------------------------------------

        'No Right Click
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoViewContextMenu")
        If StrReg_Val = "1" Then
            chkRightClick.Checked = True
        Else
            chkRightClick.Checked = False
        End If

        'Mouse Focus
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Control Panel\Mouse", "SnapToDefaultButton")
        If StrReg_Val = "1" Then
            chkMouseFocus.Checked = True
        Else
            chkMouseFocus.Checked = False
        End If

        'Thumb Nail
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "DisableThumbnailCache")
        If StrReg_Val = "1" Then
            chkThumbNail.Checked = True
        Else
            chkThumbNail.Checked = False
        End If

        '------------------------------------------------------------------------------------------------------------
        'Disk Menu Section
        '------------------------------------------------------------------------------------------------------------
        'Disk Alloc
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\FileSystem", "ContigFileAllocSize")
        ' Only an allocation size of exactly 512 counts as the tweak being on. Any other size, or
        ' none, clears the box.
        If StrReg_Val = "512" Then
            chkDiskAlloc.Checked = True
        Else
            chkDiskAlloc.Checked = False
        End If

        'Get L2 Cache Value
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "SecondLevelDataCache")
        ' A missing L2 cache value is displayed as "0" instead of being left blank.
        If StrReg_Val = "None" Then
            txtL2Cache.Text = "0"
        Else
            txtL2Cache.Text = StrReg_Val
        End If

        'Get Low Disc Space
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoLowDiskSpaceChecks")
        If StrReg_Val = "1" Then
            chkLowDisc.Checked = True
        Else
            chkLowDisc.Checked = False
        End If

        '------------------------------------------------------------------------------------------------------------
        'Get I/O Page Lock Limit
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "IoPageLockLimit")
        ' Any non-zero page lock limit counts as set, and a zero or missing value counts as not
        ' set.
        If StrReg_Val = "None" Or StrReg_Val = "0" Then
            chkIOPageLimit.Checked = False
        Else
            chkIOPageLimit.Checked = True
        End If

        'Get File Type
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoFileAssociate")
        If StrReg_Val = "1" Then
            chkNoFileType.Checked = True
        Else
            chkNoFileType.Checked = False
        End If

        'Get No change start menu
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoChangeStartMenu")
        If StrReg_Val = "1" Then
            chkNoStartmenu.Checked = True
        Else
            chkNoStartmenu.Checked = False
        End If

        '------------------------------------------------------------------------------------------------------------
        'No Last Logon Name
        '------------------------------------------------------------------------------------------------------------
        StrReg_Val = Get_Regkey(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "DontDisplayLastUserName")
        ' This is the last read of the load. It reflects whether the logon screen hides the
        ' previous user's name.
        If StrReg_Val = "1" Then
            chkNoLastLogon.Checked = True
        Else
            chkNoLastLogon.Checked = False
        End If

    End Sub

#End Region


#Region "Status Bar Code"
    ''' <summary>
    ''' Sets the message and forces an immediate repaint, so the text appears even if the UI thread
    ''' stays busy. It then enables stsNote_Timer, which controls how long the message stays.
    ''' </summary>
    Private Sub StatusBar_Text(ByVal MessageStr As String)
        ' Show Message on Status Bar for certain amount of time
        Me.stsNote.Text = MessageStr
        Me.stsNote.Refresh()
        'Start the Status Bar timer
        Me.stsNote_Timer.Enabled = True
    End Sub
#End Region

#Region "Toolbar code"

    ' Toolbar Button stuffs
    ' This is the menu click, so basically we want to call menu processing module
    ' and process the menu
    '------------------------------------------------------------------------------------------
    Protected Sub MenuClick(ByVal ButtonName As String)

        ' One late-bound shell object is created per call and is used by every branch except the
        ' Internet Explorer one.
        Dim MY_WSS = CreateObject("WScript.Shell")
        Try
            ' Each branch is picked by the name string the caller passes. A name with no matching
            ' Case does nothing.
            Select Case ButtonName
                Case "mnuMain_Tools_WE"
                    ' WScript.Shell Run with window style 1 and wait set to False returns once the
                    ' program has started, so the form stays responsive while Explorer, regedit,
                    ' Defrag or cmd stays open.
                    MY_WSS.run("%SystemRoot%\Explorer.exe /e,/n, C:\", 1, False)

                Case "mnuMain_Tools_IE"
                    ' Internet Explorer is launched through Shell with a fixed install path
                    ' instead of through the shell object, so a missing file raises an error here.
                    Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE", AppWinStyle.NormalFocus)

                Case "mnuMain_Tools_RE"
                    MY_WSS.run("%SystemRoot%\regedit.exe", 1, False)

                Case "Defrag"
                    MY_WSS.run("%SystemRoot%\System32\dfrg.msc", 1, False)

                Case "Cmd"
                    MY_WSS.run("%SystemRoot%\System32\cmd.exe", 1, False)

            End Select

        Catch

            ' Error 53 is the Visual Basic "file not found" error. Every other failure shows its
            ' own description.
            If Err.Number = 53 Then
                MsgBox("Error 53: The system cannot find the specific application on your computer!!", MsgBoxStyle.Critical, "Error")
                Return
            Else
                MsgBox(Err.Description, MsgBoxStyle.Critical, "Error")
                Return
            End If

        Finally
            ' Finally runs after either Return in the Catch block, so the shell object reference
            ' is dropped on every path.
            MY_WSS = Nothing
        End Try
    End Sub

#End Region

#Region "Main Menu Code Handles"

    ''' <summary>
    ''' End stops the process immediately, without closing the forms or raising their close events.
    ''' </summary>
    Private Sub mnuMain_System_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMain_System_Exit.Click
        End
    End Sub
    Private Sub mnuMain_Help_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMain_Help_About.Click
        ' The About form is shown modally and owned by this form, so the main form cannot be used
        ' until the dialog closes.
        Dim frmAbout As New frmAboutProg
        frmAbout.ShowDialog(Me)
        frmAbout = Nothing
    End Sub

#Region "Tools Menu Codes"
    Private Sub mnuMain_Tools_WE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMain_Tools_WE.Click
        ' The Tools menu handlers only forward a fixed name to MenuClick. Each name must match a
        ' Case in that Select, or the click does nothing.
        Call MenuClick("mnuMain_Tools_WE")
    End Sub
    Private Sub mnuMain_Tools_IE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMain_Tools_IE.Click
        Call MenuClick("mnuMain_Tools_IE")
    End Sub
    Private Sub mnuMain_Tools_RE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMain_Tools_RE.Click
        Call MenuClick("mnuMain_Tools_RE")
    End Sub
    Private Sub mnuMain_Tools_Shut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMain_Tools_Shut.Click
        ' Passes the fixed argument 8 to SHShutDownDialog and does nothing else.
        SHShutDownDialog(8)
    End Sub
    Private Sub mnuMain_Tools_Lock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMain_Tools_Lock.Click
        ' Runs the LockWorkStation function of user32 through rundll32. Shell returns as soon as
        ' the process has started.
        Shell("rundll32.exe user32.dll, LockWorkStation", AppWinStyle.MinimizedFocus)
    End Sub
#End Region

#End Region

#Region "Startup, Enhancement and Common Section"

    ' Task Bar Transparent on Startup
    '-----------------------------------------------
    Private Sub chkRunTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRunTask.Click

        ' This handler is bound to Click, not CheckedChanged, so QueryRegistry's assignment to
        ' chkRunTask never runs it. Only a user click writes or removes the Run entry.
        If chkRunTask.Checked = True Then
            ' Set Delay Startup Trans Value
            ' --- Begin Code for setting Delayed transvalue Code ===
            Set_StrRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Explorer\VisualEffects", "TaskBarValue", CStr(trkTransTB.Value))
            ' The Run entry points to LoadTaskBar.exe in the program's own folder.
            Set_StrRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Run", "TransBar", AppPath & "\LoadTaskBar.exe")
        Else

            Dim SoftKey As RegistryKey
            ' OpenSubKey returns Nothing when the Run key cannot be opened. A TransBar entry that
            ' is already gone is left as it is.
            SoftKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            ' Passing False means no error is raised when TransBar is absent.
            SoftKey.DeleteValue("TransBar", False)
            ' Releases the writable handle opened above.
            SoftKey.Close()

        End If

    End Sub

    'Allow AutoRun of CDs
    Private Sub chkAutoRun_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoRun.CheckedChanged
        ' An unchecked box writes 0 and a checked box writes 1, the same mapping QueryRegistry
        ' reads.
        If chkAutoRun.Checked = False Then
            Set_DWORDRegValue(RegType.LOCAL_MACHINE, "System\CurrentControlSet\Services\Cdrom", "Autorun", 0)
        Else
            Set_DWORDRegValue(RegType.LOCAL_MACHINE, "System\CurrentControlSet\Services\Cdrom", "Autorun", 1)
        End If
    End Sub

    'Hide Recent Document Show 
    Private Sub chkHideDoc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHideDoc.CheckedChanged
        If chkHideDoc.Checked = True Then
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoRecentDocsMenu", 0)
        Else
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoRecentDocsMenu", 1)
        End If
        ' Runs on every change of the box, including one made by QueryRegistry during loading.
        StatusBar_Text("This tweak requires that you logoff to take effect.")

    End Sub

    'Show Help on Start menu
    Private Sub chkShowHelp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowHelp.CheckedChanged
        If chkShowHelp.Checked = True Then
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoSMHelp", 0)
        Else
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoSMHelp", 1)
        End If
        ' The logoff message is shown whichever way the box changed.
        StatusBar_Text("This tweak requires that you logoff to take effect.")

    End Sub

    ' Media Player registry setting for MP3 recording
    '------------------------------------------------------------------------------------------------------------
    Private Sub chkMP3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMP3.Click

        ' Also bound to Click, so the load in QueryRegistry never rewrites these values.
        If chkMP3.Checked = True Then
            ' The key is created before the four DWORD writes so that each write has somewhere to
            ' go. HighRate is the value QueryRegistry checks.
            Create_Key(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\MediaPlayer\Settings\MP3Encoding")
            Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\MediaPlayer\Settings\MP3Encoding", "LowRate", 56000)
            Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\MediaPlayer\Settings\MP3Encoding", "MediumRate", 64000)
            Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\MediaPlayer\Settings\MP3Encoding", "MediumHighRate", 128000)
            Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\MediaPlayer\Settings\MP3Encoding", "HighRate", 192000)

            StatusBar_Text("MP3 Tweak had been enabled!!")

        Else

            ' Only MP3Encoding goes; the other Media Player settings stay.
            Registry.LocalMachine.DeleteSubKeyTree("Software\Microsoft\MediaPlayer\Settings\MP3Encoding")
            ' The status text is set after the delete, so the message appears only when the delete
            ' has not raised an error.
            StatusBar_Text("MP3 Tweak had been disabled!!")

        End If

    End Sub
#End Region

#Region "Various Controls"

#Region "Logon Control - Launch Web Site for More Login Themes"

    ''' <summary>
    ''' Opens the themes site through Process.Start, which passes the address to whatever program
    ''' the system has registered for it.
    ''' </summary>
    Private Sub lnkThemes_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkThemes.LinkClicked
        System.Diagnostics.Process.Start("http://www.themexp.org")
    End Sub

#End Region

#Region " -- Apply Changes to Logon "

    ''' <summary>
    ''' Writes the logon title and text exactly as typed. Empty boxes are stored as empty strings.
    ''' </summary>
    Private Sub btnLoginApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoginApply.Click


        Set_StrRegValue(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "LegalNoticeCaption", txtLoginTitle.Text)
        Set_StrRegValue(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "LegalNoticeText", txtLoginCaption.Text)

        ' The colour written here is the one QueryRegistry tests: only "Metallic" selects the
        ' metal option when the form is loaded again.
        If optMetal.Checked = True Then
            Set_StrRegValue(RegType.LOCAL_USERS, ".DEFAULT\Software\Microsoft\Windows\CurrentVersion\ThemeManager", "ColorName", "Metallic")
        Else
            Set_StrRegValue(RegType.LOCAL_USERS, ".DEFAULT\Software\Microsoft\Windows\CurrentVersion\ThemeManager", "ColorName", "Normal")
        End If


        ' Both the legal notice and the colour scheme are written before this message is shown.
        StatusBar_Text("Tweak applied successfully, please log off to make changes in effect!")

    End Sub

#End Region

#End Region

End Class
