' miTweak-XP's menus, through frmTweak's own handlers on the tests' stand-in machine.
Imports miTweak_XP

Public Class MenuTests
    Public Sub New()
        TestMachine.Reset()
    End Sub

    <Fact>
    Public Sub ToolsStartExplorerAndRegistryEditorThroughWScriptShell()
        ' The registry editor stays open for a while; the form does not wait for it.
        File.AppendAllText(Path.Combine(Drive, "Windows", "regedit.exe"), "sleep 10" & vbLf)
        ' Proves that neither Tools handler waits for its program: regedit.exe sleeps for 10
        ' seconds here, yet both clicks must finish in under 5.
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Using form As New frmTweak()
            Raise(form, "mnuMain_Tools_WE_Click")
            Raise(form, "mnuMain_Tools_RE_Click")
        End Using
        Assert.True(clock.Elapsed.TotalSeconds < 5)
        Threading.Thread.Sleep(500)
        ' The two programs run side by side and may log in either order, so the lines are sorted
        ' by ordinal comparison after a short wait.
        Assert.Equal({"Explorer.exe /e,/n, C:\", "regedit.exe "}, LogLines().OrderBy(Function(line) line, StringComparer.Ordinal))
    End Sub

    <Fact>
    Public Sub ExitLeavesTheCutKeyToTextBoxes()
        Using form As New frmTweak()
            Assert.NotEqual(Windows.Forms.Shortcut.CtrlX, form.mnuMain_System_Exit.Shortcut)
        End Using
    End Sub

    <Fact>
    Public Sub ToolsShowTheShutdownDialogAndLockTheWorkstation()
        Using form As New frmTweak()
            Raise(form, "mnuMain_Tools_Shut_Click")
            Raise(form, "mnuMain_Tools_Lock_Click")
        End Using
        ' The lock command logs only after a short wait, so the test sleeps before reading the
        ' log; it then expects the shutdown dialog first and the lock second.
        Threading.Thread.Sleep(500)
        Assert.Equal({"SHShutDownDialog 8", "rundll32.exe user32.dll, LockWorkStation"}, LogLines())
    End Sub

    <Fact>
    Public Sub HelpAndUpdatesOpenTheirDialogs()
        Using form As New frmTweak()
            Assert.Equal({"About miTweak-XP"}, Dialogs(Sub() Raise(form, "mnuMain_Help_About_Click")))
            Assert.Equal({"End User Licence Agreement"}, Dialogs(Sub() Raise(form, "mnuEULA_Click")))
            Assert.Equal({"Check for Updates"}, Dialogs(Sub() Raise(form, "mnuUpdates_Click")))
        End Using
    End Sub
End Class
