<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Prevalence
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents alpha As System.Windows.Forms.TextBox
    Friend WithEvents beta As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents proceed As System.Windows.Forms.Button
    Friend WithEvents momentstoparms As System.Windows.Forms.Button
    Friend WithEvents lblPreviousExposures As System.Windows.Forms.Label
    Friend WithEvents lblExposureLabel As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewInstructions As System.Windows.Forms.MenuItem
    Friend WithEvents PreviousExposures As System.Windows.Forms.ListBox
    Friend WithEvents ExposureLabel As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents headerLbl As System.Windows.Forms.Label
    Friend WithEvents mnuPreviousLabels As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPreviousLabelsShow As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPreviousLabelsHide As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Prevalence))
        Me.ExposureLabel = New System.Windows.Forms.TextBox
        Me.lblExposureLabel = New System.Windows.Forms.Label
        Me.momentstoparms = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.beta = New System.Windows.Forms.TextBox
        Me.alpha = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.proceed = New System.Windows.Forms.Button
        Me.PreviousExposures = New System.Windows.Forms.ListBox
        Me.lblPreviousExposures = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuPreviousLabels = New System.Windows.Forms.MenuItem
        Me.mnuPreviousLabelsShow = New System.Windows.Forms.MenuItem
        Me.mnuPreviousLabelsHide = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ViewInstructions = New System.Windows.Forms.MenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.headerLbl = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExposureLabel
        '
        Me.ExposureLabel.Location = New System.Drawing.Point(176, 104)
        Me.ExposureLabel.Name = "ExposureLabel"
        Me.ExposureLabel.Size = New System.Drawing.Size(144, 20)
        Me.ExposureLabel.TabIndex = 3
        Me.ExposureLabel.Text = ""
        '
        'lblExposureLabel
        '
        Me.lblExposureLabel.ForeColor = System.Drawing.Color.Navy
        Me.lblExposureLabel.Location = New System.Drawing.Point(32, 104)
        Me.lblExposureLabel.Name = "lblExposureLabel"
        Me.lblExposureLabel.Size = New System.Drawing.Size(144, 24)
        Me.lblExposureLabel.TabIndex = 6
        Me.lblExposureLabel.Text = "Distribution label (optional)"
        '
        'momentstoparms
        '
        Me.momentstoparms.BackColor = System.Drawing.Color.SandyBrown
        Me.momentstoparms.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.momentstoparms.Location = New System.Drawing.Point(336, 64)
        Me.momentstoparms.Name = "momentstoparms"
        Me.momentstoparms.Size = New System.Drawing.Size(40, 56)
        Me.momentstoparms.TabIndex = 5
        Me.momentstoparms.TabStop = False
        Me.momentstoparms.Text = "(m,s) <-> (a,b)"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(288, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "b"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'beta
        '
        Me.beta.Location = New System.Drawing.Point(256, 72)
        Me.beta.Name = "beta"
        Me.beta.Size = New System.Drawing.Size(64, 20)
        Me.beta.TabIndex = 2
        Me.beta.Text = ""
        '
        'alpha
        '
        Me.alpha.Location = New System.Drawing.Point(176, 72)
        Me.alpha.Name = "alpha"
        Me.alpha.Size = New System.Drawing.Size(64, 20)
        Me.alpha.TabIndex = 1
        Me.alpha.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(200, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "a"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(32, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Prior beta parameters"
        '
        'proceed
        '
        Me.proceed.BackColor = System.Drawing.Color.DarkKhaki
        Me.proceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.proceed.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.proceed.Location = New System.Drawing.Point(248, 352)
        Me.proceed.Name = "proceed"
        Me.proceed.Size = New System.Drawing.Size(208, 56)
        Me.proceed.TabIndex = 2
        Me.proceed.Text = "Next >>"
        '
        'PreviousExposures
        '
        Me.PreviousExposures.Location = New System.Drawing.Point(32, 184)
        Me.PreviousExposures.Name = "PreviousExposures"
        Me.PreviousExposures.Size = New System.Drawing.Size(256, 69)
        Me.PreviousExposures.TabIndex = 2
        Me.PreviousExposures.TabStop = False
        Me.PreviousExposures.Visible = False
        '
        'lblPreviousExposures
        '
        Me.lblPreviousExposures.ForeColor = System.Drawing.Color.Navy
        Me.lblPreviousExposures.Location = New System.Drawing.Point(32, 168)
        Me.lblPreviousExposures.Name = "lblPreviousExposures"
        Me.lblPreviousExposures.Size = New System.Drawing.Size(256, 16)
        Me.lblPreviousExposures.TabIndex = 3
        Me.lblPreviousExposures.Text = "Previous exposures studied:"
        Me.lblPreviousExposures.Visible = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPreviousLabels, Me.MenuItem1})
        '
        'mnuPreviousLabels
        '
        Me.mnuPreviousLabels.Index = 0
        Me.mnuPreviousLabels.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPreviousLabelsShow, Me.mnuPreviousLabelsHide})
        Me.mnuPreviousLabels.Text = "Previous exposures studied"
        Me.mnuPreviousLabels.Visible = False
        '
        'mnuPreviousLabelsShow
        '
        Me.mnuPreviousLabelsShow.Index = 0
        Me.mnuPreviousLabelsShow.Text = "Show"
        '
        'mnuPreviousLabelsHide
        '
        Me.mnuPreviousLabelsHide.Index = 1
        Me.mnuPreviousLabelsHide.Text = "Hide"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ViewInstructions})
        Me.MenuItem1.Text = "Help"
        '
        'ViewInstructions
        '
        Me.ViewInstructions.Index = 0
        Me.ViewInstructions.Text = "View instructions (.pdf)"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.OldLace
        Me.Panel1.Controls.Add(Me.headerLbl)
        Me.Panel1.Controls.Add(Me.lblPreviousExposures)
        Me.Panel1.Controls.Add(Me.PreviousExposures)
        Me.Panel1.Controls.Add(Me.beta)
        Me.Panel1.Controls.Add(Me.ExposureLabel)
        Me.Panel1.Controls.Add(Me.alpha)
        Me.Panel1.Controls.Add(Me.lblExposureLabel)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.momentstoparms)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(40, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(416, 296)
        Me.Panel1.TabIndex = 4
        '
        'headerLbl
        '
        Me.headerLbl.Font = New System.Drawing.Font("Broadway", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.headerLbl.ForeColor = System.Drawing.Color.DarkBlue
        Me.headerLbl.Location = New System.Drawing.Point(24, 24)
        Me.headerLbl.Name = "headerLbl"
        Me.headerLbl.Size = New System.Drawing.Size(328, 32)
        Me.headerLbl.TabIndex = 4
        Me.headerLbl.Text = "Prevalence"
        '
        'Prevalence
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(496, 457)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.proceed)
        Me.Menu = Me.MainMenu1
        Me.Name = "Prevalence"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sample size determination in the absence of a gold standard"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
