' System tab, through frmTweak's own handlers on the tests' stand-in machine.
Imports miTweak_XP

Public Class SystemTabTests
    Private Const MUICache As String = "HKCU\Software\Microsoft\Windows\ShellNoRoam\MUICache"
    ''' <summary>
    ''' The value name is the resource reference itself, exactly as MUICache keys it.
    ''' </summary>
    Private Const RecycleBinName As String = "@C:\WINDOWS\system32\SHELL32.dll,-8964"
    Private Const MemoryManagement As String = "HKLM\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management"

    Public Sub New()
        TestMachine.Reset()
    End Sub

    <Fact>
    Public Sub RecycleBinNameIsShownAndSavedAndAMissingOneLeavesTheBoxAsItIs()
        Using form As frmTweak = StartupTests.ScannedForm()
            ' After Reset no name is stored, so the box stays empty.
            Assert.Equal("", form.txtRecycleBin.Text)

            form.txtRecycleBin.Text = "Trash Can"
            Raise(form, "btnRecycleSave_Click")
        End Using
        Assert.Equal("Trash Can", Value(MUICache, RecycleBinName))
        Using form As frmTweak = StartupTests.ScannedForm()
            Assert.Equal("Trash Can", form.txtRecycleBin.Text)

            form.txtRecycleBin.Text = ""
            ' An empty name is refused with one dialog, captioned "Error", and the stored name is
            ' kept.
            Assert.Equal({"Error"}, Dialogs(Sub() Raise(form, "btnRecycleSave_Click")))
        End Using
        Assert.Equal("Trash Can", Value(MUICache, RecycleBinName))
    End Sub

    <Fact>
    Public Sub TweakBoxesWriteTheirValueOnCheckAndOnClear()
        Using form As New frmTweak()
            ' This box writes its value as soon as Checked changes, without a Click, so no handler
            ' is raised here.
            form.chkPaging.Checked = True
            Assert.Equal(1, Value(MemoryManagement, "DisablePagingExecutive"))
            form.chkPaging.Checked = False
            Assert.Equal(0, Value(MemoryManagement, "DisablePagingExecutive"))

            form.chkMouseFocus.Checked = True
            Raise(form, "chkMouseFocus_Click")
            ' Unlike the paging value, SnapToDefaultButton is stored as the string "1".
            Assert.Equal("1", Value("HKCU\Control Panel\Mouse", "SnapToDefaultButton"))
        End Using
    End Sub

    <Fact>
    Public Sub DiskCheckTimeoutAppliesAndRestoresItsDefault()
        Using form As New frmTweak()
            form.numScanDsk.Value = 3
            ' The number box's value is stored as a number under AutoChkTimeOut.
            Raise(form, "btnScanDskTOut_Click")
            Assert.Equal(3, Value("HKLM\SYSTEM\CurrentControlSet\Control\Session Manager", "AutoChkTimeOut"))

            ' The default is 10, and both the registry and the number box are set to it.
            Raise(form, "btnScanDskDefault_Click")
            Assert.Equal(10, Value("HKLM\SYSTEM\CurrentControlSet\Control\Session Manager", "AutoChkTimeOut"))
            Assert.Equal(10D, form.numScanDsk.Value)
        End Using
    End Sub
End Class
