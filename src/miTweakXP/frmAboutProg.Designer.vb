Option Strict Off
Option Explicit On
Partial Class frmAboutProg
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
	Friend WithEvents lnkEmail As System.Windows.Forms.LinkLabel
	Friend WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAboutProg))
		Me.Label1 = New System.Windows.Forms.Label
		Me.cmdOK = New System.Windows.Forms.Button
		Me.lnkEmail = New System.Windows.Forms.LinkLabel
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Navy
		Me.Label1.Location = New System.Drawing.Point(9, 7)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(470, 210)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "Windows XP is so far the most stable and advanced than any other previous window " & _
			"versions.  Thus, it contains lots of great features such as multi bootloader, fa" & _
			"st bootup time, greater hardware support, windows visual effects, security and e" & _
			"tc.  But there are hidden features that end-users may not know about.  These hi" & _
			"dden features if used properly will boost Windows XP performance.  Therefore, mi" & _
			"Tweak-XP is designed to help end-users discover, and utilize those hidden featur" & _
			"es to bring Windows XP to the maximum performance.   miTweak-XP itself also has " & _
			"excellent user interface, that matches with the visual styles those come with Wi" & _
			"ndows XP."
		'
		'cmdOK
		'
		Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdOK.Location = New System.Drawing.Point(181, 249)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.TabIndex = 2
		Me.cmdOK.Text = "&OK"
		'
		'lnkEmail
		'
		Me.lnkEmail.Location = New System.Drawing.Point(11, 223)
		Me.lnkEmail.Name = "lnkEmail"
		Me.lnkEmail.Size = New System.Drawing.Size(202, 18)
		Me.lnkEmail.TabIndex = 5
		Me.lnkEmail.TabStop = True
		Me.lnkEmail.Text = "Email: author@mitweak.example"
		'
		'frmAboutProg
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(483, 289)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lnkEmail, Me.cmdOK, Me.Label1})
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmAboutProg"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "About miTweak-XP"
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
