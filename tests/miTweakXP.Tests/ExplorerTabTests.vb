' Windows Explorer tab, through frmTweak's own handlers on the tests' stand-in machine.
Imports miTweak_XP

Public Class ExplorerTabTests
    Private Const Policies As String = "HKCU\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Private Const MediaPlayer As String = "SOFTWARE\Microsoft\MediaPlayer\Settings"

    Public Sub New()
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
        SetValue("HKLM\" & MediaPlayer, "EnableMP3", 1)
        Using form As New frmTweak()
            form.chkMP3.Checked = True
            Raise(form, "chkMP3_Click")
            Assert.Equal(192000, Value("HKLM\" & MediaPlayer & "\MP3Encoding", "HighRate"))

            form.chkMP3.Checked = False
            Raise(form, "chkMP3_Click")
        End Using
        Assert.Null(Microsoft.Win32.Registry.LocalMachine.OpenSubKey(MediaPlayer & "\MP3Encoding"))
        Assert.Equal(1, Value("HKLM\" & MediaPlayer, "EnableMP3"))
    End Sub
End Class
