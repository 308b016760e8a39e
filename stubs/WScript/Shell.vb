' Stand-in for the WScript.Shell COM object (there is no COM here: CreateObject makes the class of
' a .dll beside the program whose ProgId fits). Only Run, the member that miTweak-XP calls.
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class Shell
    ' Expands %variables%, starts the program and, when asked, waits for it and returns its exit code.
    Public Function Run(ByVal command As String, Optional ByVal windowStyle As Integer = 1, Optional ByVal waitOnReturn As Boolean = False) As Integer
        command = Environment.ExpandEnvironmentVariables(command).Trim()
        Dim programEnd As Integer = If(command.StartsWith(""""), command.IndexOf(""""c, 1), command.IndexOf(" "c))
        If programEnd < 0 Then programEnd = command.Length
        ' Mono splits the arguments as a Unix shell would, so a Windows path's backslashes are doubled.
        Dim program As New ProcessStartInfo(command.Substring(0, programEnd).Trim(""""c), command.Substring(programEnd).TrimStart(""""c).Trim().Replace("\", "\\"))
        program.UseShellExecute = False
        program.WindowStyle = If(windowStyle = 0, ProcessWindowStyle.Hidden, ProcessWindowStyle.Normal)
        Using started As Process = Process.Start(program)
            If Not waitOnReturn Then Return 0
            started.WaitForExit()
            Return started.ExitCode
        End Using
    End Function
End Class
