Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
partial class NewVersionAvailable
#Region "Windows Form Designer generated code "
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
    Friend WithEvents lblVersion As System.Windows.Forms.Label
	Friend WithEvents Ignore4TheMoment As System.Windows.Forms.Button
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents LJWebsite As System.Windows.Forms.LinkLabel
	Friend WithEvents btnClose As System.Windows.Forms.Button
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents IgnoreThisVersion As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents link2ChangeLog As System.Windows.Forms.LinkLabel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NewVersionAvailable))
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.Ignore4TheMoment = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.LJWebsite = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.IgnoreThisVersion = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.link2ChangeLog = New System.Windows.Forms.LinkLabel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblVersion
        '
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.Navy
        Me.lblVersion.Location = New System.Drawing.Point(24, 24)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(328, 16)
        Me.lblVersion.TabIndex = 7
        Me.lblVersion.Text = "Version I.J of BCDT"
        '
        'Ignore4TheMoment
        '
        Me.Ignore4TheMoment.BackColor = System.Drawing.Color.DarkKhaki
        Me.Ignore4TheMoment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ignore4TheMoment.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ignore4TheMoment.Location = New System.Drawing.Point(24, 168)
        Me.Ignore4TheMoment.Name = "Ignore4TheMoment"
        Me.Ignore4TheMoment.Size = New System.Drawing.Size(148, 40)
        Me.Ignore4TheMoment.TabIndex = 8
        Me.Ignore4TheMoment.Text = "Ignore"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(24, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(280, 24)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "is now available on our website"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.DarkKhaki
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.btnClose.Location = New System.Drawing.Point(208, 168)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(148, 40)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "Exit"
        '
        'LJWebsite
        '
        Me.LJWebsite.LinkColor = System.Drawing.Color.DarkKhaki
        Me.LJWebsite.Location = New System.Drawing.Point(24, 80)
        Me.LJWebsite.Name = "LJWebsite"
        Me.LJWebsite.Size = New System.Drawing.Size(328, 40)
        Me.LJWebsite.TabIndex = 13
        Me.LJWebsite.TabStop = True
        Me.LJWebsite.Text = "LJWebsite"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.OldLace
        Me.Panel1.Controls.Add(Me.link2ChangeLog)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.IgnoreThisVersion)
        Me.Panel1.Controls.Add(Me.lblVersion)
        Me.Panel1.Controls.Add(Me.LJWebsite)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Ignore4TheMoment)
        Me.Panel1.Location = New System.Drawing.Point(40, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(376, 264)
        Me.Panel1.TabIndex = 14
        '
        'IgnoreThisVersion
        '
        Me.IgnoreThisVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IgnoreThisVersion.ForeColor = System.Drawing.Color.DarkKhaki
        Me.IgnoreThisVersion.Location = New System.Drawing.Point(24, 224)
        Me.IgnoreThisVersion.Name = "IgnoreThisVersion"
        Me.IgnoreThisVersion.Size = New System.Drawing.Size(328, 24)
        Me.IgnoreThisVersion.TabIndex = 15
        Me.IgnoreThisVersion.Text = "Please do not ask me again for this version"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(24, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 24)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "What's new?"
        '
        'link2ChangeLog
        '
        Me.link2ChangeLog.LinkColor = System.Drawing.Color.DarkKhaki
        Me.link2ChangeLog.Location = New System.Drawing.Point(104, 128)
        Me.link2ChangeLog.Name = "link2ChangeLog"
        Me.link2ChangeLog.Size = New System.Drawing.Size(248, 24)
        Me.link2ChangeLog.TabIndex = 17
        Me.link2ChangeLog.TabStop = True
        Me.link2ChangeLog.Text = "See online Change Log"
        '
        'NewVersionAvailable
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(464, 342)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "NewVersionAvailable"
        Me.Text = "New Version Available"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
