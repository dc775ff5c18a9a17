Partial Class gvalues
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
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents glist As System.Windows.Forms.Label
    Friend WithEvents gbox As System.Windows.Forms.ComboBox
    Friend WithEvents acceptnewgvalue As System.Windows.Forms.Button
    Friend WithEvents gdrop As System.Windows.Forms.Button
    Friend WithEvents gvalues2drop As System.Windows.Forms.ListBox
    Friend WithEvents gboxlbl As System.Windows.Forms.Label
    Friend WithEvents drop As System.Windows.Forms.GroupBox
    Friend WithEvents reachedmaxng As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewInstructions As System.Windows.Forms.MenuItem
    Friend WithEvents panel As System.Windows.Forms.Panel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(gvalues))
        Me.Label1 = New System.Windows.Forms.Label
        Me.glist = New System.Windows.Forms.Label
        Me.Ok = New System.Windows.Forms.Button
        Me.gboxlbl = New System.Windows.Forms.Label
        Me.gbox = New System.Windows.Forms.ComboBox
        Me.acceptnewgvalue = New System.Windows.Forms.Button
        Me.gdrop = New System.Windows.Forms.Button
        Me.gvalues2drop = New System.Windows.Forms.ListBox
        Me.drop = New System.Windows.Forms.GroupBox
        Me.reachedmaxng = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ViewInstructions = New System.Windows.Forms.MenuItem
        Me.panel = New System.Windows.Forms.Panel
        Me.drop.SuspendLayout()
        Me.panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(32, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "List of values for g = n(CTRLS)/n(CASES) for which optimal sample sizes are to be" & _
        " estimated"
        '
        'glist
        '
        Me.glist.BackColor = System.Drawing.Color.Cornsilk
        Me.glist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.glist.ForeColor = System.Drawing.Color.Navy
        Me.glist.Location = New System.Drawing.Point(32, 64)
        Me.glist.Name = "glist"
        Me.glist.Size = New System.Drawing.Size(272, 48)
        Me.glist.TabIndex = 1
        Me.glist.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.DarkKhaki
        Me.Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.Location = New System.Drawing.Point(328, 368)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(176, 48)
        Me.Ok.TabIndex = 3
        Me.Ok.Text = "Next >>"
        '
        'gboxlbl
        '
        Me.gboxlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gboxlbl.Location = New System.Drawing.Point(216, 120)
        Me.gboxlbl.Name = "gboxlbl"
        Me.gboxlbl.Size = New System.Drawing.Size(96, 16)
        Me.gboxlbl.TabIndex = 4
        Me.gboxlbl.Text = "Add a value for g:"
        '
        'gbox
        '
        Me.gbox.DropDownWidth = 56
        Me.gbox.Location = New System.Drawing.Point(240, 136)
        Me.gbox.Name = "gbox"
        Me.gbox.Size = New System.Drawing.Size(56, 21)
        Me.gbox.TabIndex = 5
        '
        'acceptnewgvalue
        '
        Me.acceptnewgvalue.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.acceptnewgvalue.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.acceptnewgvalue.Location = New System.Drawing.Point(208, 160)
        Me.acceptnewgvalue.Name = "acceptnewgvalue"
        Me.acceptnewgvalue.Size = New System.Drawing.Size(96, 56)
        Me.acceptnewgvalue.TabIndex = 6
        Me.acceptnewgvalue.Text = "Click this button to register new value for g entered above"
        Me.acceptnewgvalue.Visible = False
        '
        'gdrop
        '
        Me.gdrop.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.gdrop.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.gdrop.Location = New System.Drawing.Point(24, 168)
        Me.gdrop.Name = "gdrop"
        Me.gdrop.Size = New System.Drawing.Size(72, 24)
        Me.gdrop.TabIndex = 10
        Me.gdrop.Text = "Drop g >>"
        Me.gdrop.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'gvalues2drop
        '
        Me.gvalues2drop.ForeColor = System.Drawing.Color.Navy
        Me.gvalues2drop.Location = New System.Drawing.Point(24, 32)
        Me.gvalues2drop.Name = "gvalues2drop"
        Me.gvalues2drop.Size = New System.Drawing.Size(72, 121)
        Me.gvalues2drop.TabIndex = 11
        '
        'drop
        '
        Me.drop.Controls.Add(Me.gvalues2drop)
        Me.drop.Controls.Add(Me.gdrop)
        Me.drop.ForeColor = System.Drawing.Color.Navy
        Me.drop.Location = New System.Drawing.Point(320, 56)
        Me.drop.Name = "drop"
        Me.drop.Size = New System.Drawing.Size(120, 208)
        Me.drop.TabIndex = 12
        Me.drop.TabStop = False
        Me.drop.Text = "Select g values to be dropped from list"
        Me.drop.Visible = False
        '
        'reachedmaxng
        '
        Me.reachedmaxng.BackColor = System.Drawing.Color.Firebrick
        Me.reachedmaxng.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reachedmaxng.Location = New System.Drawing.Point(32, 120)
        Me.reachedmaxng.Name = "reachedmaxng"
        Me.reachedmaxng.Size = New System.Drawing.Size(272, 96)
        Me.reachedmaxng.TabIndex = 13
        Me.reachedmaxng.Text = "You have reached the maximum number of values allowed for g; you will have to dro" & _
        "p one if you wish to enter a value not included in the list above."
        Me.reachedmaxng.Visible = False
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
        'panel
        '
        Me.panel.BackColor = System.Drawing.Color.OldLace
        Me.panel.Controls.Add(Me.acceptnewgvalue)
        Me.panel.Controls.Add(Me.glist)
        Me.panel.Controls.Add(Me.drop)
        Me.panel.Controls.Add(Me.reachedmaxng)
        Me.panel.Controls.Add(Me.gbox)
        Me.panel.Controls.Add(Me.Label1)
        Me.panel.Controls.Add(Me.gboxlbl)
        Me.panel.ForeColor = System.Drawing.Color.Navy
        Me.panel.Location = New System.Drawing.Point(40, 32)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(464, 312)
        Me.panel.TabIndex = 14
        '
        'gvalues
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(544, 481)
        Me.Controls.Add(Me.panel)
        Me.Controls.Add(Me.Ok)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Menu = Me.MainMenu1
        Me.Name = "gvalues"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "List of values for g = n(CTRLS)/n(CASES)"
        Me.drop.ResumeLayout(False)
        Me.panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
