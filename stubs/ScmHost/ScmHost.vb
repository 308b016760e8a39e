' Stand-in for the host side of the Windows Service Control Manager (Debian's mono-service never
' calls OnShutdown). It starts the ServiceBase classes of a service exe as Windows does and keeps
' the state that the client-side stand-in (stubs/ServiceProcess) reads:
'   ScmHost install NAME EXE      registers the service under HKLM\SYSTEM\CurrentControlSet\Services, stopped
'   ScmHost start NAME [ARGS]     OnStart(ARGS) with %SystemRoot%\System32 as current directory, then waits
'   ScmHost stop NAME             the running host calls OnStop where CanStop is set
'   ScmHost shutdown NAME         Windows shuts down: the running host calls OnShutdown where CanShutdown is set
Imports System.Reflection
Imports System.ServiceProcess
Imports Microsoft.Win32
Imports Mono.Unix
Imports Mono.Unix.Native

Module ScmHost
    Private Const StopRequest As Integer = 0

    Function Main(ByVal args() As String) As Integer
        Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\" & args(1), True)
        If args(0) = "install" Then
            key = Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Services\" & args(1))
            key.SetValue("ImagePath", Path.GetFullPath(args(2)))
            key.SetValue("Status", CInt(ServiceControllerStatus.Stopped))
        ElseIf key Is Nothing Then
            Console.Error.WriteLine("The service " & args(1) & " is not installed.")
            Return 1
        ElseIf args(0) = "start" Then
            Return RunService(key, args.Skip(2).ToArray())
        ElseIf CInt(key.GetValue("ProcessId", 0)) = 0 Then
            Console.Error.WriteLine("The service " & args(1) & " is not running.")
            Return 1
        Else
            Syscall.kill(CInt(key.GetValue("ProcessId")), If(args(0) = "stop", Signum.SIGTERM, Signum.SIGUSR1))
        End If
        key.Close()
        Return 0
    End Function

    Private Function RunService(ByVal key As RegistryKey, ByVal args() As String) As Integer
        If CInt(key.GetValue("Status", 1)) = ServiceControllerStatus.Running Then
            Console.Error.WriteLine("An instance of the service is already running.")
            Return 1
        End If
        Dim requests() As UnixSignal = {New UnixSignal(Signum.SIGTERM), New UnixSignal(Signum.SIGUSR1)}
        Dim serviceExe As Assembly = Assembly.LoadFrom(CStr(key.GetValue("ImagePath")))
        Dim services As List(Of ServiceBase) = serviceExe.GetTypes().Where(Function(t) t.IsSubclassOf(GetType(ServiceBase))) _
            .Select(Function(t) CType(Activator.CreateInstance(t), ServiceBase)).ToList()
        Environment.CurrentDirectory = Path.Combine(Environment.GetEnvironmentVariable("SystemRoot"), "System32")

        ' As the Windows SCM does, a handler's exception goes to the service's event log, and the service ends stopped.
        Dim service As ServiceBase = Nothing
        Try
            For Each service In services
                Handler("OnStart").Invoke(service, New Object() {args})
            Next
            key.SetValue("Status", CInt(ServiceControllerStatus.Running))
            key.SetValue("ProcessId", Syscall.getpid())
            key.Flush()

            Dim request As Integer = UnixSignal.WaitAny(requests)
            For Each service In services
                If request = StopRequest AndAlso service.CanStop Then
                    Handler("OnStop").Invoke(service, Nothing)
                ElseIf request <> StopRequest AndAlso service.CanShutdown Then
                    Handler("OnShutdown").Invoke(service, Nothing)
                End If
            Next
        Catch ex As TargetInvocationException
            service.EventLog.WriteEntry(ex.InnerException.ToString(), EventLogEntryType.Error)
        End Try
        key.SetValue("Status", CInt(ServiceControllerStatus.Stopped))
        key.DeleteValue("ProcessId", False)
        key.Close()
        Return 0
    End Function

    Private Function Handler(ByVal name As String) As MethodInfo
        Return GetType(ServiceBase).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic)
    End Function
End Module
