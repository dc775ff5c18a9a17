Partial Class SettingPaths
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
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RBrowse As System.Windows.Forms.Button
    Friend WithEvents WinBugsBrowse As System.Windows.Forms.Button
    Friend WithEvents R As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents WinBugs As System.Windows.Forms.Label
    Friend WithEvents panel As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingPaths))
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.RBrowse = New System.Windows.Forms.Button
        Me.WinBugsBrowse = New System.Windows.Forms.Button
        Me.R = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.WinBugs = New System.Windows.Forms.Label
        Me.Ok = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.panel = New System.Windows.Forms.Panel
        Me.panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'RBrowse
        '
        Me.RBrowse.AllowDrop = True
        Me.RBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBrowse.ForeColor = System.Drawing.Color.Navy
        Me.RBrowse.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RBrowse.Location = New System.Drawing.Point(24, 96)
        Me.RBrowse.Name = "RBrowse"
        Me.RBrowse.Size = New System.Drawing.Size(296, 64)
        Me.RBrowse.TabIndex = 0
        Me.RBrowse.Text = "Drag-and-drop R.exe or Click to browse"
        '
        'WinBugsBrowse
        '
        Me.WinBugsBrowse.AllowDrop = True
        Me.WinBugsBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WinBugsBrowse.ForeColor = System.Drawing.Color.Navy
        Me.WinBugsBrowse.Location = New System.Drawing.Point(344, 96)
        Me.WinBugsBrowse.Name = "WinBugsBrowse"
        Me.WinBugsBrowse.Size = New System.Drawing.Size(304, 64)
        Me.WinBugsBrowse.TabIndex = 1
        Me.WinBugsBrowse.Text = "Drag-and-drop WinBUGS executable file or Click to browse"
        '
        'R
        '
        Me.R.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.R.Location = New System.Drawing.Point(24, 176)
        Me.R.Name = "R"
        Me.R.Size = New System.Drawing.Size(304, 48)
        Me.R.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(288, 32)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "R  (location of most recent version of R.exe)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(352, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(296, 32)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "WinBugs  (location of most recent version of Winbugs*.exe, version 1.4 or later)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'WinBugs
        '
        Me.WinBugs.Location = New System.Drawing.Point(352, 176)
        Me.WinBugs.Name = "WinBugs"
        Me.WinBugs.Size = New System.Drawing.Size(296, 48)
        Me.WinBugs.TabIndex = 6
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.DarkKhaki
        Me.Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(544, 304)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(168, 56)
        Me.Ok.TabIndex = 9
        Me.Ok.Text = "Ok >>"
        Me.Ok.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(24, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(632, 24)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Please enter the following paths"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'panel
        '
        Me.panel.BackColor = System.Drawing.Color.OldLace
        Me.panel.Controls.Add(Me.Label6)
        Me.panel.Controls.Add(Me.Label2)
        Me.panel.Controls.Add(Me.Label1)
        Me.panel.Controls.Add(Me.WinBugsBrowse)
        Me.panel.Controls.Add(Me.RBrowse)
        Me.panel.Controls.Add(Me.WinBugs)
        Me.panel.Controls.Add(Me.R)
        Me.panel.ForeColor = System.Drawing.Color.Navy
        Me.panel.Location = New System.Drawing.Point(40, 32)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(672, 240)
        Me.panel.TabIndex = 11
        '
        'SettingPaths
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(752, 390)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.panel)
        Me.Name = "SettingPaths"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paths to R and WinBugs"
        Me.TopMost = True
        Me.panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
