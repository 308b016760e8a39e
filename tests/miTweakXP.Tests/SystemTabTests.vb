' System tab, through frmTweak's own handlers on the tests' stand-in machine.
Imports miTweak_XP

Public Class SystemTabTests
    Private Const MUICache As String = "HKCU\Software\Microsoft\Windows\ShellNoRoam\MUICache"
    Private Const RecycleBinName As String = "@C:\WINDOWS\system32\SHELL32.dll,-8964"

    Public Sub New()
        TestMachine.Reset()
    End Sub

    <Fact>
    Public Sub RecycleBinNameIsShownAndSavedAndAMissingOneLeavesTheBoxAsItIs()
        Using form As frmTweak = StartupTests.ScannedForm()
            Assert.Equal("", form.txtRecycleBin.Text)

            form.txtRecycleBin.Text = "Trash Can"
            Raise(form, "btnRecycleSave_Click")
        End Using
        Assert.Equal("Trash Can", Value(MUICache, RecycleBinName))
        Using form As frmTweak = StartupTests.ScannedForm()
            Assert.Equal("Trash Can", form.txtRecycleBin.Text)
        End Using
    End Sub
End Class
