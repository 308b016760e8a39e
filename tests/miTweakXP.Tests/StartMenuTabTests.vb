' Start menu tab, through frmTweak's own handlers on the tests' stand-in machine.
Imports miTweak_XP

Public Class StartMenuTabTests
    Private Const CurrentVersion As String = "HKLM\Software\Microsoft\Windows NT\CurrentVersion"

    Public Sub New()
        TestMachine.Reset()
    End Sub

    <Fact>
    Public Sub OwnerAndOrganizationAreShownAndAppliedUnderWindowsNames()
        ' The values are seeded under the names Windows uses, so the scan must read them from
        ' there.
        SetValue(CurrentVersion, "RegisteredOwner", "Jo Smith")
        SetValue(CurrentVersion, "RegisteredOrganization", "Acme")

        Using form As frmTweak = StartupTests.ScannedForm()
            Assert.Equal("Jo Smith", form.txtOwnName.Text)
            Assert.Equal("Acme", form.txtOwnOrg.Text)
            form.txtOwnOrg.Text = "Acme Ltd"
            ' Only the organisation is changed; the assertion after disposal shows Apply wrote the
            ' box's new text back.
            Raise(form, "btnOwnApply_Click")
        End Using
        Assert.Equal("Acme Ltd", Value(CurrentVersion, "RegisteredOrganization"))
    End Sub

    <Fact>
    Public Sub MenuSpeedSavesAndRestoresItsDefault()
        Using form As New frmTweak()
            form.trkSpeed.Value = 250
            Raise(form, "btnStartSave_Click")
            ' The delay is stored as a string with a leading space: 250 becomes " 250".
            Assert.Equal(" 250", Value("HKCU\Control Panel\Desktop", "MenuShowDelay"))

            Raise(form, "btnRestore_Click")
            ' Restore writes the default 400 in the same form and also moves the slider back to
            ' 400.
            Assert.Equal(" 400", Value("HKCU\Control Panel\Desktop", "MenuShowDelay"))
            Assert.Equal(400, form.trkSpeed.Value)
        End Using
    End Sub

    <Fact>
    Public Sub StealingFocusFlashesUntilClickedOrTheChosenTimes()
        Using form As New frmTweak()
            form.chkFlash.Checked = True
            Raise(form, "chkFlash_Click")
            ' Checking the box writes ForegroundLockTimeout as the number 200000.
            Assert.Equal(200000, Value("HKCU\Control Panel\Desktop", "ForegroundLockTimeout"))

            form.optFlashTimes.Checked = True
            form.numFlash.Value = 3
            Raise(form, "btnFlashApply_Click")
            ' When the count option is chosen, the number box's value is stored as the flash
            ' count.
            Assert.Equal(3, Value("HKCU\Control Panel\Desktop", "ForegroundFlashCount"))

            form.optFlash.Checked = True
            Raise(form, "btnFlashApply_Click")
            ' The flash-until-clicked option stores a count of 0.
            Assert.Equal(0, Value("HKCU\Control Panel\Desktop", "ForegroundFlashCount"))
        End Using
    End Sub
End Class
