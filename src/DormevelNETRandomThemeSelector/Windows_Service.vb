Imports System.ServiceProcess
Imports System.Configuration.Install
Imports System.ComponentModel
Public Class Randomizer
    Inherits System.ServiceProcess.ServiceBase

    ''' <summary>
    ''' Index into ThemeList picked once in OnStart and written to the registry only in OnShutdown.
    ''' </summary>
    Dim rndNumber As Integer
    Dim ThemeList As New ArrayList
    Dim FileFound As Boolean
#Region " Component Designer generated code "
    Private components As System.ComponentModel.IContainer
    Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
    End Sub

    ' The main entry point for the process
    <MTAThread()> Shared Sub Main()
        Dim ServicesToRun() As System.ServiceProcess.ServiceBase

        ' More than one NT Service may run within the same process. To add
        ' another service to this process, change the following line to
        ' create a second service object.
        ServicesToRun = New System.ServiceProcess.ServiceBase() {New Randomizer}

        System.ServiceProcess.ServiceBase.Run(ServicesToRun)
    End Sub

    'Required by the Windows Form Designer
    Overrides Protected Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)
    End Sub

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        '
        'Randomizer
        '
        Me.ServiceName = "Dormevel.NET Logon Theme Randomizer"
        Me.CanShutdown = True

    End Sub

#End Region


  Protected Overrides Sub OnStart(ByVal args() As String)
    ' Dir returns an empty string when no file matches, so the service starts with no theme
    ' chosen.
    If Dir("C:\Windows\System32\LogonTheme.ini") = "" Then
      MyBase.EventLog.WriteEntry("The required file was not found.  Please run miTweak-XP and choose a list of logon screens!")
      FileFound = False
      Exit Sub
    End If
            Dim theme, line As String
    Dim sr As New IO.StreamReader(IO.File.Open(CurDir() & "\LogonTheme.ini", IO.FileMode.Open))
    Do
      line = sr.ReadLine

          ' In Visual Basic an empty line equals vbNullString, so reading stops at the first blank
          ' line as well as at end of file.
          If line <> vbNullString Then
            ThemeList.Add(line)
          End If
      Loop Until line = vbNullString

      For Each theme In ThemeList
      Debug.WriteLine(theme)
      Next
      sr.Close()
    ' Seeds Rnd from the system timer so each start can pick a different screen.
    Randomize()
    ' Rnd is in [0, 1), so the index runs from 0 to Count - 1; with 4 entries and Rnd = 0.9,
    ' Int(3.6) gives 3.
    rndNumber = CInt(Int(ThemeList.Count * Rnd()))
    MyBase.EventLog.WriteEntry("Service Started succesfully!")
    FileFound = ThemeList.Count > 0


  End Sub

  Protected Overrides Sub OnStop()
    MyBase.EventLog.WriteEntry("Service stopped successfully")
  End Sub

  Protected Overrides Sub OnShutdown()
        ' ThemeList and rndNumber are only set when OnStart found the file with a theme in it.
        If FileFound = False Then Exit Sub ' don't do anything else if the file was not found or held no theme
        ' we are here so probably a theme was selected, let's assign the randomized theme
        Dim registryKey As Microsoft.Win32.RegistryKey
    ' The key is opened writable because SetValue needs write access.
    registryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", True)
    registryKey.SetValue("UIHost", ThemeList(rndNumber))
    registryKey.Close()
        MyBase.EventLog.WriteEntry("The Random theme is: " & ThemeList(rndNumber))
  End Sub
End Class

<RunInstaller(True)> Public Class RandomInstaller
  Inherits Installer

  Private serviceInstaller As ServiceInstaller
  Private processInstaller As ServiceProcessInstaller

#Region " Component Designer generated code "
  'Required by the Component Designer
  Private components As System.ComponentModel.IContainer
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Instantiate installers for process and services.
        processInstaller = New ServiceProcessInstaller()
        serviceInstaller = New ServiceInstaller()

        'The service runs in the system account.
        processInstaller.Account = ServiceAccount.LocalSystem

        'The service is started automatically
        serviceInstaller.StartType = ServiceStartMode.Automatic

        'ServiceName must equal those on ServiceBase derived classes.
        serviceInstaller.ServiceName = "Dormevel.NET Logon Theme Randomizer"

        'Add installers to collection. Order is not important.
        Installers.Add(serviceInstaller)
        Installers.Add(processInstaller)
    End Sub

  'Installer overrides dispose to clean up the component list.
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'NOTE: The following procedure is required by the Component Designer
  'It can be modified using the Component Designer.
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    components = New System.ComponentModel.Container
  End Sub

#End Region


End Class
