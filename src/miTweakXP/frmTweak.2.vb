Imports System.ComponentModel
Imports System.ServiceProcess.ServiceController
Imports System.Threading
Imports Microsoft.Win32
Imports System.Security.Principal

Partial Public Class frmTweak
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
