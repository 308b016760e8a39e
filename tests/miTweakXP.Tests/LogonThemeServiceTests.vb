' The logon theme service, through its own OnStart and OnShutdown as the stand-in SCM host calls
' them: System32 as current directory, OnShutdown only where CanShutdown is set.
Imports System.Reflection
Imports System.ServiceProcess
Imports Dormevel.NET_Random_Theme_Selector

Public Class LogonThemeServiceTests
    Private Const Winlogon As String = "HKLM\SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon"
    ''' <summary>
    ''' An instance field because it is built from Drive; it is the folder in which the tab saves
    ''' LogonTheme.ini.
    ''' </summary>
    Private ReadOnly System32 As String = Path.Combine(Drive, "Windows", "System32")

    Public Sub New()
        TestMachine.Reset()
    End Sub

    ''' <summary>
    ''' Follows ScmHost.RunService for a single service: System32 becomes the current directory
    ''' before OnStart is called with an empty argument array, and the protected handlers are
    ''' reached through reflection on ServiceBase.
    ''' </summary>
    Private Sub StartAndShutDown()
        Dim service As New Randomizer()
        Environment.CurrentDirectory = System32
        GetType(ServiceBase).GetMethod("OnStart", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(service, New Object() {New String() {}})
        If service.CanShutdown Then
            GetType(ServiceBase).GetMethod("OnShutdown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(service, Nothing)
        End If
    End Sub

    Private Function EventLogText() As String
        ' Joins every .log file under Root\EventLog and its subfolders, so an assertion finds a
        ' message whichever log file holds it.
        Return String.Join("", Directory.GetFiles(Path.Combine(Root, "EventLog"), "*.log", SearchOption.AllDirectories).Select(AddressOf File.ReadAllText))
    End Function

    <Fact>
    Public Sub ShutdownWritesOneOfTheScreensSavedByTheLogonThemeTabToUIHost()
        Dim screens As String() = {"C:\Themes\Blue\logonui.exe", "C:\Themes\Red\logonui.exe", "C:\Themes\Green\logonui.exe"}
        Using form As New miTweak_XP.frmTweak()
            For Each screen As String In screens
                LogonThemeTabTests.AddToList(form, screen)
            Next
            TestMachine.Raise(form, "btnLogonThemeSave_Click")
        End Using

        StartAndShutDown()

        ' The pick is random, so any of the three saved screens passes, and the event log must
        ' name the same screen that ended up in UIHost.
        Assert.Contains(CStr(Value(Winlogon, "UIHost")), screens)
        Assert.Contains("Service Started succesfully!", EventLogText())
        Assert.Contains("The Random theme is: " & CStr(Value(Winlogon, "UIHost")), EventLogText())
    End Sub

    <Fact>
    Public Sub WithoutTheListStartLogsAndShutdownWritesNothing()
        ' Without LogonTheme.ini, OnStart only logs the missing file and UIHost is never written.
        StartAndShutDown()

        Assert.Contains("The required file was not found.", EventLogText())
        Assert.Null(Value(Winlogon, "UIHost"))
    End Sub

    <Fact>
    Public Sub ReadingStopsAtTheFirstEmptyLine()
        ' Lines end in a bare vbCr and the second line is empty, so only the Blue screen can be
        ' read and the pick becomes certain.
        File.WriteAllText(Path.Combine(System32, "LogonTheme.ini"), "C:\Themes\Blue\logonui.exe" & vbCr & vbCr & "C:\Themes\Red\logonui.exe" & vbCr)

        StartAndShutDown()

        Assert.Equal("C:\Themes\Blue\logonui.exe", Value(Winlogon, "UIHost"))
    End Sub
End Class
