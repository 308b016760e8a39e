' Enhance FX tab: each tick gives the windows of the ticked classes the chosen alpha, 255 the others.
Imports miTweak_XP

Public Class EnhanceFxTabTests
    Public Sub New()
        TestMachine.Reset()
    End Sub

    <Fact>
    Public Sub TickGivesTickedWindowsTheChosenAlphaAndOthersOpaque()
        Environment.SetEnvironmentVariable("XP_WINDOWS", "Outlook Express Browser Class,Notepad")
        Using form As New frmTweak()
            form.chkOE.Checked = True
            form.nmTLevel.Value = 150
            Raise(form, "tmrTransparency_Tick")
        End Using
        Dim log As String() = LogLines()
        Assert.Contains("SetLayeredWindowAttributes Outlook Express Browser Class alpha=150 flags=2", log)
        Assert.Contains("SetLayeredWindowAttributes Notepad alpha=255 flags=2", log)
    End Sub
End Class
