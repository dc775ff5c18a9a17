Partial Class ErrorMsg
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents logfile As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MainOutputFile As System.Windows.Forms.LinkLabel
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents panel As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ErrorMsg))
        Me.Label1 = New System.Windows.Forms.Label
        Me.logfile = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.MainOutputFile = New System.Windows.Forms.LinkLabel
        Me.Ok = New System.Windows.Forms.Button
        Me.panel = New System.Windows.Forms.Panel
        Me.panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(520, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "The run ended in an error. Details are written to the log file:"
        '
        'logfile
        '
        Me.logfile.ActiveLinkColor = System.Drawing.Color.Navy
        Me.logfile.LinkColor = System.Drawing.Color.Navy
        Me.logfile.Location = New System.Drawing.Point(16, 64)
        Me.logfile.Name = "logfile"
        Me.logfile.Size = New System.Drawing.Size(520, 40)
        Me.logfile.TabIndex = 1
        Me.logfile.TabStop = True
        Me.logfile.VisitedLinkColor = System.Drawing.Color.SlateBlue
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(520, 24)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Main output file:"
        '
        'MainOutputFile
        '
        Me.MainOutputFile.ActiveLinkColor = System.Drawing.Color.Navy
        Me.MainOutputFile.LinkColor = System.Drawing.Color.Navy
        Me.MainOutputFile.Location = New System.Drawing.Point(16, 136)
        Me.MainOutputFile.Name = "MainOutputFile"
        Me.MainOutputFile.Size = New System.Drawing.Size(520, 40)
        Me.MainOutputFile.TabIndex = 3
        Me.MainOutputFile.TabStop = True
        Me.MainOutputFile.VisitedLinkColor = System.Drawing.Color.SlateBlue
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.DarkKhaki
        Me.Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(440, 232)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(136, 40)
        Me.Ok.TabIndex = 4
        Me.Ok.Text = "Ok >>"
        '
        'panel
        '
        Me.panel.BackColor = System.Drawing.Color.OldLace
        Me.panel.Controls.Add(Me.Label1)
        Me.panel.Controls.Add(Me.logfile)
        Me.panel.Controls.Add(Me.Label2)
        Me.panel.Controls.Add(Me.MainOutputFile)
        Me.panel.ForeColor = System.Drawing.Color.Navy
        Me.panel.Location = New System.Drawing.Point(24, 24)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(552, 192)
        Me.panel.TabIndex = 5
        '
        'ErrorMsg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(600, 296)
        Me.Controls.Add(Me.panel)
        Me.Controls.Add(Me.Ok)
        Me.Name = "ErrorMsg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Error"
        Me.panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
