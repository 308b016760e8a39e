' Handles the about dialog. OK hides the form rather than closing it, and the link opens a
' prefilled mail message through the system's mailto handler.
Option Strict Off
Option Explicit On
Public Class frmAboutProg
	Inherits System.Windows.Forms.Form
	
	
	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Hide()
	End Sub
	
	
	Private Sub lnkEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkEmail.LinkClicked
        System.Diagnostics.Process.Start("mailto:author@mitweak.example?subject=miTweak-XP (v2.0)")
	End Sub
End Class
