Option Strict Off
Option Explicit On
Partial Class frmEULA
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents btnOK As System.Windows.Forms.Button
	Friend WithEvents Label43 As System.Windows.Forms.Label
	Friend WithEvents Label40 As System.Windows.Forms.Label
	Friend WithEvents Label41 As System.Windows.Forms.Label
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEULA))
		Me.btnOK = New System.Windows.Forms.Button
		Me.Label43 = New System.Windows.Forms.Label
		Me.Label40 = New System.Windows.Forms.Label
		Me.Label41 = New System.Windows.Forms.Label
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.SuspendLayout()
		'
		'btnOK
		'
		Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnOK.Location = New System.Drawing.Point(368, 350)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.TabIndex = 4
		Me.btnOK.Text = "&OK"
		'
		'Label43
		'
		Me.Label43.Location = New System.Drawing.Point(8, 119)
		Me.Label43.Name = "Label43"
		Me.Label43.Size = New System.Drawing.Size(152, 17)
		Me.Label43.TabIndex = 0
		Me.Label43.Text = "Programmed by: Torritia Vallerel"
		'
		'Label40
		'
		Me.Label40.Location = New System.Drawing.Point(8, 87)
		Me.Label40.Name = "Label40"
		Me.Label40.Size = New System.Drawing.Size(512, 17)
		Me.Label40.TabIndex = 1
		Me.Label40.Text = "This product is originally released as tweak program for Windows XP by Torritia Vallerel " & _
			"of Dormevel.NET, this version has replaced the centralized control by a smarter c" & _
			"ontrol that allows admins to manage the greater number of computers without tro" & _
			"uble!"
		'
		'Label41
		'
		Me.Label41.Location = New System.Drawing.Point(8, 135)
		Me.Label41.Name = "Label41"
		Me.Label41.Size = New System.Drawing.Size(512, 73)
		Me.Label41.TabIndex = 2
		Me.Label41.Text = "This software is compatible to XP only!  Please consult codes of conducts / polic" & _
			"ies in your organization for the ethical use of computers, software and Internet" & _
			".  This program is FREE for personal and non-profit use ONLY, licenses are requi" & _
			"red for schools and enterprises."
		'
		'PictureBox1
		'
		Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(527, 80)
		Me.PictureBox1.TabIndex = 3
		Me.PictureBox1.TabStop = False
		'
		'frmEULA
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(529, 377)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.btnOK, Me.Label43, Me.Label40, Me.Label41})
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmEULA"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "End User Licence Agreement"
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
