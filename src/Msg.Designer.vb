Partial Class Msg
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Friend WithEvents Yes As System.Windows.Forms.Button
	Friend WithEvents No As System.Windows.Forms.Button
	Friend WithEvents File2Resume As System.Windows.Forms.LinkLabel
	Friend WithEvents TopLabel As System.Windows.Forms.Label
	Friend WithEvents SubLabel As System.Windows.Forms.Label
	Friend WithEvents BottomMsg As System.Windows.Forms.Label
	Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
	Friend WithEvents panel As System.Windows.Forms.Panel
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Msg))
		Me.Yes = New System.Windows.Forms.Button()
		Me.No = New System.Windows.Forms.Button()
		Me.TopLabel = New System.Windows.Forms.Label()
		Me.File2Resume = New System.Windows.Forms.LinkLabel()
		Me.SubLabel = New System.Windows.Forms.Label()
		Me.BottomMsg = New System.Windows.Forms.Label()
		Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
		Me.panel = New System.Windows.Forms.Panel()
		Me.panel.SuspendLayout()
		Me.SuspendLayout()
		'
		'Yes
		'
		Me.Yes.BackColor = System.Drawing.Color.DarkKhaki
		Me.Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Yes.ForeColor = System.Drawing.SystemColors.ControlLightLight
		Me.Yes.Location = New System.Drawing.Point(24, 160)
		Me.Yes.Name = "Yes"
		Me.Yes.Size = New System.Drawing.Size(96, 32)
		Me.Yes.TabIndex = 7
		Me.Yes.Text = "Yes"
		'
		'No
		'
		Me.No.BackColor = System.Drawing.Color.DarkKhaki
		Me.No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.No.ForeColor = System.Drawing.SystemColors.ControlLightLight
		Me.No.Location = New System.Drawing.Point(144, 160)
		Me.No.Name = "No"
		Me.No.Size = New System.Drawing.Size(96, 32)
		Me.No.TabIndex = 6
		Me.No.Text = "No"
		'
		'TopLabel
		'
		Me.TopLabel.Location = New System.Drawing.Point(24, 24)
		Me.TopLabel.Name = "TopLabel"
		Me.TopLabel.Size = New System.Drawing.Size(544, 16)
		Me.TopLabel.TabIndex = 8
		Me.TopLabel.Text = "SELLENOR html output file"
		'
		'File2Resume
		'
		Me.File2Resume.Location = New System.Drawing.Point(24, 40)
		Me.File2Resume.Name = "File2Resume"
		Me.File2Resume.Size = New System.Drawing.Size(544, 16)
		Me.File2Resume.TabIndex = 9
		Me.File2Resume.TabStop = True
		Me.File2Resume.Text = "LinkLabel1"
		'
		'SubLabel
		'
		Me.SubLabel.Location = New System.Drawing.Point(24, 56)
		Me.SubLabel.Name = "SubLabel"
		Me.SubLabel.Size = New System.Drawing.Size(544, 24)
		Me.SubLabel.TabIndex = 10
		Me.SubLabel.Text = "is complete."
		'
		'BottomMsg
		'
		Me.BottomMsg.Location = New System.Drawing.Point(24, 88)
		Me.BottomMsg.Name = "BottomMsg"
		Me.BottomMsg.Size = New System.Drawing.Size(544, 40)
		Me.BottomMsg.TabIndex = 11
		Me.BottomMsg.Text = "Unfortunately, it is from a version too early to have it rerun from Resume menu op" & _
		"tion. Sorry."
		'
		'panel
		'
		Me.panel.BackColor = System.Drawing.Color.OldLace
		Me.panel.Controls.Add(Me.TopLabel)
		Me.panel.Controls.Add(Me.BottomMsg)
		Me.panel.Controls.Add(Me.File2Resume)
		Me.panel.Controls.Add(Me.No)
		Me.panel.Controls.Add(Me.SubLabel)
		Me.panel.Controls.Add(Me.Yes)
		Me.panel.ForeColor = System.Drawing.Color.Navy
		Me.panel.Location = New System.Drawing.Point(32, 40)
		Me.panel.Name = "panel"
		Me.panel.Size = New System.Drawing.Size(592, 232)
		Me.panel.TabIndex = 12
		'
		'Msg
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.ClientSize = New System.Drawing.Size(656, 414)
		Me.Controls.Add(Me.panel)
		Me.Name = "Msg"
		Me.Text = "Msg"
		Me.panel.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
