' Updater.exe run as miTweak-XP's Updates dialog starts it: the current folder holds
' miTweak-XP.exe and %SystemRoot%\Temp holds the downloaded miTweak-XP.exe.tmp.
Public Class UpdaterTests
    ''' <summary>
    ''' A random temporary folder for each test stands for the folder that holds miTweak-XP.exe;
    ''' these tests do not use TestMachine.
    ''' </summary>
    Private ReadOnly CurrentFolder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' Creates a random folder with a Temp folder inside and keeps the outer one, so
    ''' %SystemRoot%\Temp exists for the downloaded file.
    ''' </summary>
    Private ReadOnly SystemRoot As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName(), "Temp")).Parent.FullName

    Private Function RunUpdater(ByVal arguments As String) As String
        ' The arguments are added after the quoted path without quotes; an empty string runs the
        ' updater with no argument.
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Updater.exe") & """ " & arguments)
        start.WorkingDirectory = CurrentFolder
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        start.EnvironmentVariables("SystemRoot") = SystemRoot
        ' MONO_IOMAP=all lets Mono resolve Windows-style paths whatever their case and separators.
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        Using updater As Process = Process.Start(start)
            ' All output is read before waiting for the exit, so a full output pipe cannot block
            ' the updater while the test waits.
            Dim output As String = updater.StandardOutput.ReadToEnd()
            updater.WaitForExit()
            Return output
        End Using
    End Function

    <Fact>
    Public Sub BackupPutsTheUpdateInPlaceAndKeepsTheOldVersion()
        File.WriteAllText(Path.Combine(CurrentFolder, "miTweak-XP.exe"), "old version")
        File.WriteAllText(Path.Combine(SystemRoot, "Temp", "miTweak-XP.exe.tmp"), "new version")

        Dim output As String = RunUpdater("backup")

        Assert.Contains("Update successful", output)
        ' The update replaces the program, the old program is kept as miTweak-XP.exe.orig, and the
        ' .tmp file is removed.
        Assert.Equal("new version", File.ReadAllText(Path.Combine(CurrentFolder, "miTweak-XP.exe")))
        Assert.Equal("old version", File.ReadAllText(Path.Combine(CurrentFolder, "miTweak-XP.exe.orig")))
        Assert.False(File.Exists(Path.Combine(SystemRoot, "Temp", "miTweak-XP.exe.tmp")))
    End Sub

    <Fact>
    Public Sub WithoutArgumentOrUpdateFileNothingChanges()
        File.WriteAllText(Path.Combine(CurrentFolder, "miTweak-XP.exe"), "old version")

        ' Without "backup" the updater only prints its message; with "backup" but no .tmp file, it
        ' reports that the update file is missing.
        Assert.Contains("must be run within miTweak-XP updater", RunUpdater(""))
        Assert.Contains("The update file was not found", RunUpdater("backup"))

        ' The folder must still hold only the original program: no .orig copy is made when either
        ' run is refused.
        Assert.Equal({"miTweak-XP.exe"}, Directory.GetFiles(CurrentFolder).Select(AddressOf Path.GetFileName))
        Assert.Equal("old version", File.ReadAllText(Path.Combine(CurrentFolder, "miTweak-XP.exe")))
    End Sub
End Class
