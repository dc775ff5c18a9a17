Partial Public Class Menu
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents www As System.Windows.Forms.LinkLabel
    Friend WithEvents SSize As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GivenN As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents menu1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewInstructions As System.Windows.Forms.MenuItem
    Friend WithEvents RunFromScript As System.Windows.Forms.MenuItem
    Friend WithEvents ResumeIncomplete As System.Windows.Forms.MenuItem
    Friend WithEvents panel As System.Windows.Forms.Panel
    Friend WithEvents NewVersionAvailable As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents ViewTempDir As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Menu))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.www = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SSize = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GivenN = New System.Windows.Forms.Button()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.menu1 = New System.Windows.Forms.MenuItem()
        Me.RunFromScript = New System.Windows.Forms.MenuItem()
        Me.ResumeIncomplete = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.ViewInstructions = New System.Windows.Forms.MenuItem()
        Me.ViewTempDir = New System.Windows.Forms.MenuItem()
        Me.panel = New System.Windows.Forms.Panel()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.NewVersionAvailable = New System.Windows.Forms.Label()
        Me.panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Monotype Corsiva", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Firebrick
        Me.Label1.Location = New System.Drawing.Point(64, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(480, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Welcome to SELLENOR"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Olive
        Me.Label2.Location = New System.Drawing.Point(24, 320)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Find more Bayesian software at"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'www
        '
        Me.www.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.www.ForeColor = System.Drawing.SystemColors.GrayText
        Me.www.LinkColor = System.Drawing.Color.Navy
        Me.www.Location = New System.Drawing.Point(24, 336)
        Me.www.Name = "www"
        Me.www.Size = New System.Drawing.Size(168, 16)
        Me.www.TabIndex = 2
        Me.www.TabStop = True
        Me.www.Text = "Dana Whitfield's webpage"
        Me.www.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Monotype Corsiva", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Olive
        Me.Label3.Location = New System.Drawing.Point(64, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(480, 32)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Sample Size Calculations for Odds Ratios in presence of misclassification"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SSize
        '
        Me.SSize.BackColor = System.Drawing.Color.Transparent
        Me.SSize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SSize.Location = New System.Drawing.Point(24, 208)
        Me.SSize.Name = "SSize"
        Me.SSize.Size = New System.Drawing.Size(560, 32)
        Me.SSize.TabIndex = 2
        Me.SSize.TabStop = False
        Me.SSize.Text = "New Sample Size Calculation"
        Me.SSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GivenN
        '
        Me.GivenN.BackColor = System.Drawing.Color.Transparent
        Me.GivenN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GivenN.ForeColor = System.Drawing.Color.Navy
        Me.GivenN.Location = New System.Drawing.Point(24, 160)
        Me.GivenN.Name = "GivenN"
        Me.GivenN.Size = New System.Drawing.Size(560, 32)
        Me.GivenN.TabIndex = 4
        Me.GivenN.TabStop = False
        Me.GivenN.Text = "Estimate HPD lengths/coverages for a series of sample sizes"
        Me.GivenN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menu1, Me.MenuItem1})
        '
        'menu1
        '
        Me.menu1.Index = 0
        Me.menu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.RunFromScript, Me.ResumeIncomplete})
        Me.menu1.Text = "Run"
        '
        'RunFromScript
        '
        Me.RunFromScript.Enabled = False
        Me.RunFromScript.Index = 0
        Me.RunFromScript.Text = "From script..."
        '
        'ResumeIncomplete
        '
        Me.ResumeIncomplete.Index = 1
        Me.ResumeIncomplete.Text = "Complete/repeat past output file..."
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ViewInstructions, Me.ViewTempDir})
        Me.MenuItem1.Text = "Help"
        '
        'ViewInstructions
        '
        Me.ViewInstructions.Index = 0
        Me.ViewInstructions.Text = "View instructions (.pdf)"
        '
        'ViewTempDir
        '
        Me.ViewTempDir.Index = 1
        Me.ViewTempDir.Text = "Where are temporary files saved?"
        '
        'panel
        '
        Me.panel.BackColor = System.Drawing.Color.OldLace
        Me.panel.Controls.Add(Me.lblVersion)
        Me.panel.Controls.Add(Me.NewVersionAvailable)
        Me.panel.Controls.Add(Me.Label3)
        Me.panel.Controls.Add(Me.www)
        Me.panel.Controls.Add(Me.Label2)
        Me.panel.Controls.Add(Me.GivenN)
        Me.panel.Controls.Add(Me.Label1)
        Me.panel.Controls.Add(Me.SSize)
        Me.panel.ForeColor = System.Drawing.Color.Navy
        Me.panel.Location = New System.Drawing.Point(40, 32)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(616, 384)
        Me.panel.TabIndex = 5
        '
        'lblVersion
        '
        Me.lblVersion.Font = New System.Drawing.Font("Monotype Corsiva", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.Firebrick
        Me.lblVersion.Location = New System.Drawing.Point(64, 88)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(480, 24)
        Me.lblVersion.TabIndex = 8
        Me.lblVersion.Text = "version x.y"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'NewVersionAvailable
        '
        Me.NewVersionAvailable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewVersionAvailable.ForeColor = System.Drawing.Color.Olive
        Me.NewVersionAvailable.Location = New System.Drawing.Point(280, 320)
        Me.NewVersionAvailable.Name = "NewVersionAvailable"
        Me.NewVersionAvailable.Size = New System.Drawing.Size(304, 40)
        Me.NewVersionAvailable.TabIndex = 7
        Me.NewVersionAvailable.Text = "Version 9.0 of SELLENOR is now available from our website"
        Me.NewVersionAvailable.Visible = False
        '
        'Menu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(698, 507)
        Me.Controls.Add(Me.panel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "Menu"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sample Size Calculation for Odds Ratio in presence of misclassification"
        Me.TopMost = True
        Me.panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
