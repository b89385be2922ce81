Imports System.ComponentModel

Partial Class MainForm
	Inherits System.Windows.Forms.Form

	Friend WithEvents lblName As Label
	Friend WithEvents btnOK As Button
	Friend WithEvents tbName As TextBox
	Private components As Container = Nothing

	' Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	' Required by the Windows Form Designer
	' NOTE: The following procedure is required by the Windows Form Designer
	' It can be modified using the Windows Form Designer.  
	' Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.btnOK = New System.Windows.Forms.Button
		Me.lblName = New System.Windows.Forms.Label
		Me.tbName = New System.Windows.Forms.TextBox
		Me.SuspendLayout()
		' 
		' btnOK
		' 
		Me.btnOK.Location = New System.Drawing.Point(200, 40)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(64, 24)
		Me.btnOK.TabIndex = 3
		Me.btnOK.Text = "Submit"
		' 
		' lblName
		' 
		Me.lblName.Location = New System.Drawing.Point(16, 8)
		Me.lblName.Name = "lblName"
		Me.lblName.Size = New System.Drawing.Size(96, 23)
		Me.lblName.TabIndex = 5
		Me.lblName.Text = "Enter Your Name:"
		' 
		' tbName
		' 
		Me.tbName.AcceptsTab = True
		Me.tbName.Location = New System.Drawing.Point(128, 8)
		Me.tbName.Name = "tbName"
		Me.tbName.Size = New System.Drawing.Size(136, 20)
		Me.tbName.TabIndex = 6
		Me.tbName.Text = ""
		' 
		' MainForm
		' 
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(272, 77)
		Me.Controls.Add(tbName)
		Me.Controls.Add(lblName)
		Me.Controls.Add(btnOK)
		Me.Name = "MainForm"
		Me.Text = "Hello World!"
		Me.ResumeLayout(False)

	End Sub
End Class
