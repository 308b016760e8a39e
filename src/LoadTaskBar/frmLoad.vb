Imports Microsoft.Win32
Imports System.Threading

Partial Public Class frmLoad

    Public Shared Sub Main()
        Application.Run(New frmLoad())
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' bLevel is the alpha value: 0 is fully transparent, 255 fully opaque. The layered style must
    ''' be set before the alpha call, or it has no effect. If no Shell_TrayWnd window exists,
    ''' nothing changes.
    ''' </summary>
    Private Sub MakeTaskbarTransparent(ByVal bLevel As Byte)

        Dim hTaskBar As Integer
        Dim hUpdate As Integer
        Dim sTaskBar As String

        ' Specify the Window Class of the Taskbar
        sTaskBar = "Shell_TrayWnd"
        hTaskBar = FindWindow(sTaskBar, vbNullString)
        ' Found a window with that name?
        If hTaskBar <> 0 Then
            ' Get current settings
            hUpdate = GetWindowLong(hTaskBar, GWL_EXSTYLE)
            ' Update setting
            SetWindowLong(hTaskBar, GWL_EXSTYLE, hUpdate Or WS_EX_LAYERED)
            ' Modify layered Window's Transparency
            SetLayeredWindowAttributes(hTaskBar, 0, bLevel, LWA_ALPHA)
        End If

    End Sub

    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Waits two seconds before the taskbar is looked up. The form stays hidden meanwhile.
        Thread.Sleep(2000)

        Dim rkMyReg As RegistryKey
        Dim strTaskBarValue As String
        ' CreateSubKey opens the key, and makes it on a profile that has none yet.
        rkMyReg = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\VisualEffects")
        ' "None" marks a missing value. Stored text must parse as 0 to 255.
        strTaskBarValue = Convert.ToString(rkMyReg.GetValue("TaskBarValue", "None"))
        rkMyReg.Close()
        ' Is Registry Set?
        If strTaskBarValue = "None" Then
            ' Reopened with write access to store the default.
            rkMyReg = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\VisualEffects", True)
            ' Set Registry Value
            rkMyReg.SetValue("TaskBarValue", "255")
            rkMyReg.Close()
            ' Set Level
            strTaskBarValue = "255"
            ' Make your taskbar transparent
            MakeTaskbarTransparent(CInt(strTaskBarValue))
        Else
            ' Taskbar transparency of value otherwise set
            MakeTaskbarTransparent(CInt(strTaskBarValue))
        End If
        ' Exit the application such that the program does not show on windows
        End

    End Sub 'frmLoad_Load

End Class
