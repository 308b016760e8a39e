' Entry point that runs a new frmTweak until it closes.
Imports Microsoft.Win32
Imports System.ServiceProcess
Partial Public Class frmTweak
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment thread.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        Application.Run(New frmTweak())
    End Sub

End Class
