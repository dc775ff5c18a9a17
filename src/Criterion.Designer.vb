Partial Class Criterion
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblgamma1 As System.Windows.Forms.Label
    Friend WithEvents lblgamma20 As System.Windows.Forms.Label
    Friend WithEvents lblcovg2 As System.Windows.Forms.Label
    Friend WithEvents lblgamma21 As System.Windows.Forms.Label
    Friend WithEvents lbllen1 As System.Windows.Forms.Label
    Friend WithEvents lblcovg1 As System.Windows.Forms.Label
    Friend WithEvents MWOC As System.Windows.Forms.RadioButton
    Friend WithEvents ACC As System.Windows.Forms.RadioButton
    Friend WithEvents ALC As System.Windows.Forms.RadioButton
    Friend WithEvents hpdgamma As System.Windows.Forms.TextBox
    Friend WithEvents hpdcovg As System.Windows.Forms.TextBox
    Friend WithEvents hpdlen As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents grpbxCriterion As System.Windows.Forms.GroupBox
    Friend WithEvents lblMWOC As System.Windows.Forms.Label
    Friend WithEvents lblACC As System.Windows.Forms.Label
    Friend WithEvents lblALC As System.Windows.Forms.Label
    Friend WithEvents grpbxTargets As System.Windows.Forms.GroupBox
    Friend WithEvents lblMCC As System.Windows.Forms.Label
    Friend WithEvents lblMLC As System.Windows.Forms.Label
    Friend WithEvents MCC As System.Windows.Forms.RadioButton
    Friend WithEvents MLC As System.Windows.Forms.RadioButton
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewInstructions As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Compute As System.Windows.Forms.Button
    Friend WithEvents lbllen01 As System.Windows.Forms.Label
    Friend WithEvents lbllen00 As System.Windows.Forms.Label
    Friend WithEvents panel As System.Windows.Forms.Panel
    Friend WithEvents UPP As System.Windows.Forms.CheckBox
    Friend WithEvents lblUPPALC As System.Windows.Forms.Label
    Friend WithEvents lblUPPACC As System.Windows.Forms.Label
    Friend WithEvents lblUPPMLC As System.Windows.Forms.Label
    Friend WithEvents lblUPPMCC As System.Windows.Forms.Label
    Friend WithEvents lblUPPMWOC As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Criterion))
        Me.grpbxCriterion = New System.Windows.Forms.GroupBox
        Me.lblMCC = New System.Windows.Forms.Label
        Me.lblMLC = New System.Windows.Forms.Label
        Me.MCC = New System.Windows.Forms.RadioButton
        Me.MLC = New System.Windows.Forms.RadioButton
        Me.lblMWOC = New System.Windows.Forms.Label
        Me.lblACC = New System.Windows.Forms.Label
        Me.lblALC = New System.Windows.Forms.Label
        Me.MWOC = New System.Windows.Forms.RadioButton
        Me.ACC = New System.Windows.Forms.RadioButton
        Me.ALC = New System.Windows.Forms.RadioButton
        Me.grpbxTargets = New System.Windows.Forms.GroupBox
        Me.lbllen01 = New System.Windows.Forms.Label
        Me.lbllen00 = New System.Windows.Forms.Label
        Me.lblcovg1 = New System.Windows.Forms.Label
        Me.lbllen1 = New System.Windows.Forms.Label
        Me.lblgamma20 = New System.Windows.Forms.Label
        Me.lblgamma1 = New System.Windows.Forms.Label
        Me.lblgamma21 = New System.Windows.Forms.Label
        Me.lblcovg2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.hpdgamma = New System.Windows.Forms.TextBox
        Me.hpdcovg = New System.Windows.Forms.TextBox
        Me.hpdlen = New System.Windows.Forms.TextBox
        Me.Compute = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.ViewInstructions = New System.Windows.Forms.MenuItem
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.panel = New System.Windows.Forms.Panel
        Me.UPP = New System.Windows.Forms.CheckBox
        Me.lblUPPALC = New System.Windows.Forms.Label
        Me.lblUPPACC = New System.Windows.Forms.Label
        Me.lblUPPMLC = New System.Windows.Forms.Label
        Me.lblUPPMCC = New System.Windows.Forms.Label
        Me.lblUPPMWOC = New System.Windows.Forms.Label
        Me.grpbxCriterion.SuspendLayout()
        Me.grpbxTargets.SuspendLayout()
        Me.panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpbxCriterion
        '
        Me.grpbxCriterion.Controls.Add(Me.lblUPPMWOC)
        Me.grpbxCriterion.Controls.Add(Me.lblUPPMCC)
        Me.grpbxCriterion.Controls.Add(Me.lblUPPMLC)
        Me.grpbxCriterion.Controls.Add(Me.lblUPPACC)
        Me.grpbxCriterion.Controls.Add(Me.lblUPPALC)
        Me.grpbxCriterion.Controls.Add(Me.UPP)
        Me.grpbxCriterion.Controls.Add(Me.lblMCC)
        Me.grpbxCriterion.Controls.Add(Me.lblMLC)
        Me.grpbxCriterion.Controls.Add(Me.MCC)
        Me.grpbxCriterion.Controls.Add(Me.MLC)
        Me.grpbxCriterion.Controls.Add(Me.lblMWOC)
        Me.grpbxCriterion.Controls.Add(Me.lblACC)
        Me.grpbxCriterion.Controls.Add(Me.lblALC)
        Me.grpbxCriterion.Controls.Add(Me.MWOC)
        Me.grpbxCriterion.Controls.Add(Me.ACC)
        Me.grpbxCriterion.Controls.Add(Me.ALC)
        Me.grpbxCriterion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpbxCriterion.Location = New System.Drawing.Point(24, 24)
        Me.grpbxCriterion.Name = "grpbxCriterion"
        Me.grpbxCriterion.Size = New System.Drawing.Size(440, 184)
        Me.grpbxCriterion.TabIndex = 1
        Me.grpbxCriterion.TabStop = False
        Me.grpbxCriterion.Text = "Criterion"
        '
        'lblMCC
        '
        Me.lblMCC.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMCC.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblMCC.Location = New System.Drawing.Point(56, 96)
        Me.lblMCC.Name = "lblMCC"
        Me.lblMCC.Size = New System.Drawing.Size(32, 16)
        Me.lblMCC.TabIndex = 11
        Me.lblMCC.Text = "MCC"
        Me.lblMCC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMLC
        '
        Me.lblMLC.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMLC.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblMLC.Location = New System.Drawing.Point(56, 72)
        Me.lblMLC.Name = "lblMLC"
        Me.lblMLC.Size = New System.Drawing.Size(32, 16)
        Me.lblMLC.TabIndex = 10
        Me.lblMLC.Text = "MLC"
        Me.lblMLC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MCC
        '
        Me.MCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MCC.Location = New System.Drawing.Point(96, 96)
        Me.MCC.Name = "MCC"
        Me.MCC.Size = New System.Drawing.Size(152, 24)
        Me.MCC.TabIndex = 6
        Me.MCC.TabStop = True
        Me.MCC.Text = "Median coverage criterion"
        '
        'MLC
        '
        Me.MLC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MLC.ForeColor = System.Drawing.Color.Navy
        Me.MLC.Location = New System.Drawing.Point(96, 72)
        Me.MLC.Name = "MLC"
        Me.MLC.Size = New System.Drawing.Size(152, 24)
        Me.MLC.TabIndex = 5
        Me.MLC.TabStop = True
        Me.MLC.Text = "Median length criterion"
        '
        'lblMWOC
        '
        Me.lblMWOC.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMWOC.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblMWOC.Location = New System.Drawing.Point(40, 120)
        Me.lblMWOC.Name = "lblMWOC"
        Me.lblMWOC.Size = New System.Drawing.Size(48, 16)
        Me.lblMWOC.TabIndex = 5
        Me.lblMWOC.Text = "MWOC"
        Me.lblMWOC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblACC
        '
        Me.lblACC.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblACC.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblACC.Location = New System.Drawing.Point(56, 48)
        Me.lblACC.Name = "lblACC"
        Me.lblACC.Size = New System.Drawing.Size(32, 16)
        Me.lblACC.TabIndex = 4
        Me.lblACC.Text = "ACC"
        Me.lblACC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblALC
        '
        Me.lblALC.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblALC.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblALC.Location = New System.Drawing.Point(56, 24)
        Me.lblALC.Name = "lblALC"
        Me.lblALC.Size = New System.Drawing.Size(32, 16)
        Me.lblALC.TabIndex = 3
        Me.lblALC.Text = "ALC"
        Me.lblALC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MWOC
        '
        Me.MWOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MWOC.Location = New System.Drawing.Point(96, 120)
        Me.MWOC.Name = "MWOC"
        Me.MWOC.Size = New System.Drawing.Size(192, 24)
        Me.MWOC.TabIndex = 3
        Me.MWOC.TabStop = True
        Me.MWOC.Text = "Modified worst outcome criterion"
        '
        'ACC
        '
        Me.ACC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ACC.ForeColor = System.Drawing.Color.Navy
        Me.ACC.Location = New System.Drawing.Point(96, 45)
        Me.ACC.Name = "ACC"
        Me.ACC.Size = New System.Drawing.Size(176, 24)
        Me.ACC.TabIndex = 2
        Me.ACC.TabStop = True
        Me.ACC.Text = "Average coverage criterion"
        '
        'ALC
        '
        Me.ALC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ALC.Location = New System.Drawing.Point(96, 21)
        Me.ALC.Name = "ALC"
        Me.ALC.Size = New System.Drawing.Size(144, 24)
        Me.ALC.TabIndex = 1
        Me.ALC.TabStop = True
        Me.ALC.Text = "Average length criterion"
        '
        'grpbxTargets
        '
        Me.grpbxTargets.Controls.Add(Me.lbllen01)
        Me.grpbxTargets.Controls.Add(Me.lbllen00)
        Me.grpbxTargets.Controls.Add(Me.lblcovg1)
        Me.grpbxTargets.Controls.Add(Me.lbllen1)
        Me.grpbxTargets.Controls.Add(Me.lblgamma20)
        Me.grpbxTargets.Controls.Add(Me.lblgamma1)
        Me.grpbxTargets.Controls.Add(Me.lblgamma21)
        Me.grpbxTargets.Controls.Add(Me.lblcovg2)
        Me.grpbxTargets.Controls.Add(Me.Label5)
        Me.grpbxTargets.Controls.Add(Me.hpdgamma)
        Me.grpbxTargets.Controls.Add(Me.hpdcovg)
        Me.grpbxTargets.Controls.Add(Me.hpdlen)
        Me.grpbxTargets.ForeColor = System.Drawing.Color.Navy
        Me.grpbxTargets.Location = New System.Drawing.Point(24, 232)
        Me.grpbxTargets.Name = "grpbxTargets"
        Me.grpbxTargets.Size = New System.Drawing.Size(440, 112)
        Me.grpbxTargets.TabIndex = 2
        Me.grpbxTargets.TabStop = False
        Me.grpbxTargets.Text = "Targets"
        '
        'lbllen01
        '
        Me.lbllen01.ForeColor = System.Drawing.Color.Navy
        Me.lbllen01.Location = New System.Drawing.Point(96, 16)
        Me.lbllen01.Name = "lbllen01"
        Me.lbllen01.Size = New System.Drawing.Size(40, 16)
        Me.lbllen01.TabIndex = 11
        Me.lbllen01.Text = "-worst"
        Me.lbllen01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbllen01.Visible = False
        '
        'lbllen00
        '
        Me.lbllen00.ForeColor = System.Drawing.Color.DarkViolet
        Me.lbllen00.Location = New System.Drawing.Point(56, 16)
        Me.lbllen00.Name = "lbllen00"
        Me.lbllen00.Size = New System.Drawing.Size(40, 16)
        Me.lbllen00.TabIndex = 10
        Me.lbllen00.Text = "95%"
        Me.lbllen00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbllen00.Visible = False
        '
        'lblcovg1
        '
        Me.lblcovg1.ForeColor = System.Drawing.Color.Navy
        Me.lblcovg1.Location = New System.Drawing.Point(152, 32)
        Me.lblcovg1.Name = "lblcovg1"
        Me.lblcovg1.Size = New System.Drawing.Size(72, 16)
        Me.lblcovg1.TabIndex = 9
        Me.lblcovg1.Text = "HPD"
        '
        'lbllen1
        '
        Me.lbllen1.ForeColor = System.Drawing.Color.Navy
        Me.lbllen1.Location = New System.Drawing.Point(56, 32)
        Me.lbllen1.Name = "lbllen1"
        Me.lbllen1.Size = New System.Drawing.Size(72, 16)
        Me.lbllen1.TabIndex = 8
        Me.lbllen1.Text = "HPD"
        '
        'lblgamma20
        '
        Me.lblgamma20.ForeColor = System.Drawing.Color.Navy
        Me.lblgamma20.Location = New System.Drawing.Point(248, 48)
        Me.lblgamma20.Name = "lblgamma20"
        Me.lblgamma20.Size = New System.Drawing.Size(56, 16)
        Me.lblgamma20.TabIndex = 7
        Me.lblgamma20.Text = "coverage"
        Me.lblgamma20.Visible = False
        '
        'lblgamma1
        '
        Me.lblgamma1.ForeColor = System.Drawing.Color.Navy
        Me.lblgamma1.Location = New System.Drawing.Point(248, 32)
        Me.lblgamma1.Name = "lblgamma1"
        Me.lblgamma1.Size = New System.Drawing.Size(72, 16)
        Me.lblgamma1.TabIndex = 6
        Me.lblgamma1.Text = "MWOC"
        Me.lblgamma1.Visible = False
        '
        'lblgamma21
        '
        Me.lblgamma21.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblgamma21.ForeColor = System.Drawing.Color.DarkViolet
        Me.lblgamma21.Location = New System.Drawing.Point(304, 48)
        Me.lblgamma21.Name = "lblgamma21"
        Me.lblgamma21.Size = New System.Drawing.Size(24, 16)
        Me.lblgamma21.TabIndex = 5
        Me.lblgamma21.Text = "1-g"
        Me.lblgamma21.Visible = False
        '
        'lblcovg2
        '
        Me.lblcovg2.ForeColor = System.Drawing.Color.Navy
        Me.lblcovg2.Location = New System.Drawing.Point(152, 48)
        Me.lblcovg2.Name = "lblcovg2"
        Me.lblcovg2.Size = New System.Drawing.Size(72, 16)
        Me.lblcovg2.TabIndex = 4
        Me.lblcovg2.Text = "coverage"
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(56, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "length"
        '
        'hpdgamma
        '
        Me.hpdgamma.Location = New System.Drawing.Point(248, 64)
        Me.hpdgamma.Name = "hpdgamma"
        Me.hpdgamma.Size = New System.Drawing.Size(80, 20)
        Me.hpdgamma.TabIndex = 3
        Me.hpdgamma.Text = ""
        Me.hpdgamma.Visible = False
        '
        'hpdcovg
        '
        Me.hpdcovg.Location = New System.Drawing.Point(152, 64)
        Me.hpdcovg.Name = "hpdcovg"
        Me.hpdcovg.Size = New System.Drawing.Size(72, 20)
        Me.hpdcovg.TabIndex = 2
        Me.hpdcovg.Text = ""
        '
        'hpdlen
        '
        Me.hpdlen.Location = New System.Drawing.Point(56, 64)
        Me.hpdlen.Name = "hpdlen"
        Me.hpdlen.Size = New System.Drawing.Size(72, 20)
        Me.hpdlen.TabIndex = 1
        Me.hpdlen.Text = ""
        '
        'Compute
        '
        Me.Compute.BackColor = System.Drawing.Color.DarkKhaki
        Me.Compute.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Compute.ForeColor = System.Drawing.Color.Snow
        Me.Compute.Location = New System.Drawing.Point(368, 448)
        Me.Compute.Name = "Compute"
        Me.Compute.Size = New System.Drawing.Size(160, 48)
        Me.Compute.TabIndex = 3
        Me.Compute.Text = "Next >>"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ViewInstructions})
        Me.MenuItem3.Text = "Help"
        '
        'ViewInstructions
        '
        Me.ViewInstructions.Index = 0
        Me.ViewInstructions.Text = "View instructions (.pdf)"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3})
        '
        'panel
        '
        Me.panel.BackColor = System.Drawing.Color.OldLace
        Me.panel.Controls.Add(Me.grpbxTargets)
        Me.panel.Controls.Add(Me.grpbxCriterion)
        Me.panel.ForeColor = System.Drawing.Color.Navy
        Me.panel.Location = New System.Drawing.Point(40, 32)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(488, 392)
        Me.panel.TabIndex = 4
        '
        'UPP
        '
        Me.UPP.Location = New System.Drawing.Point(48, 152)
        Me.UPP.Name = "UPP"
        Me.UPP.Size = New System.Drawing.Size(240, 16)
        Me.UPP.TabIndex = 16
        Me.UPP.Text = "Use Uniform Analysis Priors for Prevalence"
        '
        'lblUPPALC
        '
        Me.lblUPPALC.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUPPALC.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.lblUPPALC.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblUPPALC.Location = New System.Drawing.Point(8, 24)
        Me.lblUPPALC.Name = "lblUPPALC"
        Me.lblUPPALC.Size = New System.Drawing.Size(32, 16)
        Me.lblUPPALC.TabIndex = 17
        Me.lblUPPALC.Text = "UPP"
        Me.lblUPPALC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblUPPALC.Visible = False
        '
        'lblUPPACC
        '
        Me.lblUPPACC.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUPPACC.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.lblUPPACC.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblUPPACC.Location = New System.Drawing.Point(8, 48)
        Me.lblUPPACC.Name = "lblUPPACC"
        Me.lblUPPACC.Size = New System.Drawing.Size(32, 16)
        Me.lblUPPACC.TabIndex = 18
        Me.lblUPPACC.Text = "UPP"
        Me.lblUPPACC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblUPPACC.Visible = False
        '
        'lblUPPMLC
        '
        Me.lblUPPMLC.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUPPMLC.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.lblUPPMLC.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblUPPMLC.Location = New System.Drawing.Point(8, 72)
        Me.lblUPPMLC.Name = "lblUPPMLC"
        Me.lblUPPMLC.Size = New System.Drawing.Size(32, 16)
        Me.lblUPPMLC.TabIndex = 19
        Me.lblUPPMLC.Text = "UPP"
        Me.lblUPPMLC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblUPPMLC.Visible = False
        '
        'lblUPPMCC
        '
        Me.lblUPPMCC.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUPPMCC.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.lblUPPMCC.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblUPPMCC.Location = New System.Drawing.Point(8, 96)
        Me.lblUPPMCC.Name = "lblUPPMCC"
        Me.lblUPPMCC.Size = New System.Drawing.Size(32, 16)
        Me.lblUPPMCC.TabIndex = 20
        Me.lblUPPMCC.Text = "UPP"
        Me.lblUPPMCC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblUPPMCC.Visible = False
        '
        'lblUPPMWOC
        '
        Me.lblUPPMWOC.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUPPMWOC.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.lblUPPMWOC.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblUPPMWOC.Location = New System.Drawing.Point(8, 120)
        Me.lblUPPMWOC.Name = "lblUPPMWOC"
        Me.lblUPPMWOC.Size = New System.Drawing.Size(32, 16)
        Me.lblUPPMWOC.TabIndex = 21
        Me.lblUPPMWOC.Text = "UPP"
        Me.lblUPPMWOC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblUPPMWOC.Visible = False
        '
        'Criterion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(568, 561)
        Me.Controls.Add(Me.panel)
        Me.Controls.Add(Me.Compute)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Menu = Me.MainMenu1
        Me.Name = "Criterion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Criterion"
        Me.grpbxCriterion.ResumeLayout(False)
        Me.grpbxTargets.ResumeLayout(False)
        Me.panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
