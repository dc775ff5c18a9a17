Partial Class DownloadWinBUGSImmortalityKey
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
    Friend WithEvents link2key As System.Windows.Forms.LinkLabel
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents panel As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DownloadWinBUGSImmortalityKey))
        Me.Label1 = New System.Windows.Forms.Label
        Me.link2key = New System.Windows.Forms.LinkLabel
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
        Me.Label1.Size = New System.Drawing.Size(520, 56)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "WinBUGS 1.4 needs its free immortality key installed. The key is served from the web page:"
        '
        'link2key
        '
        Me.link2key.ActiveLinkColor = System.Drawing.Color.Navy
        Me.link2key.LinkColor = System.Drawing.Color.Navy
        Me.link2key.Location = New System.Drawing.Point(16, 80)
        Me.link2key.Name = "link2key"
        Me.link2key.Size = New System.Drawing.Size(520, 40)
        Me.link2key.TabIndex = 1
        Me.link2key.TabStop = True
        Me.link2key.Text = "http://www.mrc-bsu.cam.ac.uk/software/bugs/the-bugs-project-winbugs/"
        Me.link2key.VisitedLinkColor = System.Drawing.Color.SlateBlue
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.DarkKhaki
        Me.Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(440, 176)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(136, 40)
        Me.Ok.TabIndex = 2
        Me.Ok.Text = "Ok >>"
        '
        'panel
        '
        Me.panel.BackColor = System.Drawing.Color.OldLace
        Me.panel.Controls.Add(Me.Label1)
        Me.panel.Controls.Add(Me.link2key)
        Me.panel.ForeColor = System.Drawing.Color.Navy
        Me.panel.Location = New System.Drawing.Point(24, 24)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(552, 136)
        Me.panel.TabIndex = 3
        '
        'DownloadWinBUGSImmortalityKey
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(600, 240)
        Me.Controls.Add(Me.panel)
        Me.Controls.Add(Me.Ok)
        Me.Name = "DownloadWinBUGSImmortalityKey"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WinBUGS immortality key"
        Me.panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
