' Misc. tab, through frmTweak's own handlers on the tests' stand-in machine.
Imports miTweak_XP

Public Class MiscTabTests
    ''' <summary>
    ''' Value reads this path from HKCU, because it starts with neither "HKLM\" nor "HKU\"; both
    ''' recent document values live under it.
    ''' </summary>
    Private Const Policies As String = "HKCU\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"

    Public Sub New()
        ' xUnit builds a new instance for each test, so every test starts from a registry seeded
        ' from registry.txt, an emptied C: drive and no log.
        TestMachine.Reset()
    End Sub

    <Fact>
    Public Sub RecentDocumentBoxesWriteTheirPolicies()
        Using form As New frmTweak()
            form.chkNoDocs.Checked = True
            ' Setting Checked from code does not raise a CheckBox's Click event, so the test calls
            ' the _Click handler itself, as a user's click would.
            Raise(form, "chkNoDocs_Click")
            form.chkClearDoc.Checked = True
            Raise(form, "chkClearDoc_Click")
        End Using
        ' These are read after the form is disposed, so they come from the registry, not from the
        ' form.
        Assert.Equal(1, Value(Policies, "NoRecentDocsHistory"))
        Assert.Equal(1, Value(Policies, "ClearRecentDocsOnExit"))
    End Sub

    <Fact>
    Public Sub InternetExplorerPictureAndTitleAndAnEmptyTitleRestoresTheDefault()
        Using form As New frmTweak()
            form.txtIEPic.Text = "C:\Pictures\bar.bmp"
            form.txtIETitle.Text = "My Browser"
            Raise(form, "btnIEApply_Click")
            Assert.Equal("C:\Pictures\bar.bmp", Value("HKCU\Software\Microsoft\Internet Explorer\Toolbar", "BackBitmapIE5"))
            Assert.Equal("My Browser", Value("HKCU\Software\Microsoft\Internet Explorer\Main", "Window Title"))

            ' Applying with both boxes empty must reset the values, not leave the earlier picture
            ' and title in place.
            form.txtIEPic.Text = ""
            form.txtIETitle.Text = ""
            Raise(form, "btnIEApply_Click")
        End Using
        Assert.Equal("", Value("HKCU\Software\Microsoft\Internet Explorer\Toolbar", "BackBitmapIE5"))
        ' An empty title restores the default title, but an empty picture is stored as an empty
        ' string.
        Assert.Equal("Microsoft Internet Explorer", Value("HKCU\Software\Microsoft\Internet Explorer\Main", "Window Title"))
    End Sub

    <Fact>
    Public Sub ClearTypedUrlsLeavesAnEmptyKey()
        ' Seeds one typed address so that its removal can be seen.
        SetValue("HKCU\Software\Microsoft\Internet Explorer\TypedURLs", "url1", "http://www.example.org/")
        Using form As New frmTweak()
            Raise(form, "btnIEURL_Click")
        End Using
        ' If the handler deleted the key, OpenSubKey would return Nothing and GetValueNames would
        ' throw, so this also checks that the key itself is kept.
        Using typed As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\TypedURLs")
            Assert.Empty(typed.GetValueNames())
        End Using
    End Sub

    ' The Misc. tab as a user sees it: the clock running and the hour and minute lists filled.
    Private Shared Function ShutdownTimer() As frmTweak
        Dim form As New frmTweak()
        ' One clock tick fills lblClock, which the passed-time test reads as the form's own idea
        ' of the current time.
        Raise(form, "tmrClock_Tick")
        form.tbTweakMain.SelectedTab = form.tbMisc
        Raise(form, "tbTweakMain_SelectedIndexChanged")
        ' An action is chosen, so a refused Start here comes from the missing or wrong time.
        form.optLogOff.Checked = True
        Return form
    End Function

    Private Shared Sub ChooseTime(ByVal form As frmTweak, ByVal time As Date)
        form.dtShutdown.Value = time.Date
        ' "%h" is the hour from 1 to 12 with no leading zero; the "%" keeps the single letter from
        ' being read as a standard format. For 14:05, the lists get "2", "05" and the afternoon
        ' designator.
        form.cboHour.Text = Format(time, "%h")
        form.cboMinute.Text = Format(time, "mm")
        form.cboAPM.Text = Format(time, "tt")
    End Sub

    <Fact>
    Public Sub ShutdownTimerRefusesAnEmptyChoiceAndATimeThatHasPassed()
        Using form As frmTweak = ShutdownTimer()
            ' A refused Start must leave this label exactly as it was before any start.
            Dim noActionTime As String = form.lblActionTime.Text
            ' With no hour or minute chosen, Start must open one dialog, and that dialog is
            ' captioned "Error".
            Assert.Equal({"Error"}, Dialogs(Sub() Raise(form, "btnStart_Click")))

            ' The date is joined to the form's clock text and parsed, then one minute is taken
            ' off, so "passed" is judged against the form's own clock rather than the test's Now.
            ChooseTime(form, CDate(Format(Now, "Short Date") & " " & form.lblClock.Text).AddMinutes(-1))
            Assert.Equal({"Error"}, Dialogs(Sub() Raise(form, "btnStart_Click")))
            Assert.True(form.btnStart.Enabled)
            Assert.Equal(noActionTime, form.lblActionTime.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ShutdownTimerStartLocksTheChoicesAndStopUnlocksThem()
        Using form As frmTweak = ShutdownTimer()
            ' The time is one minute ahead, and ChooseTime cuts it to whole minutes, so it is
            ' still ahead of the clock when Start runs (for example 10:30:59 becomes 10:31).
            Dim coming As Date = Now.AddMinutes(1)
            ChooseTime(form, coming)
            Raise(form, "btnStart_Click")
            Assert.True(form.tmrAction.Enabled)
            Assert.False(form.cboHour.Enabled)
            ' The label joins the short date and the "h:mm tt" time with two spaces, for example
            ' the date, then "  2:05 PM".
            Assert.Equal(Format(coming, "Short Date") & "  " & Format(coming, "h:mm tt"), form.lblActionTime.Text)

            ' Stop must undo everything Start locked: the action timer stops and the time lists
            ' and Start become usable again.
            Raise(form, "btnStop_Click")
            Assert.False(form.tmrAction.Enabled)
            Assert.True(form.cboHour.Enabled)
            Assert.True(form.btnStart.Enabled)
        End Using
    End Sub
End Class
