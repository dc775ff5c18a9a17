Partial Public Class TechSSize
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

	Friend WithEvents Compute As System.Windows.Forms.Button
	Friend WithEvents n0 As System.Windows.Forms.TextBox
	Friend WithEvents maxss As System.Windows.Forms.TextBox
	Friend WithEvents gibbs As System.Windows.Forms.TextBox
	Friend WithEvents lblmaxss As System.Windows.Forms.Label
	Friend WithEvents lbln0 As System.Windows.Forms.Label
	Friend WithEvents lblgibbs As System.Windows.Forms.Label
	Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
	Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
	Friend WithEvents ViewInstructions As System.Windows.Forms.MenuItem
	Friend WithEvents InitialStep As System.Windows.Forms.TextBox
	Friend WithEvents XSize As System.Windows.Forms.TextBox
	Friend WithEvents BurnIn As System.Windows.Forms.TextBox
	Friend WithEvents lblBurnIn As System.Windows.Forms.Label
	Friend WithEvents lblInitialStep As System.Windows.Forms.Label
	Friend WithEvents lblxsize As System.Windows.Forms.Label
	Friend WithEvents SSBox As System.Windows.Forms.GroupBox
    Friend WithEvents SearchBox As System.Windows.Forms.GroupBox
    Friend WithEvents Bisectional As System.Windows.Forms.RadioButton
    Friend WithEvents ModelBased As System.Windows.Forms.RadioButton
	Friend WithEvents SaveAsDefault As System.Windows.Forms.CheckBox
	Friend WithEvents panel As System.Windows.Forms.Panel
	Friend WithEvents MCMCBox As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer. 
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TechSSize))
        Me.SSBox = New System.Windows.Forms.GroupBox()
        Me.lblInitialStep = New System.Windows.Forms.Label()
        Me.InitialStep = New System.Windows.Forms.TextBox()
        Me.maxss = New System.Windows.Forms.TextBox()
        Me.n0 = New System.Windows.Forms.TextBox()
        Me.lblmaxss = New System.Windows.Forms.Label()
        Me.lbln0 = New System.Windows.Forms.Label()
        Me.Compute = New System.Windows.Forms.Button()
        Me.MCMCBox = New System.Windows.Forms.GroupBox()
        Me.lblBurnIn = New System.Windows.Forms.Label()
        Me.BurnIn = New System.Windows.Forms.TextBox()
        Me.lblxsize = New System.Windows.Forms.Label()
        Me.XSize = New System.Windows.Forms.TextBox()
        Me.lblgibbs = New System.Windows.Forms.Label()
        Me.gibbs = New System.Windows.Forms.TextBox()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.ViewInstructions = New System.Windows.Forms.MenuItem()
        Me.SearchBox = New System.Windows.Forms.GroupBox()
        Me.Bisectional = New System.Windows.Forms.RadioButton()
        Me.ModelBased = New System.Windows.Forms.RadioButton()
        Me.SaveAsDefault = New System.Windows.Forms.CheckBox()
        Me.panel = New System.Windows.Forms.Panel()
        Me.SSBox.SuspendLayout()
        Me.MCMCBox.SuspendLayout()
        Me.SearchBox.SuspendLayout()
        Me.panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'SSBox
        '
        Me.SSBox.Controls.Add(Me.lblInitialStep)
        Me.SSBox.Controls.Add(Me.InitialStep)
        Me.SSBox.Controls.Add(Me.maxss)
        Me.SSBox.Controls.Add(Me.n0)
        Me.SSBox.Controls.Add(Me.lblmaxss)
        Me.SSBox.Controls.Add(Me.lbln0)
        Me.SSBox.Location = New System.Drawing.Point(24, 144)
        Me.SSBox.Name = "SSBox"
        Me.SSBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SSBox.Size = New System.Drawing.Size(280, 112)
        Me.SSBox.TabIndex = 2
        Me.SSBox.TabStop = False
        Me.SSBox.Text = "Sample size"
        '
        'lblInitialStep
        '
        Me.lblInitialStep.Location = New System.Drawing.Point(80, 51)
        Me.lblInitialStep.Name = "lblInitialStep"
        Me.lblInitialStep.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInitialStep.Size = New System.Drawing.Size(136, 16)
        Me.lblInitialStep.TabIndex = 4
        Me.lblInitialStep.Text = "Initial step"
        Me.lblInitialStep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InitialStep
        '
        Me.InitialStep.Location = New System.Drawing.Point(16, 48)
        Me.InitialStep.Name = "InitialStep"
        Me.InitialStep.Size = New System.Drawing.Size(56, 20)
        Me.InitialStep.TabIndex = 3
        Me.InitialStep.Text = "250"
        Me.InitialStep.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'maxss
        '
        Me.maxss.Location = New System.Drawing.Point(16, 72)
        Me.maxss.Name = "maxss"
        Me.maxss.Size = New System.Drawing.Size(56, 20)
        Me.maxss.TabIndex = 2
        Me.maxss.Text = "100000"
        Me.maxss.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'n0
        '
        Me.n0.Location = New System.Drawing.Point(16, 24)
        Me.n0.Name = "n0"
        Me.n0.Size = New System.Drawing.Size(56, 20)
        Me.n0.TabIndex = 1
        Me.n0.Text = "1000"
        Me.n0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblmaxss
        '
        Me.lblmaxss.Location = New System.Drawing.Point(80, 75)
        Me.lblmaxss.Name = "lblmaxss"
        Me.lblmaxss.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmaxss.Size = New System.Drawing.Size(176, 16)
        Me.lblmaxss.TabIndex = 1
        Me.lblmaxss.Text = "Maximum feasible sample size"
        Me.lblmaxss.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbln0
        '
        Me.lbln0.Location = New System.Drawing.Point(80, 27)
        Me.lbln0.Name = "lbln0"
        Me.lbln0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbln0.Size = New System.Drawing.Size(96, 16)
        Me.lbln0.TabIndex = 0
        Me.lbln0.Text = "Initial sample size"
        Me.lbln0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Compute
        '
        Me.Compute.BackColor = System.Drawing.Color.DarkKhaki
        Me.Compute.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Compute.ForeColor = System.Drawing.Color.Snow
        Me.Compute.Location = New System.Drawing.Point(200, 544)
        Me.Compute.Name = "Compute"
        Me.Compute.Size = New System.Drawing.Size(168, 48)
        Me.Compute.TabIndex = 4
        Me.Compute.Text = "Next >>"
        '
        'MCMCBox
        '
        Me.MCMCBox.Controls.Add(Me.lblBurnIn)
        Me.MCMCBox.Controls.Add(Me.BurnIn)
        Me.MCMCBox.Controls.Add(Me.lblxsize)
        Me.MCMCBox.Controls.Add(Me.XSize)
        Me.MCMCBox.Controls.Add(Me.lblgibbs)
        Me.MCMCBox.Controls.Add(Me.gibbs)
        Me.MCMCBox.Location = New System.Drawing.Point(24, 272)
        Me.MCMCBox.Name = "MCMCBox"
        Me.MCMCBox.Size = New System.Drawing.Size(280, 136)
        Me.MCMCBox.TabIndex = 3
        Me.MCMCBox.TabStop = False
        Me.MCMCBox.Text = "Monte Carlo Markov chain specifications"
        '
        'lblBurnIn
        '
        Me.lblBurnIn.Location = New System.Drawing.Point(80, 99)
        Me.lblBurnIn.Name = "lblBurnIn"
        Me.lblBurnIn.Size = New System.Drawing.Size(192, 16)
        Me.lblBurnIn.TabIndex = 13
        Me.lblBurnIn.Text = "Number of burn-in iterations"
        Me.lblBurnIn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BurnIn
        '
        Me.BurnIn.Location = New System.Drawing.Point(16, 96)
        Me.BurnIn.Name = "BurnIn"
        Me.BurnIn.Size = New System.Drawing.Size(56, 20)
        Me.BurnIn.TabIndex = 12
        Me.BurnIn.Text = "5000"
        Me.BurnIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblxsize
        '
        Me.lblxsize.Location = New System.Drawing.Point(80, 35)
        Me.lblxsize.Name = "lblxsize"
        Me.lblxsize.Size = New System.Drawing.Size(192, 16)
        Me.lblxsize.TabIndex = 11
        Me.lblxsize.Text = "Preposterior sample size"
        Me.lblxsize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XSize
        '
        Me.XSize.Location = New System.Drawing.Point(16, 32)
        Me.XSize.Name = "XSize"
        Me.XSize.Size = New System.Drawing.Size(56, 20)
        Me.XSize.TabIndex = 10
        Me.XSize.Text = "1000"
        Me.XSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblgibbs
        '
        Me.lblgibbs.Location = New System.Drawing.Point(80, 67)
        Me.lblgibbs.Name = "lblgibbs"
        Me.lblgibbs.Size = New System.Drawing.Size(192, 16)
        Me.lblgibbs.TabIndex = 9
        Me.lblgibbs.Text = "Number of monitored iterations"
        Me.lblgibbs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gibbs
        '
        Me.gibbs.Location = New System.Drawing.Point(16, 64)
        Me.gibbs.Name = "gibbs"
        Me.gibbs.Size = New System.Drawing.Size(56, 20)
        Me.gibbs.TabIndex = 1
        Me.gibbs.Text = "5000"
        Me.gibbs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ViewInstructions})
        Me.MenuItem1.Text = "Help"
        '
        'ViewInstructions
        '
        Me.ViewInstructions.Index = 0
        Me.ViewInstructions.Text = "View instructions (.pdf)"
        '
        'SearchBox
        '
        Me.SearchBox.Controls.Add(Me.Bisectional)
        Me.SearchBox.Controls.Add(Me.ModelBased)
        Me.SearchBox.Location = New System.Drawing.Point(24, 24)
        Me.SearchBox.Name = "SearchBox"
        Me.SearchBox.Size = New System.Drawing.Size(280, 104)
        Me.SearchBox.TabIndex = 5
        Me.SearchBox.TabStop = False
        Me.SearchBox.Text = "Search algorithm"
        '
        'Bisectional
        '
        Me.Bisectional.Location = New System.Drawing.Point(24, 56)
        Me.Bisectional.Name = "Bisectional"
        Me.Bisectional.Size = New System.Drawing.Size(120, 16)
        Me.Bisectional.TabIndex = 4
        Me.Bisectional.Text = "Bisectional search"
        '
        'ModelBased
        '
        Me.ModelBased.Checked = True
        Me.ModelBased.Cursor = System.Windows.Forms.Cursors.Default
        Me.ModelBased.Location = New System.Drawing.Point(24, 32)
        Me.ModelBased.Name = "ModelBased"
        Me.ModelBased.Size = New System.Drawing.Size(128, 16)
        Me.ModelBased.TabIndex = 3
        Me.ModelBased.TabStop = True
        Me.ModelBased.Text = "Model-Based search"
        '
        'SaveAsDefault
        '
        Me.SaveAsDefault.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SaveAsDefault.Location = New System.Drawing.Point(24, 424)
        Me.SaveAsDefault.Name = "SaveAsDefault"
        Me.SaveAsDefault.Size = New System.Drawing.Size(168, 40)
        Me.SaveAsDefault.TabIndex = 6
        Me.SaveAsDefault.Text = "Use all of the above parameters as default in future runs."
        Me.SaveAsDefault.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'panel
        '
        Me.panel.BackColor = System.Drawing.Color.OldLace
        Me.panel.Controls.Add(Me.SaveAsDefault)
        Me.panel.Controls.Add(Me.SearchBox)
        Me.panel.Controls.Add(Me.SSBox)
        Me.panel.Controls.Add(Me.MCMCBox)
        Me.panel.ForeColor = System.Drawing.Color.Navy
        Me.panel.Location = New System.Drawing.Point(40, 32)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(328, 480)
        Me.panel.TabIndex = 7
        '
        'TechSSize
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(408, 665)
        Me.Controls.Add(Me.panel)
        Me.Controls.Add(Me.Compute)
        Me.Menu = Me.MainMenu1
        Me.Name = "TechSSize"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Technical settings"
        Me.SSBox.ResumeLayout(False)
        Me.MCMCBox.ResumeLayout(False)
        Me.SearchBox.ResumeLayout(False)
        Me.panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
