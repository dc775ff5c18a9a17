<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MySampleSizes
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
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents avglen As System.Windows.Forms.RadioButton
    Friend WithEvents avgcovg As System.Windows.Forms.RadioButton
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewInstructions As System.Windows.Forms.MenuItem
    Friend WithEvents sentence As System.Windows.Forms.Label
    Friend WithEvents Target As System.Windows.Forms.TextBox
    Friend WithEvents medlen As System.Windows.Forms.RadioButton
    Friend WithEvents medcovg As System.Windows.Forms.RadioButton
    Friend WithEvents WorstLen As System.Windows.Forms.RadioButton
    Friend WithEvents WorstCovg As System.Windows.Forms.RadioButton
    Friend WithEvents WorstLenGamma As System.Windows.Forms.TextBox
    Friend WithEvents WorstCovgGamma As System.Windows.Forms.TextBox
    Friend WithEvents panel As System.Windows.Forms.Panel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MySampleSizes))
        Me.Ok = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.avglen = New System.Windows.Forms.RadioButton
        Me.avgcovg = New System.Windows.Forms.RadioButton
        Me.WorstCovg = New System.Windows.Forms.RadioButton
        Me.WorstCovgGamma = New System.Windows.Forms.TextBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ViewInstructions = New System.Windows.Forms.MenuItem
        Me.WorstLenGamma = New System.Windows.Forms.TextBox
        Me.WorstLen = New System.Windows.Forms.RadioButton
        Me.Target = New System.Windows.Forms.TextBox
        Me.sentence = New System.Windows.Forms.Label
        Me.medlen = New System.Windows.Forms.RadioButton
        Me.medcovg = New System.Windows.Forms.RadioButton
        Me.panel = New System.Windows.Forms.Panel
        Me.panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.DarkKhaki
        Me.Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.ForeColor = System.Drawing.Color.Snow
        Me.Ok.Location = New System.Drawing.Point(184, 360)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(136, 48)
        Me.Ok.TabIndex = 4
        Me.Ok.Text = "Next >>"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Compute"
        '
        'avglen
        '
        Me.avglen.Checked = True
        Me.avglen.Location = New System.Drawing.Point(24, 56)
        Me.avglen.Name = "avglen"
        Me.avglen.Size = New System.Drawing.Size(120, 16)
        Me.avglen.TabIndex = 6
        Me.avglen.TabStop = True
        Me.avglen.Text = "average length"
        '
        'avgcovg
        '
        Me.avgcovg.Location = New System.Drawing.Point(24, 80)
        Me.avgcovg.Name = "avgcovg"
        Me.avgcovg.Size = New System.Drawing.Size(128, 16)
        Me.avgcovg.TabIndex = 8
        Me.avgcovg.Text = "average coverage"
        '
        'WorstCovg
        '
        Me.WorstCovg.Location = New System.Drawing.Point(24, 176)
        Me.WorstCovg.Name = "WorstCovg"
        Me.WorstCovg.Size = New System.Drawing.Size(168, 16)
        Me.WorstCovg.TabIndex = 10
        Me.WorstCovg.Text = "              %-worst coverage"
        '
        'WorstCovgGamma
        '
        Me.WorstCovgGamma.BackColor = System.Drawing.SystemColors.Window
        Me.WorstCovgGamma.Location = New System.Drawing.Point(40, 176)
        Me.WorstCovgGamma.Name = "WorstCovgGamma"
        Me.WorstCovgGamma.Size = New System.Drawing.Size(40, 20)
        Me.WorstCovgGamma.TabIndex = 11
        Me.WorstCovgGamma.Text = "95"
        Me.WorstCovgGamma.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.WorstCovgGamma.Visible = False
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
        'WorstLenGamma
        '
        Me.WorstLenGamma.BackColor = System.Drawing.SystemColors.Window
        Me.WorstLenGamma.Location = New System.Drawing.Point(40, 152)
        Me.WorstLenGamma.Name = "WorstLenGamma"
        Me.WorstLenGamma.Size = New System.Drawing.Size(40, 20)
        Me.WorstLenGamma.TabIndex = 15
        Me.WorstLenGamma.Text = "95"
        Me.WorstLenGamma.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.WorstLenGamma.Visible = False
        '
        'WorstLen
        '
        Me.WorstLen.Location = New System.Drawing.Point(24, 152)
        Me.WorstLen.Name = "WorstLen"
        Me.WorstLen.Size = New System.Drawing.Size(168, 16)
        Me.WorstLen.TabIndex = 14
        Me.WorstLen.Text = "              %-worst length"
        '
        'Target
        '
        Me.Target.BackColor = System.Drawing.SystemColors.Window
        Me.Target.Location = New System.Drawing.Point(208, 224)
        Me.Target.Name = "Target"
        Me.Target.Size = New System.Drawing.Size(40, 20)
        Me.Target.TabIndex = 17
        Me.Target.Text = "0.95"
        Me.Target.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'sentence
        '
        Me.sentence.Location = New System.Drawing.Point(24, 224)
        Me.sentence.Name = "sentence"
        Me.sentence.Size = New System.Drawing.Size(200, 23)
        Me.sentence.TabIndex = 18
        Me.sentence.Text = "of HPD intervals of fixed coverage ="
        '
        'medlen
        '
        Me.medlen.Location = New System.Drawing.Point(24, 104)
        Me.medlen.Name = "medlen"
        Me.medlen.Size = New System.Drawing.Size(120, 16)
        Me.medlen.TabIndex = 19
        Me.medlen.Text = "median length"
        '
        'medcovg
        '
        Me.medcovg.Location = New System.Drawing.Point(24, 128)
        Me.medcovg.Name = "medcovg"
        Me.medcovg.Size = New System.Drawing.Size(120, 16)
        Me.medcovg.TabIndex = 20
        Me.medcovg.Text = "median coverage"
        '
        'panel
        '
        Me.panel.BackColor = System.Drawing.Color.OldLace
        Me.panel.Controls.Add(Me.Target)
        Me.panel.Controls.Add(Me.WorstLenGamma)
        Me.panel.Controls.Add(Me.WorstCovgGamma)
        Me.panel.Controls.Add(Me.WorstCovg)
        Me.panel.Controls.Add(Me.medcovg)
        Me.panel.Controls.Add(Me.medlen)
        Me.panel.Controls.Add(Me.sentence)
        Me.panel.Controls.Add(Me.WorstLen)
        Me.panel.Controls.Add(Me.avglen)
        Me.panel.Controls.Add(Me.avgcovg)
        Me.panel.Controls.Add(Me.Label1)
        Me.panel.ForeColor = System.Drawing.Color.Navy
        Me.panel.Location = New System.Drawing.Point(40, 32)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(280, 304)
        Me.panel.TabIndex = 21
        '
        'MySampleSizes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(360, 473)
        Me.Controls.Add(Me.panel)
        Me.Controls.Add(Me.Ok)
        Me.Menu = Me.MainMenu1
        Me.Name = "MySampleSizes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HPD computation for user-defined sample sizes"
        Me.panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
