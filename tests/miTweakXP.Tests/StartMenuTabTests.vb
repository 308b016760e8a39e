' Start menu tab, through frmTweak's own handlers on the tests' stand-in machine.
Imports miTweak_XP

Public Class StartMenuTabTests
    Private Const CurrentVersion As String = "HKLM\Software\Microsoft\Windows NT\CurrentVersion"

    Public Sub New()
        TestMachine.Reset()
    End Sub

    <Fact>
    Public Sub OwnerAndOrganizationAreShownAndAppliedUnderWindowsNames()
        SetValue(CurrentVersion, "RegisteredOwner", "Jo Smith")
        SetValue(CurrentVersion, "RegisteredOrganization", "Acme")

        Using form As frmTweak = StartupTests.ScannedForm()
            Assert.Equal("Jo Smith", form.txtOwnName.Text)
            Assert.Equal("Acme", form.txtOwnOrg.Text)
            form.txtOwnOrg.Text = "Acme Ltd"
            Raise(form, "btnOwnApply_Click")
        End Using
        Assert.Equal("Acme Ltd", Value(CurrentVersion, "RegisteredOrganization"))
    End Sub
End Class
