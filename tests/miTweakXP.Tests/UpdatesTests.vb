' Updates > Check for Updates: frmUpdates' own button against the stand-in update web site,
' reached through a proxy as the program reaches it with http_proxy.
Imports System.Net
Imports System.Windows.Forms
Imports miTweak_XP

Public Class UpdatesTests
    Implements IDisposable

    ''' <summary>
    ''' The same fixed port serves the site and acts as the proxy address.
    ''' </summary>
    Private Const Port As Integer = 8091
    Private ReadOnly Site As String = Path.Combine(Root, "UpdateSite")
    Private ReadOnly Server As Process

    Public Sub New()
        TestMachine.Reset()
        ' The program's folder is under the fresh drive, apart from the test output.
        AppPath = Path.Combine(Drive, "miTweak-XP")
        Directory.CreateDirectory(Path.Combine(Site, "Updates"))
        File.WriteAllText(Path.Combine(Site, "Updates", "miTweak-XP.exe"), "served update")
        Server = Process.Start("mono", """" & Path.Combine(Output, "UpdateSite.exe") & """ """ & Site & """ " & Port)
        ' There is no check that the server is ready, so the wait gives it time to listen before
        ' the first request.
        Threading.Thread.Sleep(1500)
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & Port & "/")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit disposes each test instance, so each test stops its own server.
        Server.Kill()
    End Sub

    Private Function CheckForUpdates(ByVal version As String, ByVal answer As DialogResult) As List(Of String)
        ' The served Version.txt holds just the version and a CRLF.
        File.WriteAllText(Path.Combine(Site, "Version.txt"), version & vbCrLf)
        Using updates As New frmUpdates()
            ' The first dialog is answered with the given button and any later dialog with OK; the
            ' captions show which dialogs appeared.
            Return Dialogs(Sub() Raise(updates, "btnUpdate_Click"), answer)
        End Using
    End Function

    <Theory>
    <InlineData("2.3.3 R/2")>
    <InlineData("2.3.2")>
    Public Sub SameOrOlderVersionIsTheLatest(ByVal version As String)
        ' Both rows must be judged not newer, including the one with " R/2" after the numbers.
        Assert.Equal({"No update is needed"}, CheckForUpdates(version, DialogResult.OK))
    End Sub

    <Theory>
    <InlineData("2.3.10")>
    Public Sub NewerVersionDeclinedDownloadsNothing(ByVal version As String)
        Assert.Equal({"Update is available"}, CheckForUpdates(version, DialogResult.No))
        Assert.False(File.Exists(Path.Combine(Drive, "Windows", "Temp", "miTweak-XP.exe.tmp")))
    End Sub

    <Fact>
    Public Sub NewerVersionAcceptedSavesTheServedFileAndNeedsTheUpdater()
        ' An earlier download is left in place, so the check below shows it is overwritten by the
        ' served file.
        File.WriteAllText(Path.Combine(Drive, "Windows", "Temp", "miTweak-XP.exe.tmp"), "earlier download")
        ' Accepting downloads the file first; the second dialog, "Update Failed", comes after the
        ' save, so the test still checks the saved file.
        Assert.Equal({"Update is available", "Update Failed"}, CheckForUpdates("2.3.4", DialogResult.Yes))
        Assert.Equal("served update", File.ReadAllText(Path.Combine(Drive, "Windows", "Temp", "miTweak-XP.exe.tmp")))
    End Sub
End Class
