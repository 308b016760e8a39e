' miTweak-XP's start-up scan and LoadTaskBar at logon, against the tests' stand-in machine.
Imports miTweak_XP

Public Class StartupTests
    Private Const Desktop As String = "HKCU\Control Panel\Desktop"
    Private Const Winlogon As String = "HKLM\SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon"
    Private Const VisualEffects As String = "HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\VisualEffects"

    Public Sub New()
        TestMachine.Reset()
    End Sub

    Friend Shared Function ScannedForm() As frmTweak
        Dim form As New frmTweak()
        ' The scan is the non-public QueryRegistry method, called by reflection with no arguments,
        ' so tests get a form filled from the registry.
        form.GetType().GetMethod("QueryRegistry", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, Nothing)
        Return form
    End Function

    <Fact>
    Public Sub ScanShowsStoredValues()
        SetValue(Winlogon, "LegalNoticeCaption", "Authorised use only")
        ' HungAppTimeout is a string in milliseconds, so "5000" must show as 5 seconds.
        SetValue(Desktop, "HungAppTimeout", "5000")
        ' Stored without the leading space the program writes, and it must still be read as 200.
        SetValue(Desktop, "MenuShowDelay", "200")
        SetValue("HKLM\SYSTEM\CurrentControlSet\Control\CrashControl", "AutoReboot", 1)
        SetValue("HKLM\SYSTEM\CurrentControlSet\Control\Session Manager", "AutoChkTimeOut", 5)
        ' The taskbar transparency is stored as a string and must show on the slider as 180.
        SetValue(VisualEffects, "TaskBarValue", "180")

        Using form As frmTweak = ScannedForm()
            Assert.Equal("Authorised use only", form.txtLoginTitle.Text)
            Assert.Equal(5D, form.numEndTOut.Value)
            Assert.Equal(200, form.trkSpeed.Value)
            Assert.True(form.chkAReboot.Checked)
            Assert.Equal(5D, form.numScanDsk.Value)
            Assert.Equal(180, form.trkTransTB.Value)
        End Using
    End Sub

    <Fact>
    Public Sub ScanFallsBackToDefaultsWhenValuesAreMissing()
        ' Seeds this value, so it is not among the values left missing for the defaults below.
        SetValue("HKLM\System\CurrentControlSet\Control\PriorityControl", "Win32PrioritySeparation", 24)
        ' Removes the key that Reset seeds, so the Recycle Bin name is missing too.
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Windows\ShellNoRoam\MUICache")
        Using form As frmTweak = ScannedForm()
            Assert.Equal("", form.txtRecycleBin.Text)
            Assert.Equal(20D, form.numEndTOut.Value)
            Assert.Equal(400, form.trkSpeed.Value)
            Assert.Equal("0", form.txtL2Cache.Text)
            Assert.Equal(form.trkTransTB.Maximum, form.trkTransTB.Value)
            ' The defaults: 20 seconds to end tasks, a menu delay of 400, "0" for the L2 cache,
            ' the transparency slider at its maximum and 10 seconds for the disk check.
            Assert.Equal(10D, form.numScanDsk.Value)
        End Using
        ' The scan does more than show the default disk check timeout; it also writes 10 to the
        ' registry.
        Assert.Equal(10, Value("HKLM\SYSTEM\CurrentControlSet\Control\Session Manager", "AutoChkTimeOut"))
    End Sub

    Private Shared Sub RunLoadTaskBar()
        ' LoadTaskBar.exe runs under mono as its own process; its path is quoted in case it
        ' contains spaces.
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(Output, "LoadTaskBar.exe") & """")
        start.UseShellExecute = False
        ' Notepad is added to Reset's window list, so the exact log below shows that only
        ' Shell_TrayWnd is changed.
        start.EnvironmentVariables("XP_WINDOWS") = "Notepad,Shell_TrayWnd"
        Using loader As Process = Process.Start(start)
            ' WaitForExit returns False after 60 seconds, so a hung loader fails the test rather
            ' than stalling the run.
            Assert.True(loader.WaitForExit(60000))
        End Using
    End Sub

    <Fact>
    Public Sub LoadTaskBarGivesTheTaskbarTheStoredAlpha()
        SetValue(VisualEffects, "TaskBarValue", "128")

        RunLoadTaskBar()

        ' The order matters: the layered extended style 0x80000 is set first, then alpha 128 is
        ' applied with flags 2, the alpha flag.
        Assert.Equal({"SetWindowLongA Shell_TrayWnd exstyle=0x80000", "SetLayeredWindowAttributes Shell_TrayWnd alpha=128 flags=2"}, LogLines())
    End Sub

    <Fact>
    Public Sub LoadTaskBarStoresAndUsesOpaqueWhenNoValueIsStored()
        ' Deleting the whole key leaves no stored value at all.
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\Explorer\VisualEffects")

        RunLoadTaskBar()

        Assert.Contains("SetLayeredWindowAttributes Shell_TrayWnd alpha=255 flags=2", LogLines())
        ' Reads Mono's file-backed registry directly, which keeps each key as a values.xml under a
        ' lowercase path below Root, to show the value was saved.
        Dim stored As String = File.ReadAllText(Path.Combine(Root, "home", ".mono", "registry", "CurrentUser", "software", "microsoft", "windows", "currentversion", "explorer", "visualeffects", "values.xml"))
        ' The fallback must be stored as the string "255", not as a number.
        Assert.Matches("name=""TaskBarValue""\s+type=""string"">255<", stored)
    End Sub
End Class
