' Programs tab, through frmTweak's own handlers on the tests' stand-in machine.
Imports miTweak_XP

Public Class ProgramsTabTests
    Public Sub New()
        TestMachine.Reset()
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
            Assert.Equal(File.ReadAllText(Path.Combine(Output, "themes.exe.manifest")), File.ReadAllText(program & ".manifest"))
            Assert.True(form.btnPreview.Enabled)

            Raise(form, "cmdUndoVS_Click")
        End Using
        Assert.False(File.Exists(program & ".manifest"))
    End Sub
End Class
