Partial Class Moments2Parms
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Clear As System.Windows.Forms.Button
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents mu As System.Windows.Forms.TextBox
    Friend WithEvents sigma As System.Windows.Forms.TextBox
    Friend WithEvents parmLabel As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewInstructions As System.Windows.Forms.MenuItem
    Friend WithEvents lblClear As System.Windows.Forms.Label
    Friend WithEvents panel As System.Windows.Forms.Panel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Moments2Parms))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.parmLabel = New System.Windows.Forms.Label()
        Me.mu = New System.Windows.Forms.TextBox()
        Me.sigma = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblClear = New System.Windows.Forms.Label()
        Me.Clear = New System.Windows.Forms.Button()
        Me.Ok = New System.Windows.Forms.Button()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.ViewInstructions = New System.Windows.Forms.MenuItem()
        Me.panel = New System.Windows.Forms.Panel()
        Me.panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter moments of prior beta distributions for"
        '
        'parmLabel
        '
        Me.parmLabel.ForeColor = System.Drawing.Color.DarkGreen
        Me.parmLabel.Location = New System.Drawing.Point(24, 40)
        Me.parmLabel.Name = "parmLabel"
        Me.parmLabel.Size = New System.Drawing.Size(216, 24)
        Me.parmLabel.TabIndex = 1
        '
        'mu
        '
        Me.mu.Location = New System.Drawing.Point(32, 104)
        Me.mu.Name = "mu"
        Me.mu.Size = New System.Drawing.Size(104, 20)
        Me.mu.TabIndex = 1
        Me.mu.Text = ""
        '
        'sigma
        '
        Me.sigma.Location = New System.Drawing.Point(160, 104)
        Me.sigma.Name = "sigma"
        Me.sigma.Size = New System.Drawing.Size(104, 20)
        Me.sigma.TabIndex = 2
        Me.sigma.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "mean"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(152, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "s.d."
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label5.Location = New System.Drawing.Point(80, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "m"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label6.Location = New System.Drawing.Point(240, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 16)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "s"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblClear
        '
        Me.lblClear.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblClear.Location = New System.Drawing.Point(24, 144)
        Me.lblClear.Name = "lblClear"
        Me.lblClear.Size = New System.Drawing.Size(328, 32)
        Me.lblClear.TabIndex = 8
        Me.lblClear.Text = "(leave cells empty to return to previous form with values unchanged)"
        Me.lblClear.Visible = False
        '
        'Clear
        '
        Me.Clear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Clear.Location = New System.Drawing.Point(280, 104)
        Me.Clear.Name = "Clear"
        Me.Clear.Size = New System.Drawing.Size(104, 24)
        Me.Clear.TabIndex = 9
        Me.Clear.TabStop = False
        Me.Clear.Text = "Clear"
        Me.Clear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.DarkKhaki
        Me.Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(376, 272)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(152, 56)
        Me.Ok.TabIndex = 3
        Me.Ok.Text = "Ok >>"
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
        Me.panel.Controls.Add(Me.Label6)
        Me.panel.Controls.Add(Me.Label5)
        Me.panel.Controls.Add(Me.Label4)
        Me.panel.Controls.Add(Me.Label3)
        Me.panel.Controls.Add(Me.sigma)
        Me.panel.Controls.Add(Me.mu)
        Me.panel.Controls.Add(Me.parmLabel)
        Me.panel.Controls.Add(Me.Label1)
        Me.panel.Controls.Add(Me.Clear)
        Me.panel.Controls.Add(Me.lblClear)
        Me.panel.ForeColor = System.Drawing.Color.Navy
        Me.panel.Location = New System.Drawing.Point(40, 32)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(488, 216)
        Me.panel.TabIndex = 10
        '
        'Moments2Parms
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(568, 393)
        Me.ControlBox = False
        Me.Controls.Add(Me.panel)
        Me.Controls.Add(Me.Ok)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Menu = Me.MainMenu1
        Me.Name = "Moments2Parms"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computing beta distribution parameters from its moments "
        Me.panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
