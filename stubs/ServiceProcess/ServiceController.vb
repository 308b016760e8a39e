' Stand-in for the client side of the Windows Service Control Manager (Mono's ServiceController
' throws NotImplementedException on Linux). Placed beside miTweak-XP.exe, it is loaded instead of
' Mono's System.ServiceProcess. A service is installed when HKLM\SYSTEM\CurrentControlSet\Services\<name>
' exists; its Status value holds its state, which the stand-in host (stubs/ScmHost, named by the
' XP_SCM_HOST setting) keeps.
Imports Microsoft.Win32

Namespace System.ServiceProcess

    Public Enum ServiceControllerStatus
        Stopped = 1
        StartPending = 2
        StopPending = 3
        Running = 4
        ContinuePending = 5
        PausePending = 6
        Paused = 7
    End Enum

    Public Class ServiceController
        Private ReadOnly serviceName As String

        Public Sub New(ByVal name As String)
            serviceName = name
        End Sub

        Public ReadOnly Property Status() As ServiceControllerStatus
            Get
                Using key As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\" & serviceName)
                    If key Is Nothing Then
                        Throw New InvalidOperationException("Service " & serviceName & " was not found on computer '.'.")
                    End If
                    Return CType(key.GetValue("Status", ServiceControllerStatus.Stopped), ServiceControllerStatus)
                End Using
            End Get
        End Property

        ' Asks the stand-in host to start the service, and returns without waiting, as on Windows.
        Public Sub Start()
            Dim host As New ProcessStartInfo("mono", """" & Environment.GetEnvironmentVariable("XP_SCM_HOST") & """ start """ & serviceName & """")
            host.UseShellExecute = False
            Process.Start(host)
        End Sub

        Public Sub Close()
        End Sub
    End Class

End Namespace
