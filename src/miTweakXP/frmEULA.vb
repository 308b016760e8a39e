' Shows a license dialog whose OK button closes the form.
Option Strict Off
Option Explicit On
Public Class frmEULA
	Inherits System.Windows.Forms.Form
	
	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
		Me.Close()
	End Sub
End Class
