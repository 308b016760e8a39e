' Login.. tab, through frmTweak's own handlers on the tests' stand-in machine.
Imports miTweak_XP

Public Class LoginTabTests
    Private Const Winlogon As String = "HKLM\SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon"
    ''' <summary>
    ''' The colour is read from the .DEFAULT user's hive under HKU, not from HKCU.
    ''' </summary>
    Private Const ThemeManager As String = "HKU\.DEFAULT\Software\Microsoft\Windows\CurrentVersion\ThemeManager"

    Public Sub New()
        TestMachine.Reset()
    End Sub

    <Fact>
    Public Sub LogonNoticeAndColourAreApplied()
        ' The first Apply with Metal writes "Metallic", and the second Apply with Blue overwrites
        ' it with "Normal"; the notice title and text land in Winlogon's LegalNoticeCaption and
        ' LegalNoticeText.
        Using form As New frmTweak()
            form.txtLoginTitle.Text = "Notice"
            form.txtLoginCaption.Text = "Authorised users only."
            form.optMetal.Checked = True
            Raise(form, "btnLoginApply_Click")
            Assert.Equal("Metallic", Value(ThemeManager, "ColorName"))

            form.optBlue.Checked = True
            Raise(form, "btnLoginApply_Click")
        End Using
        Assert.Equal("Notice", Value(Winlogon, "LegalNoticeCaption"))
        Assert.Equal("Authorised users only.", Value(Winlogon, "LegalNoticeText"))
        Assert.Equal("Normal", Value(ThemeManager, "ColorName"))
    End Sub

    <Fact>
    Public Sub LogonScreenPreviewWritesUIHostAndLocksTheWorkstationAndDefaultRestoresIt()
        Using form As New frmTweak()
            form.txtThemePath.Text = "C:\Themes\Blue\logonui.exe"
            Raise(form, "btnTPreview_Click")
            Assert.Equal("C:\Themes\Blue\logonui.exe", Value(Winlogon, "UIHost"))
            ' UIHost is written at once, but the lock command is logged only after a short wait,
            ' so the test sleeps before reading the log; Restore then puts back the bare
            ' "logonui.exe".
            Threading.Thread.Sleep(500)
            Assert.Contains("rundll32.exe user32.dll, LockWorkStation", LogLines())

            Raise(form, "btnTRestore_Click")
        End Using
        Assert.Equal("logonui.exe", Value(Winlogon, "UIHost"))
    End Sub
End Class
