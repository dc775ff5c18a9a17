Partial Class flag
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lbl As System.Windows.Forms.Label
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents panel As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(flag))
        Me.lbl = New System.Windows.Forms.Label
        Me.Ok = New System.Windows.Forms.Button
        Me.panel = New System.Windows.Forms.Panel
        Me.panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl
        '
        Me.lbl.Location = New System.Drawing.Point(16, 16)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(336, 64)
        Me.lbl.TabIndex = 0
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.DarkKhaki
        Me.Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(264, 136)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(136, 40)
        Me.Ok.TabIndex = 1
        Me.Ok.Text = "Ok >>"
        '
        'panel
        '
        Me.panel.BackColor = System.Drawing.Color.OldLace
        Me.panel.Controls.Add(Me.lbl)
        Me.panel.ForeColor = System.Drawing.Color.Navy
        Me.panel.Location = New System.Drawing.Point(32, 32)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(368, 96)
        Me.panel.TabIndex = 2
        '
        'flag
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(432, 200)
        Me.Controls.Add(Me.panel)
        Me.Controls.Add(Me.Ok)
        Me.Name = "flag"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
