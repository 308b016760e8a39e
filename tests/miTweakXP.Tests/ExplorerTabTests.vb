' Windows Explorer tab, through frmTweak's own handlers on the tests' stand-in machine.
Imports miTweak_XP

Public Class ExplorerTabTests
    ''' <summary>
    ''' Given with its HKCU prefix because the tests' SetValue and Value helpers take the hive as
    ''' part of the path.
    ''' </summary>
    Private Const Policies As String = "HKCU\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    ''' <summary>
    ''' Kept without a hive because the test uses it in two ways: through Value with "HKLM\" in
    ''' front, and directly with Registry.LocalMachine.OpenSubKey.
    ''' </summary>
    Private Const MediaPlayer As String = "SOFTWARE\Microsoft\MediaPlayer\Settings"

    Public Sub New()
        ' xUnit builds a new instance of the class for each Fact, so TestMachine.Reset runs before
        ' every test in this class.
        TestMachine.Reset()
    End Sub

    <Fact>
    Public Sub DocumentsAndHelpBoxesKeepTheStoredChoiceOverAStart()
        SetValue(Policies, "NoRecentDocsMenu", 0)
        SetValue(Policies, "NoSMHelp", 1)

        Using form As frmTweak = StartupTests.ScannedForm()
            Assert.True(form.chkHideDoc.Checked)
            Assert.False(form.chkShowHelp.Checked)
        End Using
        Assert.Equal(0, Value(Policies, "NoRecentDocsMenu"))
        Assert.Equal(1, Value(Policies, "NoSMHelp"))
    End Sub

    <Fact>
    Public Sub Mp3QualityCreatesAndRemovesOnlyMp3Encoding()
        ' EnableMP3 is set first so the test can show that unticking removes only the MP3Encoding
        ' subkey and leaves this sibling value under Settings as it was.
        SetValue("HKLM\" & MediaPlayer, "EnableMP3", 1)
        Using form As New frmTweak()
            form.chkMP3.Checked = True
            Raise(form, "chkMP3_Click")
            Assert.Equal(192000, Value("HKLM\" & MediaPlayer & "\MP3Encoding", "HighRate"))

            form.chkMP3.Checked = False
            Raise(form, "chkMP3_Click")
        End Using
        ' Unticking must delete the whole MP3Encoding subkey, not only its HighRate value, so
        ' opening the subkey gives Nothing.
        Assert.Null(Microsoft.Win32.Registry.LocalMachine.OpenSubKey(MediaPlayer & "\MP3Encoding"))
        Assert.Equal(1, Value("HKLM\" & MediaPlayer, "EnableMP3"))
    End Sub

    <Fact>
    Public Sub SliderGivesTheTaskbarItsAlpha()
        ' The Scroll handler applies the slider's value at once, and the logged call names the
        ' taskbar by its window class, Shell_TrayWnd.
        Using form As New frmTweak()
            form.trkTransTB.Value = 100
            Raise(form, "trkTransTB_Scroll")
        End Using
        Assert.Contains("SetLayeredWindowAttributes Shell_TrayWnd alpha=100 flags=2", LogLines())
    End Sub

    <Fact>
    Public Sub RunAtStartupWritesAndRemovesTheLoadTaskBarEntry()
        Dim run As String = "HKCU\Software\Microsoft\Windows\CurrentVersion\Run"
        ' Started from a shortcut: the working folder is not the program's own.
        AppPath = Path.Combine(Drive, "miTweak-XP")
        Using form As New frmTweak()
            ' One click does two things: it stores the slider value as the string "150" in
            ' TaskBarValue, and it points Run\TransBar at LoadTaskBar.exe in AppPath rather than
            ' in the working folder; unticking deletes TransBar again.
            form.trkTransTB.Value = 150
            form.chkRunTask.Checked = True
            Raise(form, "chkRunTask_Click")
            Assert.Equal("150", Value("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\VisualEffects", "TaskBarValue"))
            Assert.Equal(AppPath & "\LoadTaskBar.exe", Value(run, "TransBar"))

            form.chkRunTask.Checked = False
            Raise(form, "chkRunTask_Click")
            Assert.Null(Value(run, "TransBar"))
        End Using
    End Sub

    <Fact>
    Public Sub RunAtStartupIsDisabledWithoutLoadTaskBar()
        ' This test puts no LoadTaskBar.exe in the folder AppPath names, and raises the tab
        ' handler itself after SelectedTab is set, so the handler must leave chkRunTask disabled.
        AppPath = Path.Combine(Drive, "miTweak-XP")
        Using form As New frmTweak()
            form.tbTweakMain.SelectedTab = form.tbExplorer
            Raise(form, "tbTweakMain_SelectedIndexChanged")
            Assert.False(form.chkRunTask.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub L2CacheRefusesEmptyAndNonNumericValues()
        Dim memoryManagement As String = "HKLM\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management"
        ' An empty box and a non-numeric box each show one dialog, and the second case also clears
        ' the box; neither case writes SecondLevelDataCache, and only "512" is stored, as an
        ' integer.
        Using form As New frmTweak()
            form.txtL2Cache.Text = ""
            Assert.Equal({"No L2 Cache value"}, Dialogs(Sub() Raise(form, "btnL2Cache_Click")))
            form.txtL2Cache.Text = "lots"
            Assert.Equal({"Non-numeric values detected"}, Dialogs(Sub() Raise(form, "btnL2Cache_Click")))
            Assert.Equal("", form.txtL2Cache.Text)
            Assert.Null(Value(memoryManagement, "SecondLevelDataCache"))

            form.txtL2Cache.Text = "512"
            Raise(form, "btnL2Cache_Click")
        End Using
        Assert.Equal(512, Value(memoryManagement, "SecondLevelDataCache"))
    End Sub

    <Fact>
    Public Sub PolicyBoxesWriteTheirValues()
        Using form As New frmTweak()
            ' chkAutoRun is checked without raising any handler, yet Autorun is expected at once;
            ' the other two boxes only write when their Click handlers are raised.
            form.chkAutoRun.Checked = True
            Assert.Equal(1, Value("HKLM\System\CurrentControlSet\Services\Cdrom", "Autorun"))

            form.chkDiskAlloc.Checked = True
            Raise(form, "chkDiskAlloc_Click")
            ' ContigFileAllocSize is expected as the integer 512, but DontDisplayLastUserName as
            ' the string "1".
            Assert.Equal(512, Value("HKLM\SYSTEM\CurrentControlSet\Control\FileSystem", "ContigFileAllocSize"))

            form.chkNoLastLogon.Checked = True
            Raise(form, "chkNoLastLogon_Click")
            Assert.Equal("1", Value("HKLM\SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "DontDisplayLastUserName"))
        End Using
    End Sub
End Class
