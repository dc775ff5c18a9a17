<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReviewParms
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
    Friend WithEvents g As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents glist As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lbloutfile As System.Windows.Forms.Label
    Friend WithEvents Output As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents normal As System.Windows.Forms.RadioButton
    Friend WithEvents minimized As System.Windows.Forms.RadioButton
    Friend WithEvents crit As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PrevInCasesChange As System.Windows.Forms.Button
    Friend WithEvents SurrogateInCasesChange As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PrevInControlsChange As System.Windows.Forms.Button
    Friend WithEvents lblCases As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblControls As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblSearchAlgorithm As System.Windows.Forms.Label
    Friend WithEvents lblN0 As System.Windows.Forms.Label
    Friend WithEvents lblStep0 As System.Windows.Forms.Label
    Friend WithEvents lblGibbs As System.Windows.Forms.Label
    Friend WithEvents lblXSize As System.Windows.Forms.Label
    Friend WithEvents SELLENORParmsValues As System.Windows.Forms.MenuItem
    Friend WithEvents lblOutput As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Register As System.Windows.Forms.Button
    Friend WithEvents SaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents nlabel As System.Windows.Forms.Label
    Friend WithEvents nbutton As System.Windows.Forms.Button
    Friend WithEvents nlist As System.Windows.Forms.Label
    Friend WithEvents Help As System.Windows.Forms.MenuItem
    Friend WithEvents ViewInstructions As System.Windows.Forms.MenuItem
    Friend WithEvents lblhpdwhat As System.Windows.Forms.Label
    Friend WithEvents lblhpdf As System.Windows.Forms.Label
    Friend WithEvents lblhpde As System.Windows.Forms.Label
    Friend WithEvents TechChange As System.Windows.Forms.Button
    Friend WithEvents lblSensInCases As System.Windows.Forms.Label
    Friend WithEvents lblSpecInCases As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents SurrogateInControlsChange As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblSensInControls As System.Windows.Forms.Label
    Friend WithEvents lblSpecInControls As System.Windows.Forms.Label
    Friend WithEvents lblBetaSpecInControls As System.Windows.Forms.Label
    Friend WithEvents lblBetaSensInControls As System.Windows.Forms.Label
    Friend WithEvents lblSameSensSpecInBothGroups As System.Windows.Forms.Label
    Friend WithEvents panelSSize As System.Windows.Forms.Panel
    Friend WithEvents panelTechnicalSettings As System.Windows.Forms.Panel
    Friend WithEvents panelPriorDistrns As System.Windows.Forms.Panel
    Friend WithEvents lblMaxSS As System.Windows.Forms.Label
    Friend WithEvents panelReviewal As System.Windows.Forms.Panel
    Friend WithEvents panelMain As System.Windows.Forms.Panel
    Friend WithEvents lbl0 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents SaveODC4MySSizes As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents btnRunNow As System.Windows.Forms.Button
    Friend WithEvents lblDisabledButtons As System.Windows.Forms.Label
    Friend WithEvents panelDisabledButtons As System.Windows.Forms.Panel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ReviewParms))
        Me.g = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.glist = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.SELLENORParmsValues = New System.Windows.Forms.MenuItem
        Me.SaveAs = New System.Windows.Forms.MenuItem
        Me.Help = New System.Windows.Forms.MenuItem
        Me.ViewInstructions = New System.Windows.Forms.MenuItem
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.lblOutput = New System.Windows.Forms.Label
        Me.lbloutfile = New System.Windows.Forms.Label
        Me.SaveODC4MySSizes = New System.Windows.Forms.CheckBox
        Me.Output = New System.Windows.Forms.GroupBox
        Me.minimized = New System.Windows.Forms.RadioButton
        Me.normal = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.crit = New System.Windows.Forms.Button
        Me.lblhpdwhat = New System.Windows.Forms.Label
        Me.lblhpdf = New System.Windows.Forms.Label
        Me.lblhpde = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.PrevInCasesChange = New System.Windows.Forms.Button
        Me.SurrogateInCasesChange = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.PrevInControlsChange = New System.Windows.Forms.Button
        Me.lblCases = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblControls = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblSensInCases = New System.Windows.Forms.Label
        Me.lblSpecInCases = New System.Windows.Forms.Label
        Me.lblXSize = New System.Windows.Forms.Label
        Me.lblGibbs = New System.Windows.Forms.Label
        Me.lblStep0 = New System.Windows.Forms.Label
        Me.lblN0 = New System.Windows.Forms.Label
        Me.TechChange = New System.Windows.Forms.Button
        Me.lblSearchAlgorithm = New System.Windows.Forms.Label
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Register = New System.Windows.Forms.Button
        Me.nlist = New System.Windows.Forms.Label
        Me.nlabel = New System.Windows.Forms.Label
        Me.nbutton = New System.Windows.Forms.Button
        Me.panelMain = New System.Windows.Forms.Panel
        Me.btnRunNow = New System.Windows.Forms.Button
        Me.lbl2 = New System.Windows.Forms.Label
        Me.lbl1 = New System.Windows.Forms.Label
        Me.lbl0 = New System.Windows.Forms.Label
        Me.panelReviewal = New System.Windows.Forms.Panel
        Me.panelSSize = New System.Windows.Forms.Panel
        Me.panelTechnicalSettings = New System.Windows.Forms.Panel
        Me.lblMaxSS = New System.Windows.Forms.Label
        Me.panelPriorDistrns = New System.Windows.Forms.Panel
        Me.lblSameSensSpecInBothGroups = New System.Windows.Forms.Label
        Me.lblSensInControls = New System.Windows.Forms.Label
        Me.lblBetaSpecInControls = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblSpecInControls = New System.Windows.Forms.Label
        Me.SurrogateInControlsChange = New System.Windows.Forms.Button
        Me.lblBetaSensInControls = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Ok = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.lblDisabledButtons = New System.Windows.Forms.Label
        Me.panelDisabledButtons = New System.Windows.Forms.Panel
        Me.Output.SuspendLayout()
        Me.panelMain.SuspendLayout()
        Me.panelReviewal.SuspendLayout()
        Me.panelSSize.SuspendLayout()
        Me.panelTechnicalSettings.SuspendLayout()
        Me.panelPriorDistrns.SuspendLayout()
        Me.panelDisabledButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'g
        '
        Me.g.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.g.Cursor = System.Windows.Forms.Cursors.PanEast
        Me.g.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.g.ForeColor = System.Drawing.Color.Navy
        Me.g.Location = New System.Drawing.Point(24, 104)
        Me.g.Name = "g"
        Me.g.Size = New System.Drawing.Size(72, 56)
        Me.g.TabIndex = 1
        Me.g.Text = "Change >>"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(96, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "List of values for g = n(CTRLS)/n(CASES)"
        '
        'glist
        '
        Me.glist.BackColor = System.Drawing.Color.Cornsilk
        Me.glist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.glist.ForeColor = System.Drawing.Color.Navy
        Me.glist.Location = New System.Drawing.Point(96, 120)
        Me.glist.Name = "glist"
        Me.glist.Size = New System.Drawing.Size(504, 40)
        Me.glist.TabIndex = 6
        Me.glist.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SELLENORParmsValues, Me.Help})
        '
        'SELLENORParmsValues
        '
        Me.SELLENORParmsValues.Index = 0
        Me.SELLENORParmsValues.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SaveAs})
        Me.SELLENORParmsValues.Text = "Output"
        '
        'SaveAs
        '
        Me.SaveAs.Index = 0
        Me.SaveAs.Text = "Save As..."
        '
        'Help
        '
        Me.Help.Index = 1
        Me.Help.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ViewInstructions})
        Me.Help.Text = "Help"
        '
        'ViewInstructions
        '
        Me.ViewInstructions.Index = 0
        Me.ViewInstructions.Text = "View instructions (.pdf)"
        '
        'lblOutput
        '
        Me.lblOutput.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutput.ForeColor = System.Drawing.Color.Navy
        Me.lblOutput.Location = New System.Drawing.Point(16, 24)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(144, 16)
        Me.lblOutput.TabIndex = 7
        Me.lblOutput.Text = "Output will be saved to:"
        '
        'lbloutfile
        '
        Me.lbloutfile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbloutfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbloutfile.ForeColor = System.Drawing.Color.Navy
        Me.lbloutfile.Location = New System.Drawing.Point(16, 40)
        Me.lbloutfile.Name = "lbloutfile"
        Me.lbloutfile.Size = New System.Drawing.Size(616, 32)
        Me.lbloutfile.TabIndex = 8
        Me.lbloutfile.Text = "(to be specified)"
        '
        'SaveODC4MySSizes
        '
        Me.SaveODC4MySSizes.Checked = True
        Me.SaveODC4MySSizes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SaveODC4MySSizes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveODC4MySSizes.ForeColor = System.Drawing.Color.Navy
        Me.SaveODC4MySSizes.Location = New System.Drawing.Point(16, 136)
        Me.SaveODC4MySSizes.Name = "SaveODC4MySSizes"
        Me.SaveODC4MySSizes.Size = New System.Drawing.Size(560, 16)
        Me.SaveODC4MySSizes.TabIndex = 9
        Me.SaveODC4MySSizes.Text = "Save WinBUGS ODC output for each sample size"
        Me.SaveODC4MySSizes.Visible = False
        '
        'Output
        '
        Me.Output.Controls.Add(Me.minimized)
        Me.Output.Controls.Add(Me.normal)
        Me.Output.Controls.Add(Me.Label3)
        Me.Output.Controls.Add(Me.lbloutfile)
        Me.Output.Controls.Add(Me.lblOutput)
        Me.Output.Controls.Add(Me.SaveODC4MySSizes)
        Me.Output.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Output.ForeColor = System.Drawing.Color.Navy
        Me.Output.Location = New System.Drawing.Point(24, 24)
        Me.Output.Name = "Output"
        Me.Output.Size = New System.Drawing.Size(648, 160)
        Me.Output.TabIndex = 10
        Me.Output.TabStop = False
        Me.Output.Text = "SELLENOR Output"
        '
        'minimized
        '
        Me.minimized.Checked = True
        Me.minimized.Location = New System.Drawing.Point(32, 104)
        Me.minimized.Name = "minimized"
        Me.minimized.Size = New System.Drawing.Size(120, 16)
        Me.minimized.TabIndex = 12
        Me.minimized.TabStop = True
        Me.minimized.Text = "minimized window"
        '
        'normal
        '
        Me.normal.Location = New System.Drawing.Point(32, 88)
        Me.normal.Name = "normal"
        Me.normal.Size = New System.Drawing.Size(104, 16)
        Me.normal.TabIndex = 11
        Me.normal.Text = "normal pop-up window"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "When done, prompt me with"
        '
        'crit
        '
        Me.crit.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.crit.Cursor = System.Windows.Forms.Cursors.PanEast
        Me.crit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.crit.ForeColor = System.Drawing.Color.Navy
        Me.crit.Location = New System.Drawing.Point(24, 32)
        Me.crit.Name = "crit"
        Me.crit.Size = New System.Drawing.Size(72, 56)
        Me.crit.TabIndex = 11
        Me.crit.Text = "Change >>"
        '
        'lblhpdwhat
        '
        Me.lblhpdwhat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhpdwhat.ForeColor = System.Drawing.Color.Navy
        Me.lblhpdwhat.Location = New System.Drawing.Point(104, 32)
        Me.lblhpdwhat.Name = "lblhpdwhat"
        Me.lblhpdwhat.Size = New System.Drawing.Size(200, 16)
        Me.lblhpdwhat.TabIndex = 12
        '
        'lblhpdf
        '
        Me.lblhpdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhpdf.ForeColor = System.Drawing.Color.Navy
        Me.lblhpdf.Location = New System.Drawing.Point(104, 48)
        Me.lblhpdf.Name = "lblhpdf"
        Me.lblhpdf.Size = New System.Drawing.Size(200, 20)
        Me.lblhpdf.TabIndex = 13
        '
        'lblhpde
        '
        Me.lblhpde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhpde.ForeColor = System.Drawing.Color.Navy
        Me.lblhpde.Location = New System.Drawing.Point(104, 64)
        Me.lblhpde.Name = "lblhpde"
        Me.lblhpde.Size = New System.Drawing.Size(200, 20)
        Me.lblhpde.TabIndex = 14
        Me.lblhpde.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label5.Location = New System.Drawing.Point(16, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(576, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Prevalence of exposure"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label6.Location = New System.Drawing.Point(16, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(8, 56)
        Me.Label6.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(104, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 16)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "in cases"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(104, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "in controls"
        '
        'PrevInCasesChange
        '
        Me.PrevInCasesChange.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.PrevInCasesChange.Cursor = System.Windows.Forms.Cursors.PanEast
        Me.PrevInCasesChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrevInCasesChange.ForeColor = System.Drawing.Color.Navy
        Me.PrevInCasesChange.Location = New System.Drawing.Point(24, 40)
        Me.PrevInCasesChange.Name = "PrevInCasesChange"
        Me.PrevInCasesChange.Size = New System.Drawing.Size(72, 24)
        Me.PrevInCasesChange.TabIndex = 19
        Me.PrevInCasesChange.Text = "Change >>"
        '
        'SurrogateInCasesChange
        '
        Me.SurrogateInCasesChange.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.SurrogateInCasesChange.Cursor = System.Windows.Forms.Cursors.PanEast
        Me.SurrogateInCasesChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SurrogateInCasesChange.ForeColor = System.Drawing.Color.Navy
        Me.SurrogateInCasesChange.Location = New System.Drawing.Point(32, 160)
        Me.SurrogateInCasesChange.Name = "SurrogateInCasesChange"
        Me.SurrogateInCasesChange.Size = New System.Drawing.Size(80, 32)
        Me.SurrogateInCasesChange.TabIndex = 24
        Me.SurrogateInCasesChange.Text = "Change >>"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(112, 176)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 16)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "specificity"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label10.Location = New System.Drawing.Point(16, 112)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(576, 16)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Exposure assessment tool characteristics"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.Location = New System.Drawing.Point(112, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 16)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "sensitivity"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label12.Location = New System.Drawing.Point(16, 128)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(8, 120)
        Me.Label12.TabIndex = 21
        '
        'PrevInControlsChange
        '
        Me.PrevInControlsChange.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.PrevInControlsChange.Cursor = System.Windows.Forms.Cursors.PanEast
        Me.PrevInControlsChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrevInControlsChange.ForeColor = System.Drawing.Color.Navy
        Me.PrevInControlsChange.Location = New System.Drawing.Point(24, 72)
        Me.PrevInControlsChange.Name = "PrevInControlsChange"
        Me.PrevInControlsChange.Size = New System.Drawing.Size(72, 24)
        Me.PrevInControlsChange.TabIndex = 26
        Me.PrevInControlsChange.Text = "Change >>"
        '
        'lblCases
        '
        Me.lblCases.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblCases.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCases.Location = New System.Drawing.Point(192, 48)
        Me.lblCases.Name = "lblCases"
        Me.lblCases.Size = New System.Drawing.Size(400, 16)
        Me.lblCases.TabIndex = 27
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Location = New System.Drawing.Point(160, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 16)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Beta"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Location = New System.Drawing.Point(160, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 16)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "Beta"
        '
        'lblControls
        '
        Me.lblControls.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblControls.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblControls.Location = New System.Drawing.Point(192, 80)
        Me.lblControls.Name = "lblControls"
        Me.lblControls.Size = New System.Drawing.Size(400, 16)
        Me.lblControls.TabIndex = 30
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(168, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Beta"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.Location = New System.Drawing.Point(168, 176)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 16)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Beta"
        '
        'lblSensInCases
        '
        Me.lblSensInCases.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblSensInCases.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSensInCases.Location = New System.Drawing.Point(200, 160)
        Me.lblSensInCases.Name = "lblSensInCases"
        Me.lblSensInCases.Size = New System.Drawing.Size(392, 16)
        Me.lblSensInCases.TabIndex = 33
        '
        'lblSpecInCases
        '
        Me.lblSpecInCases.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblSpecInCases.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpecInCases.Location = New System.Drawing.Point(200, 176)
        Me.lblSpecInCases.Name = "lblSpecInCases"
        Me.lblSpecInCases.Size = New System.Drawing.Size(392, 16)
        Me.lblSpecInCases.TabIndex = 34
        '
        'lblXSize
        '
        Me.lblXSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXSize.Location = New System.Drawing.Point(112, 24)
        Me.lblXSize.Name = "lblXSize"
        Me.lblXSize.Size = New System.Drawing.Size(408, 16)
        Me.lblXSize.TabIndex = 30
        '
        'lblGibbs
        '
        Me.lblGibbs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGibbs.Location = New System.Drawing.Point(112, 40)
        Me.lblGibbs.Name = "lblGibbs"
        Me.lblGibbs.Size = New System.Drawing.Size(408, 24)
        Me.lblGibbs.TabIndex = 29
        '
        'lblStep0
        '
        Me.lblStep0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep0.Location = New System.Drawing.Point(112, 104)
        Me.lblStep0.Name = "lblStep0"
        Me.lblStep0.Size = New System.Drawing.Size(408, 16)
        Me.lblStep0.TabIndex = 27
        '
        'lblN0
        '
        Me.lblN0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN0.Location = New System.Drawing.Point(112, 88)
        Me.lblN0.Name = "lblN0"
        Me.lblN0.Size = New System.Drawing.Size(408, 16)
        Me.lblN0.TabIndex = 26
        '
        'TechChange
        '
        Me.TechChange.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TechChange.Cursor = System.Windows.Forms.Cursors.PanEast
        Me.TechChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TechChange.ForeColor = System.Drawing.Color.Navy
        Me.TechChange.Location = New System.Drawing.Point(16, 16)
        Me.TechChange.Name = "TechChange"
        Me.TechChange.Size = New System.Drawing.Size(56, 120)
        Me.TechChange.TabIndex = 25
        Me.TechChange.Text = ">> Change"
        '
        'lblSearchAlgorithm
        '
        Me.lblSearchAlgorithm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchAlgorithm.Location = New System.Drawing.Point(112, 72)
        Me.lblSearchAlgorithm.Name = "lblSearchAlgorithm"
        Me.lblSearchAlgorithm.Size = New System.Drawing.Size(408, 16)
        Me.lblSearchAlgorithm.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.Label2.Location = New System.Drawing.Point(800, 416)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 16)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Run Now"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkKhaki
        Me.Label16.Location = New System.Drawing.Point(800, 504)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(136, 16)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "Run Later"
        '
        'Register
        '
        Me.Register.BackColor = System.Drawing.Color.DarkKhaki
        Me.Register.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Register.Enabled = False
        Me.Register.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Register.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Register.Location = New System.Drawing.Point(800, 520)
        Me.Register.Name = "Register"
        Me.Register.Size = New System.Drawing.Size(136, 40)
        Me.Register.TabIndex = 38
        Me.Register.Text = "Register Problem Description >>"
        '
        'nlist
        '
        Me.nlist.BackColor = System.Drawing.Color.Cornsilk
        Me.nlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nlist.ForeColor = System.Drawing.Color.Navy
        Me.nlist.Location = New System.Drawing.Point(104, 192)
        Me.nlist.Name = "nlist"
        Me.nlist.Size = New System.Drawing.Size(496, 40)
        Me.nlist.TabIndex = 41
        Me.nlist.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.nlist.Visible = False
        '
        'nlabel
        '
        Me.nlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nlabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nlabel.Location = New System.Drawing.Point(104, 176)
        Me.nlabel.Name = "nlabel"
        Me.nlabel.Size = New System.Drawing.Size(216, 16)
        Me.nlabel.TabIndex = 40
        Me.nlabel.Visible = False
        '
        'nbutton
        '
        Me.nbutton.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.nbutton.Cursor = System.Windows.Forms.Cursors.PanEast
        Me.nbutton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbutton.ForeColor = System.Drawing.Color.Navy
        Me.nbutton.Location = New System.Drawing.Point(24, 176)
        Me.nbutton.Name = "nbutton"
        Me.nbutton.Size = New System.Drawing.Size(75, 56)
        Me.nbutton.TabIndex = 39
        Me.nbutton.Text = "Change >>"
        Me.nbutton.Visible = False
        '
        'panelMain
        '
        Me.panelMain.BackColor = System.Drawing.Color.OldLace
        Me.panelMain.Controls.Add(Me.btnRunNow)
        Me.panelMain.Controls.Add(Me.lbl2)
        Me.panelMain.Controls.Add(Me.lbl1)
        Me.panelMain.Controls.Add(Me.lbl0)
        Me.panelMain.Controls.Add(Me.panelReviewal)
        Me.panelMain.Controls.Add(Me.Label2)
        Me.panelMain.Controls.Add(Me.Label16)
        Me.panelMain.Controls.Add(Me.Register)
        Me.panelMain.Controls.Add(Me.Output)
        Me.panelMain.Controls.Add(Me.panelDisabledButtons)
        Me.panelMain.ForeColor = System.Drawing.Color.Navy
        Me.panelMain.Location = New System.Drawing.Point(40, 32)
        Me.panelMain.Name = "panelMain"
        Me.panelMain.Size = New System.Drawing.Size(960, 608)
        Me.panelMain.TabIndex = 42
        '
        'btnRunNow
        '
        Me.btnRunNow.BackColor = System.Drawing.Color.DarkKhaki
        Me.btnRunNow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRunNow.Enabled = False
        Me.btnRunNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRunNow.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.btnRunNow.Location = New System.Drawing.Point(800, 432)
        Me.btnRunNow.Name = "btnRunNow"
        Me.btnRunNow.Size = New System.Drawing.Size(136, 40)
        Me.btnRunNow.TabIndex = 43
        '
        'lbl2
        '
        Me.lbl2.BackColor = System.Drawing.Color.OldLace
        Me.lbl2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.ForeColor = System.Drawing.Color.Navy
        Me.lbl2.Location = New System.Drawing.Point(672, 288)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(264, 32)
        Me.lbl2.TabIndex = 42
        Me.lbl2.Text = "Technical Settings"
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.Color.OldLace
        Me.lbl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.ForeColor = System.Drawing.Color.Navy
        Me.lbl1.Location = New System.Drawing.Point(672, 256)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(264, 32)
        Me.lbl1.TabIndex = 41
        Me.lbl1.Text = "Sample Size Criterion"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl0
        '
        Me.lbl0.BackColor = System.Drawing.Color.SlateGray
        Me.lbl0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl0.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lbl0.Location = New System.Drawing.Point(672, 224)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.Size = New System.Drawing.Size(264, 32)
        Me.lbl0.TabIndex = 40
        Me.lbl0.Text = "Prior Distributions"
        Me.lbl0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'panelReviewal
        '
        Me.panelReviewal.BackColor = System.Drawing.Color.SlateGray
        Me.panelReviewal.Controls.Add(Me.panelSSize)
        Me.panelReviewal.Controls.Add(Me.panelTechnicalSettings)
        Me.panelReviewal.Controls.Add(Me.panelPriorDistrns)
        Me.panelReviewal.Location = New System.Drawing.Point(24, 208)
        Me.panelReviewal.Name = "panelReviewal"
        Me.panelReviewal.Size = New System.Drawing.Size(648, 352)
        Me.panelReviewal.TabIndex = 39
        '
        'panelSSize
        '
        Me.panelSSize.BackColor = System.Drawing.Color.OldLace
        Me.panelSSize.Controls.Add(Me.lblhpdf)
        Me.panelSSize.Controls.Add(Me.g)
        Me.panelSSize.Controls.Add(Me.glist)
        Me.panelSSize.Controls.Add(Me.Label1)
        Me.panelSSize.Controls.Add(Me.crit)
        Me.panelSSize.Controls.Add(Me.lblhpdwhat)
        Me.panelSSize.Controls.Add(Me.lblhpde)
        Me.panelSSize.Controls.Add(Me.nlist)
        Me.panelSSize.Controls.Add(Me.nlabel)
        Me.panelSSize.Controls.Add(Me.nbutton)
        Me.panelSSize.Location = New System.Drawing.Point(16, 16)
        Me.panelSSize.Name = "panelSSize"
        Me.panelSSize.Size = New System.Drawing.Size(616, 280)
        Me.panelSSize.TabIndex = 43
        '
        'panelTechnicalSettings
        '
        Me.panelTechnicalSettings.BackColor = System.Drawing.Color.OldLace
        Me.panelTechnicalSettings.Controls.Add(Me.lblMaxSS)
        Me.panelTechnicalSettings.Controls.Add(Me.lblGibbs)
        Me.panelTechnicalSettings.Controls.Add(Me.lblStep0)
        Me.panelTechnicalSettings.Controls.Add(Me.lblN0)
        Me.panelTechnicalSettings.Controls.Add(Me.TechChange)
        Me.panelTechnicalSettings.Controls.Add(Me.lblSearchAlgorithm)
        Me.panelTechnicalSettings.Controls.Add(Me.lblXSize)
        Me.panelTechnicalSettings.Location = New System.Drawing.Point(16, 16)
        Me.panelTechnicalSettings.Name = "panelTechnicalSettings"
        Me.panelTechnicalSettings.Size = New System.Drawing.Size(616, 280)
        Me.panelTechnicalSettings.TabIndex = 44
        '
        'lblMaxSS
        '
        Me.lblMaxSS.BackColor = System.Drawing.Color.Transparent
        Me.lblMaxSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxSS.Location = New System.Drawing.Point(112, 120)
        Me.lblMaxSS.Name = "lblMaxSS"
        Me.lblMaxSS.Size = New System.Drawing.Size(408, 16)
        Me.lblMaxSS.TabIndex = 31
        '
        'panelPriorDistrns
        '
        Me.panelPriorDistrns.BackColor = System.Drawing.Color.OldLace
        Me.panelPriorDistrns.Controls.Add(Me.Label14)
        Me.panelPriorDistrns.Controls.Add(Me.lblSameSensSpecInBothGroups)
        Me.panelPriorDistrns.Controls.Add(Me.Label15)
        Me.panelPriorDistrns.Controls.Add(Me.lblSensInCases)
        Me.panelPriorDistrns.Controls.Add(Me.lblSpecInCases)
        Me.panelPriorDistrns.Controls.Add(Me.lblSensInControls)
        Me.panelPriorDistrns.Controls.Add(Me.lblBetaSpecInControls)
        Me.panelPriorDistrns.Controls.Add(Me.Label18)
        Me.panelPriorDistrns.Controls.Add(Me.lblSpecInControls)
        Me.panelPriorDistrns.Controls.Add(Me.SurrogateInControlsChange)
        Me.panelPriorDistrns.Controls.Add(Me.lblBetaSensInControls)
        Me.panelPriorDistrns.Controls.Add(Me.Label5)
        Me.panelPriorDistrns.Controls.Add(Me.Label6)
        Me.panelPriorDistrns.Controls.Add(Me.Label7)
        Me.panelPriorDistrns.Controls.Add(Me.Label8)
        Me.panelPriorDistrns.Controls.Add(Me.PrevInCasesChange)
        Me.panelPriorDistrns.Controls.Add(Me.Label20)
        Me.panelPriorDistrns.Controls.Add(Me.SurrogateInCasesChange)
        Me.panelPriorDistrns.Controls.Add(Me.Label9)
        Me.panelPriorDistrns.Controls.Add(Me.Label19)
        Me.panelPriorDistrns.Controls.Add(Me.Label10)
        Me.panelPriorDistrns.Controls.Add(Me.Label11)
        Me.panelPriorDistrns.Controls.Add(Me.Label23)
        Me.panelPriorDistrns.Controls.Add(Me.Label12)
        Me.panelPriorDistrns.Controls.Add(Me.PrevInControlsChange)
        Me.panelPriorDistrns.Controls.Add(Me.lblCases)
        Me.panelPriorDistrns.Controls.Add(Me.Label13)
        Me.panelPriorDistrns.Controls.Add(Me.Label17)
        Me.panelPriorDistrns.Controls.Add(Me.lblControls)
        Me.panelPriorDistrns.Controls.Add(Me.Label4)
        Me.panelPriorDistrns.Controls.Add(Me.Label22)
        Me.panelPriorDistrns.Location = New System.Drawing.Point(16, 16)
        Me.panelPriorDistrns.Name = "panelPriorDistrns"
        Me.panelPriorDistrns.Size = New System.Drawing.Size(616, 280)
        Me.panelPriorDistrns.TabIndex = 45
        '
        'lblSameSensSpecInBothGroups
        '
        Me.lblSameSensSpecInBothGroups.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSameSensSpecInBothGroups.ForeColor = System.Drawing.Color.Navy
        Me.lblSameSensSpecInBothGroups.Location = New System.Drawing.Point(168, 216)
        Me.lblSameSensSpecInBothGroups.Name = "lblSameSensSpecInBothGroups"
        Me.lblSameSensSpecInBothGroups.Size = New System.Drawing.Size(200, 32)
        Me.lblSameSensSpecInBothGroups.TabIndex = 53
        Me.lblSameSensSpecInBothGroups.Text = "same values as in cases"
        Me.lblSameSensSpecInBothGroups.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSensInControls
        '
        Me.lblSensInControls.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblSensInControls.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSensInControls.Location = New System.Drawing.Point(200, 216)
        Me.lblSensInControls.Name = "lblSensInControls"
        Me.lblSensInControls.Size = New System.Drawing.Size(392, 16)
        Me.lblSensInControls.TabIndex = 49
        '
        'lblBetaSpecInControls
        '
        Me.lblBetaSpecInControls.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBetaSpecInControls.ForeColor = System.Drawing.Color.Navy
        Me.lblBetaSpecInControls.Location = New System.Drawing.Point(168, 232)
        Me.lblBetaSpecInControls.Name = "lblBetaSpecInControls"
        Me.lblBetaSpecInControls.Size = New System.Drawing.Size(32, 16)
        Me.lblBetaSpecInControls.TabIndex = 48
        Me.lblBetaSpecInControls.Text = "Beta"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label18.Location = New System.Drawing.Point(104, 144)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(488, 16)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "in cases"
        '
        'lblSpecInControls
        '
        Me.lblSpecInControls.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblSpecInControls.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpecInControls.Location = New System.Drawing.Point(200, 232)
        Me.lblSpecInControls.Name = "lblSpecInControls"
        Me.lblSpecInControls.Size = New System.Drawing.Size(392, 16)
        Me.lblSpecInControls.TabIndex = 50
        '
        'SurrogateInControlsChange
        '
        Me.SurrogateInControlsChange.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.SurrogateInControlsChange.Cursor = System.Windows.Forms.Cursors.PanEast
        Me.SurrogateInControlsChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SurrogateInControlsChange.ForeColor = System.Drawing.Color.Navy
        Me.SurrogateInControlsChange.Location = New System.Drawing.Point(32, 216)
        Me.SurrogateInControlsChange.Name = "SurrogateInControlsChange"
        Me.SurrogateInControlsChange.Size = New System.Drawing.Size(80, 32)
        Me.SurrogateInControlsChange.TabIndex = 46
        Me.SurrogateInControlsChange.Text = "Change >>"
        '
        'lblBetaSensInControls
        '
        Me.lblBetaSensInControls.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBetaSensInControls.ForeColor = System.Drawing.Color.Navy
        Me.lblBetaSensInControls.Location = New System.Drawing.Point(168, 216)
        Me.lblBetaSensInControls.Name = "lblBetaSensInControls"
        Me.lblBetaSensInControls.Size = New System.Drawing.Size(32, 16)
        Me.lblBetaSensInControls.TabIndex = 47
        Me.lblBetaSensInControls.Text = "Beta"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label20.Location = New System.Drawing.Point(32, 200)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(72, 16)
        Me.Label20.TabIndex = 51
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label19.Location = New System.Drawing.Point(104, 200)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(488, 16)
        Me.Label19.TabIndex = 52
        Me.Label19.Text = "in controls"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Navy
        Me.Label23.Location = New System.Drawing.Point(112, 216)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(56, 16)
        Me.Label23.TabIndex = 44
        Me.Label23.Text = "sensitivity"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label17.Location = New System.Drawing.Point(32, 144)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 16)
        Me.Label17.TabIndex = 42
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Navy
        Me.Label22.Location = New System.Drawing.Point(112, 232)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 16)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "specificity"
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.DarkKhaki
        Me.Ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ok.Enabled = False
        Me.Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(112, 48)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(136, 40)
        Me.Ok.TabIndex = 46
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(8, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 160)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "These buttons will be unlocked when you have specified the output file location"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDisabledButtons
        '
        Me.lblDisabledButtons.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisabledButtons.Location = New System.Drawing.Point(16, 16)
        Me.lblDisabledButtons.Name = "lblDisabledButtons"
        Me.lblDisabledButtons.Size = New System.Drawing.Size(80, 128)
        Me.lblDisabledButtons.TabIndex = 44
        Me.lblDisabledButtons.Text = "These buttons will be unlocked when you have specified the output file location"
        Me.lblDisabledButtons.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'panelDisabledButtons
        '
        Me.panelDisabledButtons.BackColor = System.Drawing.Color.LightBlue
        Me.panelDisabledButtons.Controls.Add(Me.lblDisabledButtons)
        Me.panelDisabledButtons.Location = New System.Drawing.Point(696, 400)
        Me.panelDisabledButtons.Name = "panelDisabledButtons"
        Me.panelDisabledButtons.Size = New System.Drawing.Size(248, 176)
        Me.panelDisabledButtons.TabIndex = 45
        '
        'ReviewParms
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1040, 713)
        Me.Controls.Add(Me.panelMain)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Menu = Me.MainMenu1
        Me.Name = "ReviewParms"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reviewing parameters values"
        Me.Output.ResumeLayout(False)
        Me.panelMain.ResumeLayout(False)
        Me.panelReviewal.ResumeLayout(False)
        Me.panelSSize.ResumeLayout(False)
        Me.panelTechnicalSettings.ResumeLayout(False)
        Me.panelPriorDistrns.ResumeLayout(False)
        Me.panelDisabledButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
