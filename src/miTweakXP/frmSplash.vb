' Runs the startup checks behind a splash screen, moving a progress bar and status label through
' each stage. It stores the install folder in AppPath, and the current Windows account's
' Administrator and Guest membership in isAdmin and isGuest. A Guest account ends the process, and
' a non-admin account stops the checks after a warning. An admin account then checks that the
' logon theme service is running, and offers to start it or to run its installer.
Option Strict Off
Option Explicit On

Imports System.Security.Principal
Imports System.Threading
Public Class frmSplash
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Load runs before the form would normally appear, so the explicit Show and Update paint the
	''' splash first. Every Sleep below blocks the UI thread, which is why each label change is
	''' followed by Refresh.
	''' </summary>
	Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        AppPath = Application.StartupPath
        Me.Show()
        Me.Update()
        LoadingTimer.Enabled = True
        progLoad.Value = 10
        lblStatus.Text = "Loading, please wait..."
        lblStatus.Refresh()
        Thread.Sleep(1000)

        ' The policy must be set before Thread.CurrentPrincipal is read, or the principal is not a
        ' WindowsPrincipal and the DirectCast throws.
        AppDomain.CurrentDomain.SetPrincipalPolicy(System.Security.Principal.PrincipalPolicy.WindowsPrincipal)
        Dim principal As WindowsPrincipal = DirectCast(Thread.CurrentPrincipal, WindowsPrincipal)

        progLoad.Value = 30
        lblStatus.Text = "Checking Admin privileges..."
        lblStatus.Refresh()
        Thread.Sleep(500)
        isAdmin = principal.IsInRole(WindowsBuiltInRole.Administrator)
        progLoad.Value = 60
        lblStatus.Text = "Checking Guest privileges..."
        lblStatus.Refresh()
        Thread.Sleep(500)
        isGuest = principal.IsInRole(WindowsBuiltInRole.Guest)
        ' End stops the whole process.
        If isGuest = True Then
            MessageBox.Show("miTweak-XP detected that you are running a Guest account, therefore, miTweak-XP will not load!", "Guest detected!")
            End
        Else
            ' Non-admin accounts return here with the bar at 60, so the service check and the
            ' final stage never run.
            If (Not isAdmin) Then
                MessageBox.Show("miTweak-XP has detected that you are NOT running miTweak-XP under Administrator group, therefore, some tweaks will be disabled!", "No Admin Access")
                Exit Sub
            End If
            progLoad.Value = 90
            lblStatus.Text = "Checking for Logon Service..."
            lblStatus.Refresh()
            Thread.Sleep(300)

            Dim randomizerSvc As New System.ServiceProcess.ServiceController("Dormevel.NET Logon Theme Randomizer")
            Try
                ' Reading Status throws InvalidOperationException when no service of that name
                ' exists, and the Catch treats that as not installed.
                If randomizerSvc.Status = System.ServiceProcess.ServiceControllerStatus.Stopped Then
                    If (MessageBox.Show("The logon theme service is not started, do you want to start it?", "Service not running", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes) Then
                        randomizerSvc.Start()
                    Else
                        randomizerSvc.Close()
                        Exit Sub
                    End If
                End If
            Catch ex As InvalidOperationException
                If (MessageBox.Show("miTweak-XP had detected that you do not have Logon Theme Randomizer installed." & vbCr & "Do you want to install it now?", "Install Service?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
                    ' Install.bat sits beside the program, in AppPath.
                    If Dir(AppPath & "\Install.bat") = "" Then
                        MessageBox.Show("miTweak-XP could not find the install file.  Please contact the author of miTweak-XP regarding about this error message.", "Install file not found", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        ' The path is quoted so a folder with spaces still works. Shell starts the
                        ' batch file hidden and returns without waiting for it.
                        Shell("""" & AppPath & "\Install.bat""", AppWinStyle.Hide)
                    End If
                End If
            End Try
            ' Releases the service handle; the Exit Sub above releases it first.
            randomizerSvc.Close()
            randomizerSvc = Nothing

            progLoad.Value = 100
            lblStatus.Text = "Finish verifying, please wait!"
            lblStatus.Refresh()
            Thread.Sleep(500)
            principal = Nothing
        End If

	End Sub
End Class
