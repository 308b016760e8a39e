Option Strict Off
Option Explicit On
Partial Public Class frmTweak
	Inherits System.Windows.Forms.Form

    Private Class WindowClass

        '-----------------------------------------
        'These constants are used to retrieve window info
        'for various applications
        '-----------------------------------------
        Public Const IE As String = "IEFrame"
        Public Const WE As String = "ExploreWClass"
        Public Const OL As String = "rctrl_renwnd32"
        Public Const NPad As String = "Notepad"
        Public Const SMenu As String = "BaseBar"
        Public Const CPL As String = "CabinetWClass"
        Public Const OLX As String = "Outlook Express Browser Class"
        Public Const MPL As String = "WMPlayerApp"
        Public Const mirc As String = "mIRC32"
        Public Const MSWord As String = "OpusApp"
        Public Const XCel As String = "XLMAIN"
        Public Const PEdit As String = "MSPhotoEditor32MainClass"
        Public Const Calc As String = "SciCalc"
    End Class

    ''' <summary>
    ''' Each tick rebuilds the current moment as the short-date text, two spaces, then the clock
    ''' label's text, and compares it with lblActionTime as an exact string. The action fires only
    ''' on a tick where both strings are identical, so lblActionTime must be written in this same
    ''' layout.
    ''' </summary>
    Private Sub tmrAction_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAction.Tick
        Dim tmpU, tmpTime As String

        tmpU = Format(Now, "Short Date") & "  " & lblClock.Text
        tmpTime = lblActionTime.Text

        ' An empty lblActionTime, as left by btnStop_Click, can never equal the built string, so a
        ' stopped schedule cannot fire.
        If tmpTime = tmpU Then
            ' Only the first checked option is acted on. If none is checked, nothing happens and
            ' the timer keeps running, so later ticks with the same time text test again.
            If optShutdown.Checked = True Then
                Call ShutDown()
                ' The timer is disabled and End then stops the process right after the action
                ' call. Each branch therefore runs its action at most once.
                tmrAction.Enabled = False
                End
            ElseIf optLogOff.Checked = True Then
                Call LogOff()
                tmrAction.Enabled = False
                End
            ElseIf optRestart.Checked = True Then
                Call ReStart()
                tmrAction.Enabled = False
                End
            End If
        End If
    End Sub

    ''' <summary>
    ''' Undoes a running schedule. The timer stops and the label is cleared so no later tick can
    ''' match. Start, the three action options, the date picker and the hour, minute and AM/PM boxes
    ''' are re-enabled so a new time can be picked.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click

        tmrAction.Enabled = False
        btnStart.Enabled = True
        btnStop.Enabled = False
        lblActionTime.Text = ""
        optShutdown.Enabled = True
        optRestart.Enabled = True
        optLogOff.Enabled = True
        dtShutdown.Enabled = True
        cboHour.Enabled = True
        cboAPM.Enabled = True
        cboMinute.Enabled = True
    End Sub

    Private Sub btnLogonThemeBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogonThemeBrowse.Click
        ' The filter only offers files named logonui.exe. The chosen full path replaces
        ' txtLogonTheme only when the dialog returns OK; Cancel leaves the box as it was.
        dlgLogonTheme.Filter = "Logon UI Files (logonui.exe)|logonui.exe"
        If dlgLogonTheme.ShowDialog() = DialogResult.OK Then
            txtLogonTheme.Text = dlgLogonTheme.FileName
        End If
    End Sub

    Private Sub btnLogonRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogonRemove.Click


        ' Nothing converts to 0 for an Integer comparison, so both tests check for zero. An empty
        ' list only shows a status message; a list with no selection shows an error box.
        If lstThemePath.Items.Count = Nothing Then
            StatusBar_Text("The list is empty!")
            Exit Sub
        ElseIf lstThemePath.SelectedItems.Count = Nothing Then
            MessageBox.Show("You need to select a file to be removed from list!", "Remove Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim strTmpThemeFile As String
        ' The selected text is kept before removal so the status message can still name the item
        ' after it leaves the list.
        strTmpThemeFile = lstThemePath.SelectedItem
        lstThemePath.Items.Remove(lstThemePath.SelectedItem)
        StatusBar_Text("Item " & strTmpThemeFile & " had been removed from the list.")
    End Sub

    Private Sub btnLogonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogonAdd.Click


        ' Blank text is refused before the list is touched.
        If txtLogonTheme.Text = "" Then
            MessageBox.Show("You need to specify a logon theme file to be added!", "Add Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim Cnt As Integer

        ' An empty list takes the path directly. Otherwise every entry is compared with the text,
        ' and an equal entry stops the add with an error, so the list never holds the same path
        ' twice.
        If lstThemePath.Items.Count = Nothing Then
            lstThemePath.Items.Add(txtLogonTheme.Text)
            StatusBar_Text("Item " & txtLogonTheme.Text & " was added to the list.")
            Exit Sub
        Else
            For Cnt = 0 To lstThemePath.Items.Count - 1
                If lstThemePath.Items(Cnt) = txtLogonTheme.Text Then
                    MessageBox.Show(CStr("the item " & lstThemePath.Items(Cnt) & " is already added to the list"), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next
            lstThemePath.Items.Add(txtLogonTheme.Text)
            StatusBar_Text("Item " & txtLogonTheme.Text & " was added to the list.")
        End If

    End Sub

    Private Sub btnLogonRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogonRemoveAll.Click
        lstThemePath.Items.Clear()
        StatusBar_Text("All items had been removed.")
    End Sub

    ''' <summary>
    ''' Appends the list to LogonTheme.ini, then clears the list and calls ReadConfig. An empty list
    ''' is refused first, so the file is never opened for nothing.
    ''' </summary>
    Private Sub btnLogonThemeSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogonThemeSave.Click
        Dim Cnt As Integer

        If lstThemePath.Items.Count = Nothing Then
            MessageBox.Show("This list is empty, please add files into list.", "Save Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Try
            ' OpenOrCreate keeps any existing contents, and the seek to the end below makes each
            ' save append rather than overwrite.
            Dim S As New System.IO.FileStream("C:\Windows\System32\LogonTheme.ini", IO.FileMode.OpenOrCreate)
            Dim sWriter As New System.IO.StreamWriter(S)
            sWriter.BaseStream.Seek(0, IO.SeekOrigin.End)

            For Cnt = 0 To lstThemePath.Items.Count - 1
                ' Each path is followed by vbCr alone, a carriage return with no line feed. Two
                ' paths a and b therefore add "a", CR, "b", CR to the file.
                sWriter.Write(lstThemePath.Items(Cnt) & vbCr)
            Next

            sWriter.Close()

            ' The list is cleared only after Close succeeds. An exception jumps to Catch first, so
            ' the list keeps its entries then.
            lstThemePath.Items.Clear()
            StatusBar_Text("List had been saved and cleared")

            ReadConfig()
        Catch
            StatusBar_Text("There were error while writing out to file.")
            MessageBox.Show(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Removes the side-by-side manifest for the chosen program. The manifest name is the full
    ''' program path plus ".manifest", for example C:\x\app.exe gives C:\x\app.exe.manifest.
    ''' </summary>
    Private Sub cmdUndoVS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUndoVS.Click

        Dim tmpVSFile As String

        If txtVSPath.Text = "" Then
            MessageBox.Show("You must first select a program to uninstall Visual Style.", "Uninstall Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Dir returns an empty string when no file matches, which selects the information message
        ' instead of Kill.
        tmpVSFile = Dir(txtVSPath.Text & ".manifest")
        If tmpVSFile <> "" Then
            Kill(txtVSPath.Text & ".manifest")
            StatusBar_Text("The Visual Style had been uninstalled successfully!")
        Else
            MessageBox.Show("Visual Style had not yet been applied to " + txtVSPath.Text + " just yet!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same checks and removal as btnLogonRemove_Click, applied to lstThemeAdded.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click

        If lstThemeAdded.Items.Count = Nothing Then
            StatusBar_Text("The list is empty!")
            Exit Sub
        ElseIf lstThemeAdded.SelectedItems.Count = Nothing Then
            MessageBox.Show("You need to select a file to be removed from list!", "Remove Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim strTmpThemeFile As String
        strTmpThemeFile = lstThemeAdded.SelectedItem
        lstThemeAdded.Items.Remove(lstThemeAdded.SelectedItem)
        StatusBar_Text("Item " & strTmpThemeFile & " had been removed from the list.")
    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click
        ' Only the on-screen list is emptied. LogonTheme.ini changes only when
        ' btnAddedUpdate_Click rewrites it.
        lstThemeAdded.Items.Clear()
    End Sub

    Private Sub btnAddedUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddedUpdate.Click
        Dim Cnt As Integer
        Try
            ' FileMode.Create truncates an existing file, so the file ends up holding exactly the
            ' current lstThemeAdded entries. With no empty-list check here, an empty list leaves
            ' an empty file.
            Dim S As New System.IO.FileStream("C:\Windows\System32\LogonTheme.ini", IO.FileMode.Create)
            Dim sWriter As New System.IO.StreamWriter(S)
            sWriter.BaseStream.Seek(0, IO.SeekOrigin.Begin)

            For Cnt = 0 To lstThemeAdded.Items.Count - 1
                ' Entries use the same carriage-return separator that btnLogonThemeSave_Click
                ' writes.
                sWriter.Write(lstThemeAdded.Items(Cnt) & vbCr)
            Next

            sWriter.Close()
            StatusBar_Text("Config file had been updated!")
        Catch
            StatusBar_Text("There were error while writing out to file.")
            MessageBox.Show(Err.Description)
        End Try

    End Sub

    Private Sub btnAddedRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddedRefresh.Click
        ' Reloads the list from the config file and discards any unsaved edits in lstThemeAdded.
        ReadConfig()
    End Sub

    ''' <summary>
    ''' Handles Click, not CheckedChanged, so the startup scan can set the box without writing.
    ''' Checked writes 1 and cleared writes 0, and the same status text appears in both directions.
    ''' </summary>
    Private Sub chkCDR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCDR.Click
        If chkCDR.Checked = True Then
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoCDBurning", 1)
        Else
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoCDBurning", 0)
        End If
        StatusBar_Text("Built-in CDR function had been disabled.  Please reboot to take effect.")
    End Sub

    Private Sub chkRightClick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRightClick.Click
        If chkRightClick.Checked = True Then
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoViewContextMenu", 1)
        Else
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoViewContextMenu", 0)
        End If
        StatusBar_Text("Right Click to Desktop is now disabled.  Please reboot!")
    End Sub

    ''' <summary>
    ''' SnapToDefaultButton is written as the strings "1" and "0", not as a DWORD. The startup scan
    ''' compares it with "1" as a string.
    ''' </summary>
    Private Sub chkMouseFocus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMouseFocus.Click
        If chkMouseFocus.Checked = True Then
            Set_StrRegValue(RegType.CURRENT_USER, "Control Panel\Mouse", "SnapToDefaultButton", "1")
        Else
            Set_StrRegValue(RegType.CURRENT_USER, "Control Panel\Mouse", "SnapToDefaultButton", "0")
        End If
        StatusBar_Text("Mouse Focus to active application is now enabled, please reboot.")
    End Sub

    Private Sub mnuEULA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEULA.Click
        Dim frmEULA_Acces As New frmEULA
        ' ShowDialog with Me as owner blocks this form until the dialog closes.
        frmEULA_Acces.ShowDialog(Me)
        frmEULA_Acces = Nothing
    End Sub

    Private Sub trkTransTB_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkTransTB.Scroll
        ' Scroll is raised by user movement, so QueryRegistry setting trkTransTB.Value at startup
        ' does not call this. Every step of a drag passes the new value on at once.
        MakeTaskbarTransparent(trkTransTB.Value)
    End Sub

    Private Sub mnuUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdates.Click
        Dim Updates_Access As New frmUpdates
        Updates_Access.ShowDialog(Me)
        Updates_Access = Nothing
    End Sub

    Private Sub chkThumbNail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkThumbNail.Click
        If chkThumbNail.Checked = True Then
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "DisableThumbnailCache", 1)
        Else
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "DisableThumbnailCache", 0)
        End If
        StatusBar_Text("Tweak applied successfully, please log off to make changes take effect.")
    End Sub

    Private Sub chkDiskAlloc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDiskAlloc.Click
        If chkDiskAlloc.Checked = True Then
            ' 512 is the only value the startup scan reads back as checked. Clearing writes 0,
            ' which leaves the box unchecked on the next start.
            Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\FileSystem", "ContigFileAllocSize", 512)
        Else
            Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\FileSystem", "ContigFileAllocSize", 0)
        End If
        StatusBar_Text("Tweak applied successfully, please reboot to take effect.")
    End Sub

    ''' <summary>
    ''' The value is checked only for being non-empty and numeric before it is written as a DWORD.
    ''' </summary>
    Private Sub btnL2Cache_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnL2Cache.Click
        Dim L2CacheVal As Integer
        If txtL2Cache.Text = "" Then
            MessageBox.Show("You need to enter a value in the textbox.", "No L2 Cache value", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf IsNumeric(txtL2Cache.Text) = False Then
            MessageBox.Show("You cannot enter not numeric value in this textbox. Please try again!", "Non-numeric values detected", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtL2Cache.Text = ""
            Exit Sub
        End If
        ' With Option Strict Off the text converts implicitly to Integer, so "256" becomes 256 and
        ' a numeric string like "1.5" is rounded to 2 before it is written.
        L2CacheVal = txtL2Cache.Text
        Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "SecondLevelDataCache", L2CacheVal)
        StatusBar_Text("Tweak applied successfully, please reboot to take effect.")
    End Sub

    ''' <summary>
    ''' Unlike most tweaks here, this one handles CheckedChanged. Setting the box in code during the
    ''' startup scan therefore also writes NoLowDiskSpaceChecks and shows the status text.
    ''' </summary>
    Private Sub chkLowDisc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLowDisc.CheckedChanged
        If chkLowDisc.Checked = True Then
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoLowDiskSpaceChecks", 1)
        Else
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoLowDiskSpaceChecks", 0)
        End If
        StatusBar_Text("Tweak applied successfully, please reboot your machine.")

    End Sub

    Private Sub chkCDROMBoost_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub chkIOPageLimit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIOPageLimit.Click

        If chkIOPageLimit.Checked = True Then
            ' IOPageLimit picks the size band: 0 to 64 gives &H1000 (4096), 65 to 128 gives &H4000
            ' (16384), 129 to 511 gives &H10000 (65536). Anything else, including 512 and up or
            ' any negative value, gives &H40000 (262144). For example, 256 writes 65536.
            Select Case IOPageLimit
                Case 0 To 64
                    Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "IoPageLockLimit", &H1000)
                Case 65 To 128
                    Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "IoPageLockLimit", &H4000)
                Case 129 To 511
                    Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "IoPageLockLimit", &H10000)
                Case Else
                    Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "IoPageLockLimit", &H40000)
            End Select
        Else
            ' Unchecking writes 0, which the startup scan treats like a missing value and shows as
            ' unchecked.
            Set_DWORDRegValue(RegType.LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "IoPageLockLimit", 0)
        End If
        StatusBar_Text("RAM optimization had been applied, please reboot.")
    End Sub

    Private Sub chkNoStartmenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNoStartmenu.Click
        If chkNoStartmenu.Checked = True Then
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoChangeStartMenu", 1)
        Else
            Set_DWORDRegValue(RegType.CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoChangeStartMenu", 0)
        End If
        StatusBar_Text("Tweak applied successfully, please logoff to take effect")

    End Sub

    Private Sub chkNoLastLogon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNoLastLogon.Click
        If chkNoLastLogon.Checked = True Then
            ' DontDisplayLastUserName is written as a string under LOCAL_MACHINE. The startup scan
            ' checks the box only for "1".
            Set_StrRegValue(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "DontDisplayLastUserName", "1")
        Else
            Set_StrRegValue(RegType.LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "DontDisplayLastUserName", "0")
        End If
        StatusBar_Text("Tweak applied successfully, please reboot to take effect")

    End Sub

    ''' <summary>
    ''' Checked writes 1 and cleared writes 0. The startup scan checks the box back only for 1.
    ''' </summary>
    Private Sub chkNoFileType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNoFileType.Click
        If chkNoFileType.Checked = True Then
            Set_DWORDRegValue(RegType.CURRENT_USER, "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoFileAssociate", 1)
        Else
            Set_DWORDRegValue(RegType.CURRENT_USER, "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoFileAssociate", 0)
        End If
        StatusBar_Text("Tweak applied successfully, please logoff to take effect")
    End Sub

    Private Sub mnuOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOnline.Click
        ' Process.Start hands the address to the shell, which opens it with the default browser,
        ' and returns without waiting.
        Process.Start("http://www.mitweak.example")
    End Sub


End Class
