Partial Public Class ViewOutputFiles
    Private tabControl1 As System.Windows.Forms.TabControl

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

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Finished As System.Windows.Forms.Button
    Friend WithEvents lblHist As System.Windows.Forms.Label
    Friend WithEvents lblscatterplot As System.Windows.Forms.Label
    Friend WithEvents scatterplot As System.Windows.Forms.LinkLabel
    Friend WithEvents MainOutputFile As System.Windows.Forms.LinkLabel
    Friend WithEvents OutcomeHist As System.Windows.Forms.LinkLabel
    Friend WithEvents odcbox As System.Windows.Forms.GroupBox
    Friend WithEvents gValues As System.Windows.Forms.ListBox
    Friend WithEvents Link2ODCFile As System.Windows.Forms.LinkLabel
    Friend WithEvents lblWinBUGSOutputFile As System.Windows.Forms.Label
    Friend WithEvents gLabel2 As System.Windows.Forms.Label
    Friend WithEvents gLabel1 As System.Windows.Forms.Label
    Friend WithEvents lblWinBUGSOutputFile1 As System.Windows.Forms.Label
    Friend WithEvents Link2ODCFile1 As System.Windows.Forms.LinkLabel
    Friend WithEvents panel As System.Windows.Forms.Panel
    Friend WithEvents panelTrap060 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblThisPkg As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ViewOutputFiles))
        Me.Label3 = New System.Windows.Forms.Label
        Me.Finished = New System.Windows.Forms.Button
        Me.lblHist = New System.Windows.Forms.Label
        Me.OutcomeHist = New System.Windows.Forms.LinkLabel
        Me.lblscatterplot = New System.Windows.Forms.Label
        Me.scatterplot = New System.Windows.Forms.LinkLabel
        Me.MainOutputFile = New System.Windows.Forms.LinkLabel
        Me.odcbox = New System.Windows.Forms.GroupBox
        Me.Link2ODCFile = New System.Windows.Forms.LinkLabel
        Me.gLabel2 = New System.Windows.Forms.Label
        Me.lblWinBUGSOutputFile = New System.Windows.Forms.Label
        Me.gValues = New System.Windows.Forms.ListBox
        Me.gLabel1 = New System.Windows.Forms.Label
        Me.Link2ODCFile1 = New System.Windows.Forms.LinkLabel
        Me.lblWinBUGSOutputFile1 = New System.Windows.Forms.Label
        Me.panel = New System.Windows.Forms.Panel
        Me.panelTrap060 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblThisPkg = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.odcbox.SuspendLayout()
        Me.panel.SuspendLayout()
        Me.panelTrap060.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(24, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Main Output File:"
        '
        'Finished
        '
        Me.Finished.BackColor = System.Drawing.Color.DarkKhaki
        Me.Finished.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Finished.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Finished.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Finished.Location = New System.Drawing.Point(704, 560)
        Me.Finished.Name = "Finished"
        Me.Finished.Size = New System.Drawing.Size(232, 56)
        Me.Finished.TabIndex = 7
        Me.Finished.Text = "Exit >>"
        '
        'lblHist
        '
        Me.lblHist.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHist.Location = New System.Drawing.Point(24, 152)
        Me.lblHist.Name = "lblHist"
        Me.lblHist.Size = New System.Drawing.Size(632, 16)
        Me.lblHist.TabIndex = 1
        '
        'OutcomeHist
        '
        Me.OutcomeHist.ActiveLinkColor = System.Drawing.Color.Navy
        Me.OutcomeHist.LinkColor = System.Drawing.Color.Navy
        Me.OutcomeHist.Location = New System.Drawing.Point(24, 168)
        Me.OutcomeHist.Name = "OutcomeHist"
        Me.OutcomeHist.Size = New System.Drawing.Size(848, 40)
        Me.OutcomeHist.TabIndex = 3
        Me.OutcomeHist.TabStop = True
        Me.OutcomeHist.Text = "Hist.pdf"
        Me.OutcomeHist.VisitedLinkColor = System.Drawing.Color.SlateBlue
        '
        'lblscatterplot
        '
        Me.lblscatterplot.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblscatterplot.Location = New System.Drawing.Point(24, 88)
        Me.lblscatterplot.Name = "lblscatterplot"
        Me.lblscatterplot.Size = New System.Drawing.Size(632, 16)
        Me.lblscatterplot.TabIndex = 7
        Me.lblscatterplot.Text = "Plot of Avg coverage vs Sample size:"
        '
        'scatterplot
        '
        Me.scatterplot.ActiveLinkColor = System.Drawing.Color.Navy
        Me.scatterplot.LinkColor = System.Drawing.Color.Navy
        Me.scatterplot.Location = New System.Drawing.Point(24, 104)
        Me.scatterplot.Name = "scatterplot"
        Me.scatterplot.Size = New System.Drawing.Size(848, 40)
        Me.scatterplot.TabIndex = 2
        Me.scatterplot.TabStop = True
        Me.scatterplot.Text = "scatterplot"
        Me.scatterplot.VisitedLinkColor = System.Drawing.Color.SlateBlue
        '
        'MainOutputFile
        '
        Me.MainOutputFile.ActiveLinkColor = System.Drawing.Color.Navy
        Me.MainOutputFile.LinkColor = System.Drawing.Color.Navy
        Me.MainOutputFile.Location = New System.Drawing.Point(24, 40)
        Me.MainOutputFile.Name = "MainOutputFile"
        Me.MainOutputFile.Size = New System.Drawing.Size(848, 40)
        Me.MainOutputFile.TabIndex = 1
        Me.MainOutputFile.TabStop = True
        Me.MainOutputFile.Text = "MainOutputFile"
        Me.MainOutputFile.VisitedLinkColor = System.Drawing.Color.SlateBlue
        '
        'odcbox
        '
        Me.odcbox.Controls.Add(Me.Link2ODCFile)
        Me.odcbox.Controls.Add(Me.gLabel2)
        Me.odcbox.Controls.Add(Me.lblWinBUGSOutputFile)
        Me.odcbox.Controls.Add(Me.gValues)
        Me.odcbox.Controls.Add(Me.gLabel1)
        Me.odcbox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.odcbox.Location = New System.Drawing.Point(24, 224)
        Me.odcbox.Name = "odcbox"
        Me.odcbox.Size = New System.Drawing.Size(848, 224)
        Me.odcbox.TabIndex = 4
        Me.odcbox.TabStop = False
        Me.odcbox.Text = "WinBUGS output files:"
        Me.odcbox.Visible = False
        '
        'Link2ODCFile
        '
        Me.Link2ODCFile.ActiveLinkColor = System.Drawing.Color.Navy
        Me.Link2ODCFile.LinkColor = System.Drawing.Color.Navy
        Me.Link2ODCFile.Location = New System.Drawing.Point(192, 80)
        Me.Link2ODCFile.Name = "Link2ODCFile"
        Me.Link2ODCFile.Size = New System.Drawing.Size(640, 40)
        Me.Link2ODCFile.TabIndex = 6
        Me.Link2ODCFile.TabStop = True
        Me.Link2ODCFile.Text = "link2odc"
        Me.Link2ODCFile.VisitedLinkColor = System.Drawing.Color.SlateBlue
        '
        'gLabel2
        '
        Me.gLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gLabel2.Location = New System.Drawing.Point(24, 40)
        Me.gLabel2.Name = "gLabel2"
        Me.gLabel2.Size = New System.Drawing.Size(104, 16)
        Me.gLabel2.TabIndex = 11
        Me.gLabel2.Text = "n(controls)/n(cases)"
        '
        'lblWinBUGSOutputFile
        '
        Me.lblWinBUGSOutputFile.ForeColor = System.Drawing.Color.Navy
        Me.lblWinBUGSOutputFile.Location = New System.Drawing.Point(192, 64)
        Me.lblWinBUGSOutputFile.Name = "lblWinBUGSOutputFile"
        Me.lblWinBUGSOutputFile.Size = New System.Drawing.Size(264, 16)
        Me.lblWinBUGSOutputFile.TabIndex = 13
        Me.lblWinBUGSOutputFile.Text = "WinBUGS output file for g = "
        '
        'gValues
        '
        Me.gValues.Location = New System.Drawing.Point(24, 64)
        Me.gValues.Name = "gValues"
        Me.gValues.Size = New System.Drawing.Size(152, 134)
        Me.gValues.TabIndex = 5
        '
        'gLabel1
        '
        Me.gLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gLabel1.Location = New System.Drawing.Point(24, 24)
        Me.gLabel1.Name = "gLabel1"
        Me.gLabel1.Size = New System.Drawing.Size(24, 23)
        Me.gLabel1.TabIndex = 10
        Me.gLabel1.Text = "g"
        '
        'Link2ODCFile1
        '
        Me.Link2ODCFile1.ActiveLinkColor = System.Drawing.Color.Navy
        Me.Link2ODCFile1.LinkColor = System.Drawing.Color.Navy
        Me.Link2ODCFile1.Location = New System.Drawing.Point(24, 240)
        Me.Link2ODCFile1.Name = "Link2ODCFile1"
        Me.Link2ODCFile1.Size = New System.Drawing.Size(832, 40)
        Me.Link2ODCFile1.TabIndex = 14
        Me.Link2ODCFile1.TabStop = True
        Me.Link2ODCFile1.Text = "LinkLabel1"
        Me.Link2ODCFile1.Visible = False
        Me.Link2ODCFile1.VisitedLinkColor = System.Drawing.Color.SlateBlue
        '
        'lblWinBUGSOutputFile1
        '
        Me.lblWinBUGSOutputFile1.Location = New System.Drawing.Point(24, 224)
        Me.lblWinBUGSOutputFile1.Name = "lblWinBUGSOutputFile1"
        Me.lblWinBUGSOutputFile1.Size = New System.Drawing.Size(152, 16)
        Me.lblWinBUGSOutputFile1.TabIndex = 15
        Me.lblWinBUGSOutputFile1.Text = "WinBUGS output file:"
        Me.lblWinBUGSOutputFile1.Visible = False
        '
        'panel
        '
        Me.panel.BackColor = System.Drawing.Color.OldLace
        Me.panel.Controls.Add(Me.Label3)
        Me.panel.Controls.Add(Me.lblWinBUGSOutputFile1)
        Me.panel.Controls.Add(Me.Link2ODCFile1)
        Me.panel.Controls.Add(Me.MainOutputFile)
        Me.panel.Controls.Add(Me.scatterplot)
        Me.panel.Controls.Add(Me.lblscatterplot)
        Me.panel.Controls.Add(Me.OutcomeHist)
        Me.panel.Controls.Add(Me.lblHist)
        Me.panel.Controls.Add(Me.odcbox)
        Me.panel.ForeColor = System.Drawing.Color.Navy
        Me.panel.Location = New System.Drawing.Point(40, 32)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(896, 488)
        Me.panel.TabIndex = 16
        '
        'panelTrap060
        '
        Me.panelTrap060.BackColor = System.Drawing.Color.Wheat
        Me.panelTrap060.Controls.Add(Me.PictureBox1)
        Me.panelTrap060.Controls.Add(Me.Label7)
        Me.panelTrap060.Controls.Add(Me.lblThisPkg)
        Me.panelTrap060.Controls.Add(Me.Label8)
        Me.panelTrap060.Controls.Add(Me.Label9)
        Me.panelTrap060.Location = New System.Drawing.Point(40, 560)
        Me.panelTrap060.Name = "panelTrap060"
        Me.panelTrap060.Size = New System.Drawing.Size(616, 162)
        Me.panelTrap060.TabIndex = 17
        Me.panelTrap060.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(456, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(152, 136)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(32, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(416, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "please reinstall WinBUGS in a directory where you have write permission."
        '
        'lblThisPkg
        '
        Me.lblThisPkg.Location = New System.Drawing.Point(32, 88)
        Me.lblThisPkg.Name = "lblThisPkg"
        Me.lblThisPkg.Size = New System.Drawing.Size(416, 16)
        Me.lblThisPkg.TabIndex = 11
        Me.lblThisPkg.Text = "this.package.name"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Impact", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(32, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(416, 32)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Trap 060 WinBUGS error message"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(32, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(416, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "To avoid this Trap #060 message the next time you run"
        '
        'ViewOutputFiles
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(974, 700)
        Me.Controls.Add(Me.panelTrap060)
        Me.Controls.Add(Me.panel)
        Me.Controls.Add(Me.Finished)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "ViewOutputFiles"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "View Output Files"
        Me.odcbox.ResumeLayout(False)
        Me.panel.ResumeLayout(False)
        Me.panelTrap060.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
