' Test helper: the tests' stand-in Windows XP machine in the folder that test.runsettings names,
' with the registry keys of stubs/registry.txt, a C: drive linked from the current folder, and the
' stand-in log. Tests run one at a time, since they share the registry and the current folder.
Imports System.Windows.Forms
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestMachine
    Friend ReadOnly Root As String = Path.GetDirectoryName(Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH"))
    Friend ReadOnly Drive As String = Path.Combine(Root, "C")
    Friend ReadOnly LogPath As String = Environment.GetEnvironmentVariable("XP_LOG")
    Friend ReadOnly Output As String = AppDomain.CurrentDomain.BaseDirectory

    ' Empties the registry, the drive and the log, and seeds the keys that Windows XP has.
    Friend Sub Reset()
        For Each hive As RegistryKey In {Registry.LocalMachine, Registry.CurrentUser, Registry.Users}
            For Each name As String In hive.GetSubKeyNames()
                hive.DeleteSubKeyTree(name)
            Next
        Next
        For Each line As String In File.ReadAllLines(Path.Combine(Output, "registry.txt"))
            Dim hive As String = line.Substring(0, line.IndexOf("\"c))
            Dim key As String = line.Substring(hive.Length + 1)
            Select Case hive
                Case "HKLM" : Registry.LocalMachine.CreateSubKey(key).Close()
                Case "HKCU" : Registry.CurrentUser.CreateSubKey(key).Close()
                Case "HKU" : Registry.Users.CreateSubKey(key).Close()
            End Select
        Next
        If Directory.Exists(Drive) Then Directory.Delete(Drive, True)
        Directory.CreateDirectory(Path.Combine(Drive, "Windows", "System32"))
        Directory.CreateDirectory(Path.Combine(Drive, "Windows", "Temp"))
        Process.Start("ln", "-sfn Temp """ & Path.Combine(Drive, "Windows", "temp") & """").WaitForExit()
        For Each folder As String In {Output, Path.Combine(Drive, "Windows", "System32")}
            Process.Start("ln", "-sfn """ & Drive & """ """ & Path.Combine(folder, "C:") & """").WaitForExit()
        Next
        For Each hostProgram As String In {Path.Combine(Drive, "Windows", "Explorer.exe"), Path.Combine(Drive, "Windows", "regedit.exe"), Path.Combine(Root, "bin", "rundll32.exe")}
            Directory.CreateDirectory(Path.GetDirectoryName(hostProgram))
            File.Copy(Path.Combine(Output, "host-program"), hostProgram, True)
            Process.Start("chmod", "+x """ & hostProgram & """").WaitForExit()
        Next
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(Path.Combine(Root, "bin")) Then
            Environment.SetEnvironmentVariable("PATH", Path.Combine(Root, "bin") & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        Environment.SetEnvironmentVariable("XP_WINDOWS", "Shell_TrayWnd")
        File.Delete(LogPath)
        If Directory.Exists(Path.Combine(Root, "EventLog")) Then Directory.Delete(Path.Combine(Root, "EventLog"), True)
        Environment.SetEnvironmentVariable("SystemRoot", Path.Combine(Drive, "Windows"))
        Environment.CurrentDirectory = Output
    End Sub

    ' The lines that the Windows API stand-in wrote.
    Friend Function LogLines() As String()
        Return If(File.Exists(LogPath), File.ReadAllLines(LogPath), New String() {})
    End Function

    Private Function Hive(ByVal key As String) As RegistryKey
        Return If(key.StartsWith("HKLM\"), Registry.LocalMachine, If(key.StartsWith("HKU\"), Registry.Users, Registry.CurrentUser))
    End Function

    Friend Function Value(ByVal key As String, ByVal name As String) As Object
        Using opened As RegistryKey = Hive(key).OpenSubKey(key.Substring(key.IndexOf("\"c) + 1))
            Return If(opened Is Nothing, Nothing, opened.GetValue(name))
        End Using
    End Function

    Friend Sub SetValue(ByVal key As String, ByVal name As String, ByVal data As Object)
        Using opened As RegistryKey = Hive(key).CreateSubKey(key.Substring(key.IndexOf("\"c) + 1))
            opened.SetValue(name, data)
            opened.Flush()
        End Using
    End Sub

    ' Calls a form's own event handler by its name, as the control's event would.
    Friend Sub Raise(ByVal form As Form, ByVal handler As String)
        form.GetType().GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public) _
            .Invoke(form, New Object() {form, EventArgs.Empty})
    End Sub

    ' Runs an action and closes each dialog that it opens, answering with the given buttons in turn
    ' (then OK); returns the captions of the dialogs.
    Friend Function Dialogs(ByVal action As Action, ParamArray answers() As DialogResult) As List(Of String)
        Dim captions As New List(Of String)
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Using closer As New Timer()
            closer.Interval = 50
            AddHandler closer.Tick, Sub()
                                        For Each opened As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                            If opened.Modal AndAlso Not known.Contains(opened) Then
                                                known.Add(opened)
                                                captions.Add(opened.Text)
                                                opened.DialogResult = If(captions.Count <= answers.Length, answers(captions.Count - 1), DialogResult.OK)
                                            End If
                                        Next
                                    End Sub
            closer.Start()
            action()
        End Using
        Return captions
    End Function
End Module
