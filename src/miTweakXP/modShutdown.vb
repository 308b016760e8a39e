''' <summary>
''' Shuts down, restarts or logs off Windows. Each public routine first calls AdjustToken to enable
''' SeShutdownPrivilege on this process's token, then asks ExitWindowsEx for the action. The
''' privilege must be enabled before that call, because ExitWindowsEx will not power off or reboot
''' without it. The EWX constants are the dwOptions values passed to it.
''' </summary>
Module modShutdown
    ''' <summary>
    ''' Bit flags for ExitWindowsEx that combine with Or, so EWX_REBOOT Or EWX_FORCE gives 6.
    ''' </summary>
    Public Const EWX_LOGOFF = 0
    Public Const EWX_SHUTDOWN = 1
    Public Const EWX_REBOOT = 2
    Public Const EWX_FORCE = 4
    Public Const EWX_POWEROFF = 8

    Private Declare Function ExitWindowsEx Lib "user32" (ByVal dwOptions As Integer, ByVal dwReserved As Integer) As Integer

    Private Declare Function GetCurrentProcess Lib "kernel32" () As Integer

    Private Declare Function OpenProcessToken Lib "advapi32" (ByVal ProcessHandle As Integer, ByVal DesiredAccess As Integer, ByRef TokenHandle As Integer) As Integer

    Private Declare Function LookupPrivilegeValue Lib "advapi32" Alias "LookupPrivilegeValueA" (ByVal lpSystemName As String, ByVal lpName As String, ByRef lpLuid As LUID) As Integer

    Private Declare Function AdjustTokenPrivileges Lib "advapi32" (ByVal TokenHandle As Integer, ByVal DisableAllPrivileges As Integer, ByRef NewState As TOKEN_PRIVILEGES, ByVal BufferLength As Integer, ByRef PreviousState As TOKEN_PRIVILEGES, ByRef ReturnLength As Integer) As Integer
    Private Structure LUID
        Dim LowPart As Integer
        Dim HighPart As Integer
    End Structure

    Private Structure TOKEN_PRIVILEGES
        Dim PrivilegeCount As Integer
        Dim TheLuid As LUID
        Dim Attributes As Integer
    End Structure

    ''' <summary>
    ''' Opens this process's token with adjust and query rights (&amp;H20 Or &amp;H8 = &amp;H28),
    ''' looks up the id of SeShutdownPrivilege and enables only that privilege. Passing 0 for
    ''' DisableAllPrivileges leaves the other privileges unchanged.
    ''' </summary>
    Private Sub AdjustToken()
        Const TOKEN_ADJUST_PRIVILEGES As Short = &H20S
        Const TOKEN_QUERY As Short = &H8S
        Const SE_PRIVILEGE_ENABLED As Integer = &H2
        Dim hdlProcessHandle As Integer
        Dim hdlTokenHandle As Integer
        Dim tmpLuid As LUID
        Dim tkp As TOKEN_PRIVILEGES
        Dim tkpPrevious As TOKEN_PRIVILEGES
        Dim lBufferNeeded As Integer

        hdlProcessHandle = GetCurrentProcess()
        OpenProcessToken(hdlProcessHandle, (TOKEN_ADJUST_PRIVILEGES Or TOKEN_QUERY), hdlTokenHandle)


        Call LookupPrivilegeValue("", "SeShutdownPrivilege", tmpLuid)

        ' A single entry, so the structure holds exactly one LUID and attribute pair.
        tkp.PrivilegeCount = 1
        tkp.TheLuid = tmpLuid
        tkp.Attributes = SE_PRIVILEGE_ENABLED


        ' The previous state is written into tkpPrevious, and its size is passed as the
        ' buffer length.
        Call AdjustTokenPrivileges(hdlTokenHandle, 0, tkp, Len(tkpPrevious), tkpPrevious, lBufferNeeded)

    End Sub

    Public Sub ShutDown()
        AdjustToken()
        Call ExitWindowsEx(EWX_POWEROFF, -1)
    End Sub


    Public Sub ReStart()
        AdjustToken()
        Call ExitWindowsEx(EWX_REBOOT, -1)
    End Sub


    Public Sub LogOff()
        AdjustToken()
        Call ExitWindowsEx(EWX_LOGOFF, -1)
    End Sub

End Module
