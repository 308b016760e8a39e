' Handles the tweak form's tab pages. Most handlers turn a control's state into registry writes
' through Set_StrRegValue, Set_DWORDRegValue, Delete_RegKey and Create_Key, then report the result
' through StatusBar_Text. The Load handler queries the registry, disables machine-wide controls
' for non-admins and shows the installed RAM. Changing tabs checks again for helper files beside
' AppPath and refills lists. Some state crosses handlers: LastLogonTheme ties the logon preview to
' the login tab, PathofApp ties the visual style Apply to Preview, and lblClock's text, kept up by
' tmrClock, is the current time that btnStart compares against.
Imports Microsoft.Win32
Imports System.ServiceProcess
Imports System.IO


Partial Public Class frmTweak
    Inherits System.Windows.Forms.Form
    
#Region " == XP Repair (Repair Tab) == "

    ''' <summary>
    ''' This button shares dlgIEPic with the picture browse button, so the start folder and filter
    ''' are set again on each click. Only files named logonui.exe are offered.
    ''' </summary>
    Private Sub btnTBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBrowse.Click
        dlgIEPic.InitialDirectory = "C:\"  'Set the initial Directory
        dlgIEPic.Filter = "Logon UI Files|logonui.exe" 'Set the file filter
        If dlgIEPic.ShowDialog = DialogResult.OK Then 'Show dialog
            txtThemePath.Text = dlgIEPic.FileName
        End If
    End Sub

    ''' <summary>
    ''' Writes the bare name logonui.exe back to UIHost. A path picked earlier stays in
    ''' LastLogonTheme and in the text box.
    ''' </summary>
    Private Sub btnTRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTRestore.Click
        Set_StrRegValue(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "UIHost", "logonui.exe")
        StatusBar_Text("Default logon theme had been restored!")
    End Sub

    ''' <summary>
    ''' An empty path is refused before anything is written. Otherwise the path goes to UIHost and
    ''' the workstation is locked at once through rundll32. The path is kept in LastLogonTheme so
    ''' the login tab can show it again.
    ''' </summary>
    Private Sub btnTPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTPreview.Click
        If txtThemePath.Text = "" Then
            MessageBox.Show("Please enter a path to your logonui.exe file, or use the Browse button.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        Set_StrRegValue(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "UIHost", txtThemePath.Text)
        Shell("rundll32.exe user32.dll, LockWorkStation")
        LastLogonTheme = txtThemePath.Text
        StatusBar_Text("Tweak had been saved, please use either Preview button or log off to take effect!")
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when Checked is set from code, so any code that sets this box
    ''' writes the value too: 1 when checked, 0 when cleared.
    ''' </summary>
    Private Sub chkPaging_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPaging.CheckedChanged
        If chkPaging.Checked = True Then
            Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "DisablePagingExecutive", 1)
        Else
            Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "DisablePagingExecutive", 0)
        End If
        StatusBar_Text("Tweak was applied sucessful!  Please reboot to take effect.")
    End Sub

    ''' <summary>
    ''' Same pattern as chkPaging: checked writes 1 and cleared writes 0, under the same Memory
    ''' Management key.
    ''' </summary>
    Private Sub chkClearPage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClearPage.CheckedChanged
        If chkClearPage.Checked = True Then
            Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "ClearPageFileAtShutdown", 1)
        Else
            Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "ClearPageFileAtShutdown", 0)
        End If
        StatusBar_Text("Tweak was applied sucessful!  Please reboot to take effect.")
    End Sub

	''' <summary>
	''' Writes whatever the up-down box holds. The Default button below puts 10 in both the registry
	''' and the box.
	''' </summary>
	Private Sub btnScanDskTOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScanDskTOut.Click
		Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager", "AutoChkTimeOut", numScanDsk.Value)
		StatusBar_Text("Tweak applied successfully, please log off to make changes in effect!")
	End Sub

	Private Sub btnScanDskDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScanDskDefault.Click
		Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager", "AutoChkTimeOut", 10)
		' Setting numScanDsk keeps the box in step with the value just written, so a later Apply
		' writes 10 again rather than an older number.
		numScanDsk.Value = 10
		StatusBar_Text("Default value had been restored...")
	End Sub

    ''' <summary>
    ''' Same pair as the disk-check timeout: Apply writes the box's value, and Default writes 24 to
    ''' both the registry and the box.
    ''' </summary>
    Private Sub btnCPUPrior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCPUPrior.Click
        Set_DWORDRegValue(RegType.LOCAL_MACHINE, "System\CurrentControlSet\Control\PriorityControl", "Win32PrioritySeparation", numCPU.Value)
        StatusBar_Text("Tweak was applied sucessful!  Please reboot to take effect.")
    End Sub
    Private Sub btnCPUDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCPUDefault.Click
        Set_DWORDRegValue(RegType.LOCAL_MACHINE, "System\CurrentControlSet\Control\PriorityControl", "Win32PrioritySeparation", 24)
        numCPU.Value = 24
        StatusBar_Text("Default value had been restored...")
    End Sub



#End Region

#Region " == Recycle Bin and IE Tweak (Explorer Tab) == "

    ''' <summary>
    ''' An empty name is refused first. Otherwise the name is written per user into the MUICache
    ''' entry keyed by the shell32 resource reference.
    ''' </summary>
    Private Sub btnRecycleSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecycleSave.Click
        If txtRecycleBin.Text = "" Then
            MessageBox.Show("You can not leave the name blank, please type in something, i.e: Trash, Trash Can, etc.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        Set_StrRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\ShellNoRoam\MUICache", "@C:\WINDOWS\system32\SHELL32.dll,-8964", txtRecycleBin.Text)
        StatusBar_Text("Please go to the desktop and hit F5 right now!")
    End Sub

    ''' <summary>
    ''' The filter offers three image types, one per entry. The chosen path only fills txtIEPic;
    ''' btnIEApply writes it later.
    ''' </summary>
    Private Sub btnIEPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIEPic.Click
        dlgIEPic.InitialDirectory = "C:\"  'Set the initial Directory
        dlgIEPic.Filter = "Bitmap files (*.bmp)|*.bmp|JPEG Files (*.jpg)|*.jpg|GIF Files (*.gif)|*.gif" 'Set the file filter
        If dlgIEPic.ShowDialog = DialogResult.OK Then 'Show dialog
            txtIEPic.Text = dlgIEPic.FileName

        End If
    End Sub

    ''' <summary>
    ''' The toolbar bitmap is written even when txtIEPic is empty. An empty title box writes a fixed
    ''' default title instead of leaving the earlier one in place.
    ''' </summary>
    Private Sub btnIEApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIEApply.Click
        Set_StrRegValue(RegType.CURRENT_USER, "Software\Microsoft\Internet Explorer\Toolbar", "BackBitmapIE5", txtIEPic.Text)
        If txtIETitle.Text <> "" Then
            Set_StrRegValue(RegType.CURRENT_USER, "Software\Microsoft\Internet Explorer\Main", "Window Title", txtIETitle.Text)
        Else
            Set_StrRegValue(RegType.CURRENT_USER, "Software\Microsoft\Internet Explorer\Main", "Window Title", "Microsoft Internet Explorer")
        End If
        StatusBar_Text("Tweak applied successfully, please log off to make changes in effect!")
    End Sub

    ''' <summary>
    ''' The key is deleted and then created again, so the typed-address list starts empty while the
    ''' key itself still exists afterwards.
    ''' </summary>
    Private Sub btnIEURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIEURL.Click
        Delete_RegKey(RegType.CURRENT_USER, "Software\Microsoft\Internet Explorer\TypedURLs")
        Create_Key(RegType.CURRENT_USER, "Software\Microsoft\Internet Explorer\TypedURLs")
        StatusBar_Text("All typed URLs had been cleared!!")
    End Sub

#End Region

#Region " == Recent Documentation and Taskbar on Boot (Explorer tab) == "

    ''' <summary>
    ''' Handles Click rather than CheckedChanged, so only a user's click writes the policy; setting
    ''' Checked from code does not.
    ''' </summary>
    Private Sub chkNoDocs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNoDocs.Click
        If chkNoDocs.Checked = True Then
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoRecentDocsHistory", 1)
        Else
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoRecentDocsHistory", 0)
        End If
        StatusBar_Text("Tweak applied successfully, please log off to make changes in effect!")
    End Sub

    ''' <summary>
    ''' Same Click pattern as chkNoDocs, for the clear-on-exit policy value.
    ''' </summary>
    Private Sub chkClearDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClearDoc.Click
        If chkClearDoc.Checked = True Then
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "ClearRecentDocsOnExit", 1)
        Else
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "ClearRecentDocsOnExit", 0)
        End If
        StatusBar_Text("Tweak applied successfully, please log off to make changes in effect!")
    End Sub

#End Region

#Region " == Flash Taskbar (Explorer tab) == "

    ''' <summary>
    ''' Clearing the box writes 0 and disables every flash control. Checking it writes 200000 and
    ''' enables them, so the options below are usable only while this box is checked.
    ''' </summary>
    Private Sub chkFlash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFlash.Click
        If chkFlash.Checked = False Then
            Set_DWORDRegValue(RegType.CURRENT_USER, "Control Panel\Desktop", "ForegroundLockTimeout", 0)
            optFlash.Enabled = False
            optFlashTimes.Enabled = False
            btnFlashApply.Enabled = False
            numFlash.Enabled = False
            
        Else
            Set_DWORDRegValue(RegType.CURRENT_USER, "Control Panel\Desktop", "ForegroundLockTimeout", 200000)
            optFlash.Enabled = True
            optFlashTimes.Enabled = True
            btnFlashApply.Enabled = True
            numFlash.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs when the option is checked and when it is unchecked. Either way the count box is
    ''' disabled; only optFlashTimes's handler enables it again.
    ''' </summary>
    Private Sub optFlash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFlash.CheckedChanged
        ' The flash count does not apply in this mode.
        numFlash.Enabled = False
    End Sub

    Private Sub optFlashTimes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFlashTimes.CheckedChanged
        ' The count box is enabled only if the main flash box is also checked, so choosing this
        ' option with flashing off keeps the box disabled.
        If chkFlash.Checked = True Then
            numFlash.Enabled = True
            Exit Sub
        Else
            numFlash.Enabled = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' With optFlash chosen, 0 is written. Otherwise numFlash's value is written, so a box showing
    ''' 3 writes 3.
    ''' </summary>
    Private Sub btnFlashApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlashApply.Click
        If optFlash.Checked = True Then
            ' A flash count of 0 keeps the button flashing until the window is activated, so the
            ' count box is not used.
            Set_DWORDRegValue(RegType.CURRENT_USER, "Control Panel\Desktop", "ForegroundFlashCount", 0)
        Else
            Set_DWORDRegValue(RegType.CURRENT_USER, "Control Panel\Desktop", "ForegroundFlashCount", numFlash.Value)
        End If
        StatusBar_Text("Tweak applied successfully, please log off to make changes in effect!")
    End Sub

#End Region

#Region " == Change Owner (Misc tab) == "

    ''' <summary>
    ''' Both values are written from the boxes as they stand, including empty text.
    ''' </summary>
    Private Sub btnOwnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOwnApply.Click
        Set_StrRegValue(RegType.LOCAL_MACHINE, "Software\Microsoft\Windows NT\CurrentVersion", "RegisteredOwner", txtOwnName.Text)
        Set_StrRegValue(RegType.LOCAL_MACHINE, "Software\Microsoft\Windows NT\CurrentVersion", "RegisteredOrganization", txtOwnOrg.Text)
        StatusBar_Text("Tweak applied successfully, please log off to make changes in effect!")
    End Sub

    Private Sub lnkCablenut_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCablenut.LinkClicked
        ' Each link handler passes its address to Process.Start, which lets the shell open it with
        ' the default handler for web addresses.
        System.Diagnostics.Process.Start("http://www.broadbandnuts.com")
    End Sub

    Private Sub lnkSpeedguide_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSpeedguide.LinkClicked
        System.Diagnostics.Process.Start("http://forums.speedguide.net")
    End Sub

    Private Sub lnkTweakTest_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkTweakTest.LinkClicked
        System.Diagnostics.Process.Start("http://www.dslreports.com/tools")
    End Sub

#End Region

#Region " == Change Start Menu Speed == "
    Private Sub btnStartSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartSave.Click
        ' Stored as a string. Str puts a leading space before non-negative numbers, so a slider at
        ' 400 writes " 400".
        Set_StrRegValue(RegType.CURRENT_USER, "Control Panel\Desktop", "MenuShowDelay", Str(trkSpeed.Value))
        StatusBar_Text("Tweak had been saved, please logoff for changes to take effect!")
    End Sub

    Private Sub btnRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestore.Click
        ' Moves the slider to 400 first and then writes from the slider, so the control and the
        ' registry agree.
        trkSpeed.Value = 400
        Set_StrRegValue(RegType.CURRENT_USER, "Control Panel\Desktop", "MenuShowDelay", Str(trkSpeed.Value))
        StatusBar_Text("Default tweak had been restored!!")
    End Sub
#End Region


    ''' <summary>
    ''' One click writes three settings. AutoReboot is a DWORD 0 or 1 under LOCAL_MACHINE;
    ''' AutoEndTasks is the string "0" or "1", and HungAppTimeout is also written as a string, both
    ''' per user.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If chkAReboot.Checked = False Then
            Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\CrashControl", "AutoReboot", 0)
        Else
            Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\CrashControl", "AutoReboot", 1)
        End If

        If chkAEndTask.Checked = False Then
            Set_StrRegValue(RegType.CURRENT_USER, "Control Panel\Desktop", "AutoEndTasks", "0")
        Else
            Set_StrRegValue(RegType.CURRENT_USER, "Control Panel\Desktop", "AutoEndTasks", "1")
        End If

        ' The box's value is multiplied by 1000 before writing, so 5 becomes 5000.
        Set_StrRegValue(RegType.CURRENT_USER, "Control Panel\Desktop", "HungAppTimeout", numEndTOut.Value * 1000)
        StatusBar_Text("Tweak applied successfully, please log off to make changes in effect!")
    End Sub

    ''' <summary>
    ''' The splash stays up only while QueryRegistry and get_OSVersion run. After that, isAdmin
    ''' decides whether the machine-wide controls stay enabled.
    ''' </summary>
    Private Sub frmTweak_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        splash = New frmSplash
        splash.Show()

        QueryRegistry()
        get_OSVersion()

        splash.Close()
        splash = Nothing

        ' Of these controls, every one whose handler appears in this file writes under
        ' LOCAL_MACHINE.
        If isAdmin = False Then
            chkNoLastLogon.Enabled = False
            chkAutoRun.Enabled = False
            btnLoginApply.Enabled = False
            chkAReboot.Enabled = False
            chkMP3.Enabled = False
            btnOwnApply.Enabled = False
            chkPaging.Enabled = False
            chkClearPage.Enabled = False
            btnScanDskTOut.Enabled = False
            btnScanDskDefault.Enabled = False
            btnCPUPrior.Enabled = False
            btnCPUDefault.Enabled = False
            btnL2Cache.Enabled = False
            chkDiskAlloc.Enabled = False
            chkIOPageLimit.Enabled = False
        End If


        lblActionTime.Text = ""
        stsNote.Text = "miTweak-XP"
        stsNote.Refresh()

        Me.Text = "miTweak-XP (" & Version_Number & ")"

        Dim ResultMEM As MEMORYSTATUS
        GlobalMemoryStatus(ResultMEM)

        ' Converts bytes to megabytes with two divisions by 1024, so 536870912 bytes gives 512.
        ' CLng rounds any fraction to a whole number.
        IOPageLimit = CLng(ResultMEM.dwTotalPhys / 1024 / 1024)
        lblIOPageLimit.Text = "You have " & IOPageLimit & " MB of RAM available.  You should  use the RAM optimization."
        lblIOPageLimit.Refresh()

    End Sub

#Region " == Visual Style (Programs tab) == "

    Private Sub btnbrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' Only .exe files are offered, matching the path to which btnVSApply appends ".manifest".
        dlgVSFile.Filter = "Program Files (*.exe)| *.exe"
        ' On Cancel the box keeps what it holds, typed or chosen before.
        If dlgVSFile.ShowDialog() = DialogResult.OK Then
            txtVSPath.Text = dlgVSFile.FileName
        End If

    End Sub

    ''' <summary>
    ''' Works as a one-shot: the first tick clears the status note and then disables the timer, so
    ''' it fires again only after something enables it.
    ''' </summary>
    Private Sub stsNote_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stsNote_Timer.Tick
        stsNote.Text = ""
        stsNote_Timer.Enabled = False
    End Sub

    ''' <summary>
    ''' The checks run in order, first for an empty path and then for an existing manifest, before
    ''' any copy is tried.
    ''' </summary>
    Private Sub btnVSApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVSApply.Click
        Dim AppName As String

        'Check for error
        If txtVSPath.Text = "" Then
            MessageBox.Show("You need to either type in or click on the Browse button" & Chr(13) & "to select an application to apply Visual Style XP to it.", "Path Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' Dir returns an empty string when no file matches, so a non-zero length means a manifest
        ' already sits beside the program.
        If Len(Dir(txtVSPath.Text & ".manifest")) <> 0 Then
            Call MessageBox.Show("The Visual Style for this program already applied, please choose different program!", "Visual Style already applied", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The program's file name: "C:\Apps\foo.exe" gives "foo.exe".
        AppName = Microsoft.VisualBasic.Right(txtVSPath.Text, Len(txtVSPath.Text) - InStrRev(txtVSPath.Text, "\"))

        Try
            ' A copy failure shows its description. Preview stays disabled and PathofApp keeps
            ' its last value.
            FileCopy(AppPath & "\themes.exe.manifest", txtVSPath.Text & ".manifest")
            ' PathofApp is what Preview launches, so it is set only after the copy succeeds.
            PathofApp = txtVSPath.Text
            StatusBar_Text("Visual Style had been applied successfully to program file " & AppName & ".")
            btnPreview.Enabled = True
        Catch
            MessageBox.Show(Err.Description, "Visual Style Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        ' Shell waits at most 5 milliseconds for the program. Preview is then disabled, so another
        ' Apply is needed before the next launch.
        Shell(PathofApp, AppWinStyle.NormalFocus, True, 5)
        btnPreview.Enabled = False
    End Sub

#End Region

    ''' <summary>
    ''' Each tab's branch runs every time that tab is selected, not only the first time.
    ''' </summary>
    Private Sub tbTweakMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTweakMain.SelectedIndexChanged
        Dim TabStr As String

        TabStr = tbTweakMain.SelectedTab.Name

        If TabStr = "tbPrograms" Then
            ' Without themes.exe.manifest beside the program, the visual style frame is disabled.
            ' With it, the frame is enabled and the path box and Preview are reset, so an earlier
            ' apply cannot be previewed after leaving the tab.
            If Len(Dir(AppPath & "\themes.exe.manifest")) = 0 Then
                StatusBar_Text("miTweak-XP could not find the manifest file, therefore, you cannot use Visual Style.  Please send an email to support@tweaktool.example to get a copy.")
                fraVSXP.Enabled = False
            Else
                fraVSXP.Enabled = True
                btnPreview.Enabled = False
                txtVSPath.Text = ""
            End If

        ElseIf TabStr = "tbExplorer" Then
            ' A missing LoadTaskBar.exe disables chkRunTask and exits; if the file is found, the
            ' box is enabled.
            If Len(Dir(AppPath & "\LoadTaskBar.exe")) = 0 Then
                StatusBar_Text("miTweak-XP could not find the LoadTaskBar.exe file, therefore, you cannot run transparent taskbar on windows start.")
                chkRunTask.Enabled = False
                Exit Sub
            Else
                chkRunTask.Enabled = True
            End If

        ElseIf TabStr = "tbLogin" Then
            'Update the LogonTheme Name
            If Len(LastLogonTheme) <> 11 Then
                ' The bare name logonui.exe has 11 characters, so that value is skipped. Any other
                ' length, such as a full path kept by btnTPreview, fills the box.
                txtThemePath.Text = LastLogonTheme
            End If

        ElseIf TabStr = "tbMisc" Then
            ' Both lists are cleared first because this branch runs on every visit and would
            ' otherwise add the entries again. Hours run from 1 to 12 and minutes from 0 to 59.
            Dim CounterVal As Integer

            'Add Hour List
            cboHour.Items.Clear()
            cboMinute.Items.Clear()

            For CounterVal = 1 To 12
                cboHour.Items.Add(CounterVal)
            Next

            'Add Minute List
            For CounterVal = 0 To 59
                ' Minutes below 10 are added as strings with a leading zero, so 5 becomes "05"; 10
                ' to 59 are added as integers.
                If CounterVal < 10 Then
                    cboMinute.Items.Add("0" & CounterVal)
                Else
                    cboMinute.Items.Add(CounterVal)
                End If
            Next

        ElseIf TabStr = "tbLoginII" Then
            ' If LogonTheme.ini is not in System32, the list is emptied. Otherwise ReadConfig
            ' refills it from the file.
            If Dir("C:\Windows\System32\LogonTheme.ini") = "" Then
                lstThemeAdded.Items.Clear()
                Exit Sub
            Else
                ReadConfig()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the list, then adds each line of LogonTheme.ini as one item in file order, blank
    ''' lines included.
    ''' </summary>
    Private Sub ReadConfig()
        lstThemeAdded.Items.Clear()

        Dim CompLine As String

        Dim sr As System.IO.StreamReader = System.IO.File.OpenText("C:\Windows\System32\LogonTheme.ini")

        'Go to the first line of the file 
        sr.BaseStream.Seek(0, System.IO.SeekOrigin.Begin)

        ' Peek returns -1 at the end of the stream, so the loop stops after the last line; an
        ' empty file adds nothing.
        While sr.Peek() <> -1
            ' Assign a line of text to a string variable
            CompLine = sr.ReadLine()
            lstThemeAdded.Items.Add(CompLine)
        End While
        sr.Close()
    End Sub

    ''' <summary>
    ''' For each window class, the window found by FindWindow gets nmTLevel's value when its box is
    ''' checked and 255 when it is not. The lookup runs on every tick, so a window opened after its
    ''' box was checked is picked up on a later tick.
    ''' </summary>
    Private Sub tmrTransparency_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTransparency.Tick
        Dim Window As Integer

        Window = FindWindow(WindowClass.IE, Nothing)
        If chkIE.Checked = True Then
            SetTransparent(nmTLevel.Value, Window)
        Else
            SetTransparent(255, Window)
        End If

        Window = FindWindow(WindowClass.OL, Nothing)
        If chkOL.Checked = True Then
            SetTransparent(nmTLevel.Value, Window)
        Else
            SetTransparent(255, Window)
        End If

        Window = FindWindow(WindowClass.OLX, Nothing)
        If chkOE.Checked = True Then
            SetTransparent(nmTLevel.Value, Window)
        Else
            SetTransparent(255, Window)
        End If

        Window = FindWindow(WindowClass.NPad, Nothing)
        If chkNotepad.Checked = True Then
            SetTransparent(nmTLevel.Value, Window)
        Else
            SetTransparent(255, Window)
        End If

        Window = FindWindow(WindowClass.CPL, Nothing)
        If chkCP.Checked = True Then
            SetTransparent(nmTLevel.Value, Window)
        Else
            SetTransparent(255, Window)
        End If

        Window = FindWindow(WindowClass.MPL, Nothing)
        If chkWM.Checked = True Then
            SetTransparent(nmTLevel.Value, Window)
        Else
            SetTransparent(255, Window)
        End If

        Window = FindWindow(WindowClass.WE, Nothing)
        If chkWE.Checked = True Then
            SetTransparent(nmTLevel.Value, Window)
        Else
            SetTransparent(255, Window)
        End If

        Window = FindWindow(WindowClass.SMenu, Nothing)
        If chkStartMenu.Checked = True Then
            SetTransparent(nmTLevel.Value, Window)
        Else
            SetTransparent(255, Window)
        End If

        Window = FindWindow(WindowClass.MSWord, Nothing)
        If chkMSWord.Checked = True Then
            SetTransparent(nmTLevel.Value, Window)
        Else
            SetTransparent(255, Window)
        End If

        Window = FindWindow(WindowClass.mirc, Nothing)
        If chkmIRC.Checked = True Then
            SetTransparent(nmTLevel.Value, Window)
        Else
            SetTransparent(255, Window)
        End If

        Window = FindWindow(WindowClass.PEdit, Nothing)
        If chkPEdit.Checked = True Then
            SetTransparent(nmTLevel.Value, Window)
        Else
            SetTransparent(255, Window)
        End If

        Window = FindWindow(WindowClass.XCel, Nothing)
        If chkXcel.Checked = True Then
            SetTransparent(nmTLevel.Value, Window)
        Else
            SetTransparent(255, Window)
        End If

        Window = FindWindow(WindowClass.Calc, Nothing)
        If chkCalc.Checked = True Then
            SetTransparent(nmTLevel.Value, Window)
        Else
            SetTransparent(255, Window)
        End If
    End Sub

    '-- Minimize to Tray
    Private Sub mnuSystem_Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSystem_Min.Click
        ' The tray icon is shown only while the form is hidden; clicking the icon reverses both
        ' steps.
        ntfTweak.Visible = True
        Me.Hide()
    End Sub

    Private Sub ntfTweak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ntfTweak.Click
        Me.Show()
        ntfTweak.Visible = False
    End Sub

    '--  Transparency Effect
    Private Sub chkEFX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEFX.CheckedChanged
        '-- Disable Frame
        If chkEFX.Checked = True Then
            ' The timer and the frame change together: checked stops the timer and locks the
            ' frame, and cleared enables both.
            tmrTransparency.Enabled = False
            fraEFX.Enabled = False

        Else
            fraEFX.Enabled = True
            tmrTransparency.Enabled = True
        End If
    End Sub

    Private Sub tmrClock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClock.Tick
        ' "h:mm tt" gives text such as "3:05 PM". btnStart reads this label back as the current
        ' time, so seconds play no part in its comparison.
        lblClock.Text = Format(Now, "h:mm tt")
        lblClock.Refresh()


    End Sub

    ''' <summary>
    ''' Validates the three time pickers, builds the target time from the date picker and the
    ''' combos, and refuses it if it is earlier than the clock label's time. On success it records
    ''' the time in lblActionTime, locks the inputs, enables btnStop and starts tmrAction.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Dim FutureDate As Date
        Dim NowDate As Date
        Dim DateDif As Long

        'Check for error
        If cboHour.Text = "" Or cboMinute.Text = "" Or cboAPM.Text = "" Then
            MessageBox.Show("You need to select the time from the drop down list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        FutureDate = CDate(Format(dtShutdown.Value, "Short Date") & " " & cboHour.Text & ":" & cboMinute.Text & " " & cboAPM.Text)
        NowDate = CDate(Format(Now, "Short Date") & " " & CDate(lblClock.Text()))
        ' DateDiff returns NowDate minus FutureDate in seconds. A target of 3:00 PM with the clock
        ' at 3:05 PM gives 300 and is rejected; a target equal to the clock gives 0 and is
        ' accepted.
        DateDif = DateDiff(DateInterval.Second, FutureDate, NowDate)
        If DateDif > 0 Then
            MessageBox.Show("You cannot specify the time that already past.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        lblActionTime.Text = Format(dtShutdown.Value, "Short Date") & "  " & cboHour.Text & ":" & cboMinute.Text & " " & cboAPM.Text
        ' Disabling the pickers and options keeps the scheduled time from changing while tmrAction
        ' runs, and btnStop is the one control left to end it.
        btnStart.Enabled = False
        optShutdown.Enabled = False
        optLogOff.Enabled = False
        optRestart.Enabled = False
        btnStop.Enabled = True
        tmrAction.Enabled = True
        dtShutdown.Enabled = False
        cboHour.Enabled = False
        cboAPM.Enabled = False
        cboMinute.Enabled = False

    End Sub
End Class
