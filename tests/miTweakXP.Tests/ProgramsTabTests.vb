' Programs tab, through frmTweak's own handlers on the tests' stand-in machine.
Imports miTweak_XP

Public Class ProgramsTabTests
    Public Sub New()
        TestMachine.Reset()
        ' AppPath points at the test output folder, which holds the themes.exe.manifest that the
        ' Visual Style test compares against.
        AppPath = Output
    End Sub

    <Fact>
    Public Sub VisualStyleGoesBesideTheProgramNamedInTheBoxAndUninstallRemovesIt()
        Dim program As String = Path.Combine(Drive, "Apps", "notes.exe")
        Directory.CreateDirectory(Path.GetDirectoryName(program))
        File.WriteAllText(program, "")

        Using form As New frmTweak()
            form.txtVSPath.Text = program
            Raise(form, "btnVSApply_Click")
            ' The manifest is copied unchanged beside the program, under the program's full name
            ' plus ".manifest".
            Assert.Equal(File.ReadAllText(Path.Combine(Output, "themes.exe.manifest")), File.ReadAllText(program & ".manifest"))
            Assert.True(form.btnPreview.Enabled)

            ' Undo runs before the form is disposed; the check that follows shows the copied
            ' manifest has been deleted.
            Raise(form, "cmdUndoVS_Click")
        End Using
        Assert.False(File.Exists(program & ".manifest"))
    End Sub

    <Fact>
    Public Sub CrashSettingsAreSaved()
        Using form As New frmTweak()
            form.chkAReboot.Checked = True
            form.chkAEndTask.Checked = True
            ' The box is in seconds: 5 is stored as the string "5000", milliseconds. AutoReboot is
            ' stored as a number and AutoEndTasks as the string "1".
            form.numEndTOut.Value = 5
            Raise(form, "btnSave_Click")
        End Using
        Assert.Equal(1, Value("HKLM\SYSTEM\CurrentControlSet\Control\CrashControl", "AutoReboot"))
        Assert.Equal("1", Value("HKCU\Control Panel\Desktop", "AutoEndTasks"))
        Assert.Equal("5000", Value("HKCU\Control Panel\Desktop", "HungAppTimeout"))
    End Sub

    <Theory>
    <InlineData(64, &H1000)>
    <InlineData(128, &H4000)>
    <InlineData(511, &H10000)>
    <InlineData(512, &H40000)>
    Public Sub RamOptimizationSetsIoPageLockLimitByMemorySize(ByVal memoryMB As Long, ByVal limit As Integer)
        ' The memory size is set through IOPageLimit before the form is created.
        IOPageLimit = memoryMB
        Using form As New frmTweak()
            form.chkIOPageLimit.Checked = True
            Raise(form, "chkIOPageLimit_Click")
        End Using
        Assert.Equal(limit, Value("HKLM\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "IoPageLockLimit"))
    End Sub

    <Fact>
    Public Sub ClearingRamOptimizationTurnsItOff()
        ' A large size makes the first click write a nonzero limit, so the 0 read later can only
        ' come from clearing the box.
        IOPageLimit = 2048
        Using form As New frmTweak()
            form.chkIOPageLimit.Checked = True
            Raise(form, "chkIOPageLimit_Click")
            form.chkIOPageLimit.Checked = False
            Raise(form, "chkIOPageLimit_Click")
        End Using
        Assert.Equal(0, Value("HKLM\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "IoPageLockLimit"))
        ' A fresh scan must read the stored 0 as off.
        Using form As frmTweak = StartupTests.ScannedForm()
            Assert.False(form.chkIOPageLimit.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub VisualStyleIsDisabledWithoutTheManifest()
        ' Reset never creates this folder, so there is no manifest in it.
        AppPath = Path.Combine(Drive, "miTweak-XP")
        Using form As New frmTweak()
            form.tbTweakMain.SelectedTab = form.tbPrograms
            ' The manifest check runs when the Programs tab is selected, so the test selects it
            ' and raises the change event itself.
            Raise(form, "tbTweakMain_SelectedIndexChanged")
            Assert.False(form.fraVSXP.Enabled)
            Assert.StartsWith("miTweak-XP could not find the manifest file", form.stsNote.Text)
        End Using
    End Sub
End Class
