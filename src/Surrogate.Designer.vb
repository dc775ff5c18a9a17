Partial Class Surrogate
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TestLabel As System.Windows.Forms.Label
    Friend WithEvents SensAlpha As System.Windows.Forms.TextBox
    Friend WithEvents NextTest As System.Windows.Forms.Button
    Friend WithEvents momentstoparmsSens As System.Windows.Forms.Button
    Friend WithEvents momentstoparmsSpec As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SensBeta As System.Windows.Forms.TextBox
    Friend WithEvents SpecAlpha As System.Windows.Forms.TextBox
    Friend WithEvents SpecBeta As System.Windows.Forms.TextBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewInstructions As System.Windows.Forms.MenuItem
    Friend WithEvents SurrogateLabel As System.Windows.Forms.TextBox
    Friend WithEvents PreviousSurrogatesListBox As System.Windows.Forms.ListBox
    Friend WithEvents panel As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents SameSensSpec As System.Windows.Forms.CheckBox
    Friend WithEvents lblPreviousSurrogates As System.Windows.Forms.Label
    Friend WithEvents mnuPreviousLabels As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPreviousLabelsShow As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPreviousLabelsHide As System.Windows.Forms.MenuItem

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Surrogate))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TestLabel = New System.Windows.Forms.Label()
        Me.SurrogateLabel = New System.Windows.Forms.TextBox()
        Me.SensAlpha = New System.Windows.Forms.TextBox()
        Me.SensBeta = New System.Windows.Forms.TextBox()
        Me.SpecAlpha = New System.Windows.Forms.TextBox()
        Me.SpecBeta = New System.Windows.Forms.TextBox()
        Me.NextTest = New System.Windows.Forms.Button()
        Me.momentstoparmsSens = New System.Windows.Forms.Button()
        Me.momentstoparmsSpec = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PreviousSurrogatesListBox = New System.Windows.Forms.ListBox()
        Me.lblPreviousSurrogates = New System.Windows.Forms.Label()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mnuPreviousLabels = New System.Windows.Forms.MenuItem()
        Me.mnuPreviousLabelsShow = New System.Windows.Forms.MenuItem()
        Me.mnuPreviousLabelsHide = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.ViewInstructions = New System.Windows.Forms.MenuItem()
        Me.panel = New System.Windows.Forms.Panel()
        Me.SameSensSpec = New System.Windows.Forms.CheckBox()
        Me.lblGroup = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 48)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Probability of correct classification when exposure is ..."
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(48, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "truly negative"
        '
        'TestLabel
        '
        Me.TestLabel.Location = New System.Drawing.Point(24, 224)
        Me.TestLabel.Name = "TestLabel"
        Me.TestLabel.Size = New System.Drawing.Size(144, 24)
        Me.TestLabel.TabIndex = 4
        Me.TestLabel.Text = "Surrogate label (optional)"
        '
        'SurrogateLabel
        '
        Me.SurrogateLabel.Location = New System.Drawing.Point(152, 224)
        Me.SurrogateLabel.Name = "SurrogateLabel"
        Me.SurrogateLabel.Size = New System.Drawing.Size(296, 20)
        Me.SurrogateLabel.TabIndex = 5
        Me.SurrogateLabel.Text = ""
        '
        'SensAlpha
        '
        Me.SensAlpha.Location = New System.Drawing.Point(184, 88)
        Me.SensAlpha.Name = "SensAlpha"
        Me.SensAlpha.Size = New System.Drawing.Size(72, 20)
        Me.SensAlpha.TabIndex = 1
        Me.SensAlpha.Text = ""
        '
        'SensBeta
        '
        Me.SensBeta.Location = New System.Drawing.Point(272, 88)
        Me.SensBeta.Name = "SensBeta"
        Me.SensBeta.Size = New System.Drawing.Size(72, 20)
        Me.SensBeta.TabIndex = 2
        Me.SensBeta.Text = ""
        '
        'SpecAlpha
        '
        Me.SpecAlpha.Location = New System.Drawing.Point(184, 128)
        Me.SpecAlpha.Name = "SpecAlpha"
        Me.SpecAlpha.Size = New System.Drawing.Size(72, 20)
        Me.SpecAlpha.TabIndex = 3
        Me.SpecAlpha.Text = ""
        '
        'SpecBeta
        '
        Me.SpecBeta.Location = New System.Drawing.Point(272, 128)
        Me.SpecBeta.Name = "SpecBeta"
        Me.SpecBeta.Size = New System.Drawing.Size(72, 20)
        Me.SpecBeta.TabIndex = 4
        Me.SpecBeta.Text = ""
        '
        'NextTest
        '
        Me.NextTest.BackColor = System.Drawing.Color.DarkKhaki
        Me.NextTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NextTest.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.NextTest.Location = New System.Drawing.Point(344, 472)
        Me.NextTest.Name = "NextTest"
        Me.NextTest.Size = New System.Drawing.Size(176, 56)
        Me.NextTest.TabIndex = 6
        Me.NextTest.Text = "Next >>"
        '
        'momentstoparmsSens
        '
        Me.momentstoparmsSens.BackColor = System.Drawing.Color.SandyBrown
        Me.momentstoparmsSens.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.momentstoparmsSens.Location = New System.Drawing.Point(360, 88)
        Me.momentstoparmsSens.Name = "momentstoparmsSens"
        Me.momentstoparmsSens.Size = New System.Drawing.Size(88, 24)
        Me.momentstoparmsSens.TabIndex = 11
        Me.momentstoparmsSens.TabStop = False
        Me.momentstoparmsSens.Text = "(m,s) <-> (a,b)"
        '
        'momentstoparmsSpec
        '
        Me.momentstoparmsSpec.BackColor = System.Drawing.Color.SandyBrown
        Me.momentstoparmsSpec.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.momentstoparmsSpec.Location = New System.Drawing.Point(360, 128)
        Me.momentstoparmsSpec.Name = "momentstoparmsSpec"
        Me.momentstoparmsSpec.Size = New System.Drawing.Size(88, 24)
        Me.momentstoparmsSpec.TabIndex = 12
        Me.momentstoparmsSpec.TabStop = False
        Me.momentstoparmsSpec.Text = "(m,s) <-> (a,b)"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label3.Location = New System.Drawing.Point(232, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "a"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label4.Location = New System.Drawing.Point(232, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "a"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label5.Location = New System.Drawing.Point(320, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "b"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label6.Location = New System.Drawing.Point(320, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "b"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PreviousSurrogatesListBox
        '
        Me.PreviousSurrogatesListBox.Location = New System.Drawing.Point(24, 272)
        Me.PreviousSurrogatesListBox.Name = "PreviousSurrogatesListBox"
        Me.PreviousSurrogatesListBox.Size = New System.Drawing.Size(208, 69)
        Me.PreviousSurrogatesListBox.TabIndex = 17
        Me.PreviousSurrogatesListBox.TabStop = False
        Me.PreviousSurrogatesListBox.Visible = False
        '
        'lblPreviousSurrogates
        '
        Me.lblPreviousSurrogates.Location = New System.Drawing.Point(24, 256)
        Me.lblPreviousSurrogates.Name = "lblPreviousSurrogates"
        Me.lblPreviousSurrogates.Size = New System.Drawing.Size(208, 16)
        Me.lblPreviousSurrogates.TabIndex = 18
        Me.lblPreviousSurrogates.Text = "Previous surrogates used:"
        Me.lblPreviousSurrogates.Visible = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPreviousLabels, Me.MenuItem1})
        '
        'mnuPreviousLabels
        '
        Me.mnuPreviousLabels.Index = 0
        Me.mnuPreviousLabels.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPreviousLabelsShow, Me.mnuPreviousLabelsHide})
        Me.mnuPreviousLabels.Text = "Previous surrogates used"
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
        'panel
        '
        Me.panel.BackColor = System.Drawing.Color.OldLace
        Me.panel.Controls.Add(Me.SameSensSpec)
        Me.panel.Controls.Add(Me.lblGroup)
        Me.panel.Controls.Add(Me.Label10)
        Me.panel.Controls.Add(Me.Label9)
        Me.panel.Controls.Add(Me.Label8)
        Me.panel.Controls.Add(Me.Label7)
        Me.panel.Controls.Add(Me.lblPreviousSurrogates)
        Me.panel.Controls.Add(Me.SensAlpha)
        Me.panel.Controls.Add(Me.SurrogateLabel)
        Me.panel.Controls.Add(Me.TestLabel)
        Me.panel.Controls.Add(Me.Label2)
        Me.panel.Controls.Add(Me.Label1)
        Me.panel.Controls.Add(Me.PreviousSurrogatesListBox)
        Me.panel.Controls.Add(Me.Label6)
        Me.panel.Controls.Add(Me.Label5)
        Me.panel.Controls.Add(Me.Label4)
        Me.panel.Controls.Add(Me.Label3)
        Me.panel.Controls.Add(Me.momentstoparmsSpec)
        Me.panel.Controls.Add(Me.momentstoparmsSens)
        Me.panel.Controls.Add(Me.SpecBeta)
        Me.panel.Controls.Add(Me.SpecAlpha)
        Me.panel.Controls.Add(Me.SensBeta)
        Me.panel.ForeColor = System.Drawing.Color.Navy
        Me.panel.Location = New System.Drawing.Point(40, 32)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(480, 408)
        Me.panel.TabIndex = 19
        '
        'SameSensSpec
        '
        Me.SameSensSpec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SameSensSpec.Location = New System.Drawing.Point(32, 176)
        Me.SameSensSpec.Name = "SameSensSpec"
        Me.SameSensSpec.Size = New System.Drawing.Size(416, 24)
        Me.SameSensSpec.TabIndex = 24
        Me.SameSensSpec.Text = "is the same as in the population of cases"
        Me.SameSensSpec.Visible = False
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroup.Location = New System.Drawing.Point(32, 152)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(176, 16)
        Me.lblGroup.TabIndex = 23
        Me.lblGroup.Text = "in cases population"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label10.Location = New System.Drawing.Point(32, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 16)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "l"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label9.Location = New System.Drawing.Point(32, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 16)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "l"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(48, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 16)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "truly positive"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(184, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 16)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Beta parameters"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Surrogate
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(568, 601)
        Me.Controls.Add(Me.panel)
        Me.Controls.Add(Me.NextTest)
        Me.Menu = Me.MainMenu1
        Me.Name = "Surrogate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accuracy of the surrogate measure of exposure"
        Me.panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
