<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NeedAlternateTempDir
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Browse As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lblAltTempDir As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NeedAlternateTempDir))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblAltTempDir = New System.Windows.Forms.Label()
        Me.Browse = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Ok = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.OldLace
        Me.Panel1.Controls.Add(Me.lblAltTempDir)
        Me.Panel1.Controls.Add(Me.Browse)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(64, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(488, 200)
        Me.Panel1.TabIndex = 0
        '
        'lblAltTempDir
        '
        Me.lblAltTempDir.Cursor = System.Windows.Forms.Cursors.PanWest
        Me.lblAltTempDir.ForeColor = System.Drawing.Color.Navy
        Me.lblAltTempDir.Location = New System.Drawing.Point(120, 72)
        Me.lblAltTempDir.Name = "lblAltTempDir"
        Me.lblAltTempDir.Size = New System.Drawing.Size(360, 72)
        Me.lblAltTempDir.TabIndex = 2
        Me.lblAltTempDir.Text = "Please select a directory for temporary files storage accordingly."
        '
        'Browse
        '
        Me.Browse.BackColor = System.Drawing.Color.DarkKhaki
        Me.Browse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Browse.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Browse.Location = New System.Drawing.Point(24, 72)
        Me.Browse.Name = "Browse"
        Me.Browse.Size = New System.Drawing.Size(88, 40)
        Me.Browse.TabIndex = 1
        Me.Browse.Text = "Browse..."
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(464, 48)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Paths in WinBUGS scripts are limited to a length of 119 characters. Given the len" & _
            "gth of the temporary files that will be written by _PKG_, that leaves _NCHARS_ c" & _
            "haracters for the length of the name of the directory where temporary files wil" & _
            "l be written."
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.Navy
        Me.Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(368, 280)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(184, 56)
        Me.Ok.TabIndex = 9
        Me.Ok.Text = "Ok >>"
        '
        'NeedAlternateTempDir
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(616, 397)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "NeedAlternateTempDir"
        Me.Text = "Temporary files directory "
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
