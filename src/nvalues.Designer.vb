Partial Public Class nvalues
    Inherits System.Windows.Forms.Form

#Region " Código generado por el diseñador de Windows Forms "

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents nbox As System.Windows.Forms.ComboBox
    Friend WithEvents acceptnewnvalue As System.Windows.Forms.Button
    Friend WithEvents ndrop As System.Windows.Forms.Button
    Friend WithEvents nvalues2drop As System.Windows.Forms.ListBox
    Friend WithEvents nboxlbl As System.Windows.Forms.Label
    Friend WithEvents drop As System.Windows.Forms.GroupBox
    Friend WithEvents reachedmaxnn As System.Windows.Forms.Label
    Friend WithEvents nlist As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewInstructions As System.Windows.Forms.MenuItem
    Friend WithEvents panel As System.Windows.Forms.Panel
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddSampleSizesSequence As System.Windows.Forms.MenuItem
    Friend WithEvents panelSeq As System.Windows.Forms.Panel
    Friend WithEvents lblMaxLen As System.Windows.Forms.Label
    Friend WithEvents cbEquallySpaced As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbLen As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbBy As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbTo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbFrom As System.Windows.Forms.TextBox
    Friend WithEvents lnkClearAllEntries As System.Windows.Forms.LinkLabel
    Friend WithEvents btnOKSeq As System.Windows.Forms.Button
    Friend WithEvents lnk2PanelSeq As System.Windows.Forms.LinkLabel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(nvalues))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Ok = New System.Windows.Forms.Button
        Me.nboxlbl = New System.Windows.Forms.Label
        Me.nbox = New System.Windows.Forms.ComboBox
        Me.acceptnewnvalue = New System.Windows.Forms.Button
        Me.ndrop = New System.Windows.Forms.Button
        Me.nvalues2drop = New System.Windows.Forms.ListBox
        Me.drop = New System.Windows.Forms.GroupBox
        Me.reachedmaxnn = New System.Windows.Forms.Label
        Me.nlist = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuAddSampleSizesSequence = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ViewInstructions = New System.Windows.Forms.MenuItem
        Me.panel = New System.Windows.Forms.Panel
        Me.panelSeq = New System.Windows.Forms.Panel
        Me.lblMaxLen = New System.Windows.Forms.Label
        Me.cbEquallySpaced = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbLen = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbBy = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbTo = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbFrom = New System.Windows.Forms.TextBox
        Me.lnkClearAllEntries = New System.Windows.Forms.LinkLabel
        Me.btnOKSeq = New System.Windows.Forms.Button
        Me.lnk2PanelSeq = New System.Windows.Forms.LinkLabel
        Me.drop.SuspendLayout()
        Me.panel.SuspendLayout()
        Me.panelSeq.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Series of values for n(CASES) for which outcome is to be estimated:"
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.DarkKhaki
        Me.Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(336, 392)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(160, 48)
        Me.Ok.TabIndex = 3
        Me.Ok.Text = "Next >>"
        '
        'nboxlbl
        '
        Me.nboxlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nboxlbl.ForeColor = System.Drawing.Color.Navy
        Me.nboxlbl.Location = New System.Drawing.Point(192, 112)
        Me.nboxlbl.Name = "nboxlbl"
        Me.nboxlbl.Size = New System.Drawing.Size(96, 32)
        Me.nboxlbl.TabIndex = 4
        Me.nboxlbl.Text = "Add a value for n(CASES):"
        Me.nboxlbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nbox
        '
        Me.nbox.Location = New System.Drawing.Point(232, 144)
        Me.nbox.Name = "nbox"
        Me.nbox.Size = New System.Drawing.Size(56, 21)
        Me.nbox.TabIndex = 5
        '
        'acceptnewnvalue
        '
        Me.acceptnewnvalue.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.acceptnewnvalue.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.acceptnewnvalue.Location = New System.Drawing.Point(192, 176)
        Me.acceptnewnvalue.Name = "acceptnewnvalue"
        Me.acceptnewnvalue.Size = New System.Drawing.Size(96, 56)
        Me.acceptnewnvalue.TabIndex = 6
        Me.acceptnewnvalue.Text = "Click this button to register new value for n(CASES) entered above"
        Me.acceptnewnvalue.Visible = False
        '
        'ndrop
        '
        Me.ndrop.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.ndrop.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.ndrop.Location = New System.Drawing.Point(24, 168)
        Me.ndrop.Name = "ndrop"
        Me.ndrop.Size = New System.Drawing.Size(72, 48)
        Me.ndrop.TabIndex = 10
        Me.ndrop.Text = "Drop n(CASES) >>"
        Me.ndrop.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'nvalues2drop
        '
        Me.nvalues2drop.Location = New System.Drawing.Point(24, 32)
        Me.nvalues2drop.Name = "nvalues2drop"
        Me.nvalues2drop.Size = New System.Drawing.Size(72, 121)
        Me.nvalues2drop.TabIndex = 11
        '
        'drop
        '
        Me.drop.Controls.Add(Me.nvalues2drop)
        Me.drop.Controls.Add(Me.ndrop)
        Me.drop.ForeColor = System.Drawing.Color.Navy
        Me.drop.Location = New System.Drawing.Point(312, 56)
        Me.drop.Name = "drop"
        Me.drop.Size = New System.Drawing.Size(120, 224)
        Me.drop.TabIndex = 12
        Me.drop.TabStop = False
        Me.drop.Text = "Select n values to be dropped from list"
        Me.drop.Visible = False
        '
        'reachedmaxnn
        '
        Me.reachedmaxnn.BackColor = System.Drawing.Color.Firebrick
        Me.reachedmaxnn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reachedmaxnn.Location = New System.Drawing.Point(16, 112)
        Me.reachedmaxnn.Name = "reachedmaxnn"
        Me.reachedmaxnn.Size = New System.Drawing.Size(272, 120)
        Me.reachedmaxnn.TabIndex = 13
        Me.reachedmaxnn.Text = "You have reached the maximum number of values allowed for n; you will have to drop" & _
        " one if you wish to enter a value not included in the list above."
        Me.reachedmaxnn.Visible = False
        '
        'nlist
        '
        Me.nlist.BackColor = System.Drawing.Color.Cornsilk
        Me.nlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nlist.ForeColor = System.Drawing.Color.Navy
        Me.nlist.Location = New System.Drawing.Point(16, 56)
        Me.nlist.Name = "nlist"
        Me.nlist.Size = New System.Drawing.Size(272, 48)
        Me.nlist.TabIndex = 14
        Me.nlist.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem1})
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAddSampleSizesSequence})
        Me.MenuItem2.Text = "Add"
        '
        'mnuAddSampleSizesSequence
        '
        Me.mnuAddSampleSizesSequence.Index = 0
        Me.mnuAddSampleSizesSequence.Text = "Sample sizes sequence..."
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
        Me.panel.Controls.Add(Me.reachedmaxnn)
        Me.panel.Controls.Add(Me.drop)
        Me.panel.Controls.Add(Me.nboxlbl)
        Me.panel.Controls.Add(Me.nbox)
        Me.panel.Controls.Add(Me.acceptnewnvalue)
        Me.panel.Controls.Add(Me.nlist)
        Me.panel.Controls.Add(Me.Label1)
        Me.panel.ForeColor = System.Drawing.Color.Navy
        Me.panel.Location = New System.Drawing.Point(40, 32)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(456, 328)
        Me.panel.TabIndex = 15
        '
        'panelSeq
        '
        Me.panelSeq.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.panelSeq.Controls.Add(Me.lblMaxLen)
        Me.panelSeq.Controls.Add(Me.cbEquallySpaced)
        Me.panelSeq.Controls.Add(Me.Label4)
        Me.panelSeq.Controls.Add(Me.tbLen)
        Me.panelSeq.Controls.Add(Me.Label3)
        Me.panelSeq.Controls.Add(Me.tbBy)
        Me.panelSeq.Controls.Add(Me.Label5)
        Me.panelSeq.Controls.Add(Me.tbTo)
        Me.panelSeq.Controls.Add(Me.Label6)
        Me.panelSeq.Controls.Add(Me.tbFrom)
        Me.panelSeq.Controls.Add(Me.lnkClearAllEntries)
        Me.panelSeq.Controls.Add(Me.btnOKSeq)
        Me.panelSeq.Controls.Add(Me.lnk2PanelSeq)
        Me.panelSeq.Location = New System.Drawing.Point(40, 144)
        Me.panelSeq.Name = "panelSeq"
        Me.panelSeq.Size = New System.Drawing.Size(288, 240)
        Me.panelSeq.TabIndex = 18
        '
        'lblMaxLen
        '
        Me.lblMaxLen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxLen.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblMaxLen.Location = New System.Drawing.Point(172, 112)
        Me.lblMaxLen.Name = "lblMaxLen"
        Me.lblMaxLen.Size = New System.Drawing.Size(72, 23)
        Me.lblMaxLen.TabIndex = 27
        Me.lblMaxLen.Text = "Max: 30"
        Me.lblMaxLen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbEquallySpaced
        '
        Me.cbEquallySpaced.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEquallySpaced.ForeColor = System.Drawing.Color.SaddleBrown
        Me.cbEquallySpaced.Location = New System.Drawing.Point(76, 136)
        Me.cbEquallySpaced.Name = "cbEquallySpaced"
        Me.cbEquallySpaced.Size = New System.Drawing.Size(88, 24)
        Me.cbEquallySpaced.TabIndex = 26
        Me.cbEquallySpaced.Text = "equally-spaced on log-scale"
        Me.cbEquallySpaced.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label4.Location = New System.Drawing.Point(4, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 23)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Length:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbLen
        '
        Me.tbLen.Location = New System.Drawing.Point(60, 112)
        Me.tbLen.Name = "tbLen"
        Me.tbLen.TabIndex = 24
        Me.tbLen.Text = ""
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label3.Location = New System.Drawing.Point(4, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 23)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "By:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbBy
        '
        Me.tbBy.Location = New System.Drawing.Point(60, 80)
        Me.tbBy.Name = "tbBy"
        Me.tbBy.TabIndex = 22
        Me.tbBy.Text = ""
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label5.Location = New System.Drawing.Point(4, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 23)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "To:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbTo
        '
        Me.tbTo.Location = New System.Drawing.Point(60, 48)
        Me.tbTo.Name = "tbTo"
        Me.tbTo.TabIndex = 20
        Me.tbTo.Text = ""
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label6.Location = New System.Drawing.Point(4, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 23)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "From:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbFrom
        '
        Me.tbFrom.Location = New System.Drawing.Point(60, 16)
        Me.tbFrom.Name = "tbFrom"
        Me.tbFrom.TabIndex = 18
        Me.tbFrom.Text = ""
        '
        'lnkClearAllEntries
        '
        Me.lnkClearAllEntries.LinkColor = System.Drawing.Color.SaddleBrown
        Me.lnkClearAllEntries.Location = New System.Drawing.Point(0, 160)
        Me.lnkClearAllEntries.Name = "lnkClearAllEntries"
        Me.lnkClearAllEntries.Size = New System.Drawing.Size(112, 16)
        Me.lnkClearAllEntries.TabIndex = 17
        Me.lnkClearAllEntries.TabStop = True
        Me.lnkClearAllEntries.Text = "Clear above entries"
        Me.lnkClearAllEntries.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOKSeq
        '
        Me.btnOKSeq.BackColor = System.Drawing.Color.Navy
        Me.btnOKSeq.Enabled = False
        Me.btnOKSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOKSeq.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.btnOKSeq.Location = New System.Drawing.Point(208, 16)
        Me.btnOKSeq.Name = "btnOKSeq"
        Me.btnOKSeq.Size = New System.Drawing.Size(72, 64)
        Me.btnOKSeq.TabIndex = 16
        Me.btnOKSeq.Text = "Ok>>"
        '
        'lnk2PanelSeq
        '
        Me.lnk2PanelSeq.LinkColor = System.Drawing.Color.SaddleBrown
        Me.lnk2PanelSeq.Location = New System.Drawing.Point(104, 208)
        Me.lnk2PanelSeq.Name = "lnk2PanelSeq"
        Me.lnk2PanelSeq.Size = New System.Drawing.Size(184, 24)
        Me.lnk2PanelSeq.TabIndex = 0
        Me.lnk2PanelSeq.TabStop = True
        Me.lnk2PanelSeq.Text = "Add Sample Sizes Sequence"
        Me.lnk2PanelSeq.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'nvalues
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(536, 513)
        Me.Controls.Add(Me.panel)
        Me.Controls.Add(Me.panelSeq)
        Me.Controls.Add(Me.Ok)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Menu = Me.MainMenu1
        Me.Name = "nvalues"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "List of values for n(CASES)"
        Me.drop.ResumeLayout(False)
        Me.panel.ResumeLayout(False)
        Me.panelSeq.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
