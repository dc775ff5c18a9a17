<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScriptsList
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

    Friend WithEvents ScriptsListBox As System.Windows.Forms.ListBox
    Friend WithEvents SelectAll As System.Windows.Forms.Button
    Friend WithEvents Delete As System.Windows.Forms.Button
    Friend WithEvents Run As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents View As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewInstructions As System.Windows.Forms.MenuItem
    Friend WithEvents DeleteAfterSubmission As System.Windows.Forms.CheckBox
    Friend WithEvents Sort As System.Windows.Forms.Button
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSortByEntryDate As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSortAlphabetically As System.Windows.Forms.MenuItem
    Friend WithEvents mscripts As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents panel As System.Windows.Forms.Panel
    Friend WithEvents lblLargerView As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ScriptsList))
        Me.ScriptsListBox = New System.Windows.Forms.ListBox
        Me.SelectAll = New System.Windows.Forms.Button
        Me.Delete = New System.Windows.Forms.Button
        Me.Run = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.View = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuSortByEntryDate = New System.Windows.Forms.MenuItem
        Me.mnuSortAlphabetically = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ViewInstructions = New System.Windows.Forms.MenuItem
        Me.DeleteAfterSubmission = New System.Windows.Forms.CheckBox
        Me.Sort = New System.Windows.Forms.Button
        Me.mscripts = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.panel = New System.Windows.Forms.Panel
        Me.lblLargerView = New System.Windows.Forms.Label
        Me.panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ScriptsListBox
        '
        Me.ScriptsListBox.HorizontalScrollbar = True
        Me.ScriptsListBox.Location = New System.Drawing.Point(56, 96)
        Me.ScriptsListBox.Name = "ScriptsListBox"
        Me.ScriptsListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ScriptsListBox.Size = New System.Drawing.Size(160, 277)
        Me.ScriptsListBox.TabIndex = 0
        '
        'SelectAll
        '
        Me.SelectAll.BackColor = System.Drawing.Color.DarkKhaki
        Me.SelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectAll.Location = New System.Drawing.Point(48, 376)
        Me.SelectAll.Name = "SelectAll"
        Me.SelectAll.Size = New System.Drawing.Size(160, 24)
        Me.SelectAll.TabIndex = 1
        Me.SelectAll.Text = "Select all"
        '
        'Delete
        '
        Me.Delete.BackColor = System.Drawing.Color.DarkKhaki
        Me.Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Delete.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Delete.Location = New System.Drawing.Point(232, 344)
        Me.Delete.Name = "Delete"
        Me.Delete.Size = New System.Drawing.Size(96, 32)
        Me.Delete.TabIndex = 2
        Me.Delete.Text = "Delete >>"
        '
        'Run
        '
        Me.Run.BackColor = System.Drawing.Color.DarkKhaki
        Me.Run.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Run.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Run.Location = New System.Drawing.Point(232, 96)
        Me.Run.Name = "Run"
        Me.Run.Size = New System.Drawing.Size(96, 32)
        Me.Run.TabIndex = 3
        Me.Run.Text = "Run >>"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 40)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Please pick from the list below a series of scripts to run or delete"
        '
        'View
        '
        Me.View.BackColor = System.Drawing.Color.DarkKhaki
        Me.View.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.View.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.View.Location = New System.Drawing.Point(232, 304)
        Me.View.Name = "View"
        Me.View.Size = New System.Drawing.Size(96, 32)
        Me.View.TabIndex = 5
        Me.View.Text = "View >>"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem1})
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSortByEntryDate, Me.mnuSortAlphabetically})
        Me.MenuItem2.Text = "Sort"
        '
        'mnuSortByEntryDate
        '
        Me.mnuSortByEntryDate.Checked = True
        Me.mnuSortByEntryDate.Index = 0
        Me.mnuSortByEntryDate.Text = "by date of entry"
        '
        'mnuSortAlphabetically
        '
        Me.mnuSortAlphabetically.Index = 1
        Me.mnuSortAlphabetically.Text = "in alphabetical order"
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
        'DeleteAfterSubmission
        '
        Me.DeleteAfterSubmission.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DeleteAfterSubmission.Location = New System.Drawing.Point(232, 128)
        Me.DeleteAfterSubmission.Name = "DeleteAfterSubmission"
        Me.DeleteAfterSubmission.Size = New System.Drawing.Size(104, 32)
        Me.DeleteAfterSubmission.TabIndex = 6
        Me.DeleteAfterSubmission.Text = "Delete script(s) after completion"
        Me.DeleteAfterSubmission.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'Sort
        '
        Me.Sort.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Sort.Font = New System.Drawing.Font("Wingdings", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Sort.Location = New System.Drawing.Point(24, 96)
        Me.Sort.Name = "Sort"
        Me.Sort.Size = New System.Drawing.Size(24, 280)
        Me.Sort.TabIndex = 7
        Me.Sort.Text = "ô"
        '
        'mscripts
        '
        Me.mscripts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mscripts.Location = New System.Drawing.Point(104, 80)
        Me.mscripts.Name = "mscripts"
        Me.mscripts.Size = New System.Drawing.Size(104, 16)
        Me.mscripts.TabIndex = 8
        Me.mscripts.Text = "#scripts"
        Me.mscripts.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'panel
        '
        Me.panel.BackColor = System.Drawing.Color.OldLace
        Me.panel.Controls.Add(Me.lblLargerView)
        Me.panel.Controls.Add(Me.Sort)
        Me.panel.Controls.Add(Me.Run)
        Me.panel.Controls.Add(Me.ScriptsListBox)
        Me.panel.Controls.Add(Me.DeleteAfterSubmission)
        Me.panel.Controls.Add(Me.Label1)
        Me.panel.Controls.Add(Me.SelectAll)
        Me.panel.Controls.Add(Me.View)
        Me.panel.Controls.Add(Me.Delete)
        Me.panel.Controls.Add(Me.mscripts)
        Me.panel.ForeColor = System.Drawing.Color.Navy
        Me.panel.Location = New System.Drawing.Point(40, 32)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(352, 440)
        Me.panel.TabIndex = 9
        '
        'lblLargerView
        '
        Me.lblLargerView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLargerView.ForeColor = System.Drawing.Color.Navy
        Me.lblLargerView.Location = New System.Drawing.Point(256, 400)
        Me.lblLargerView.Name = "lblLargerView"
        Me.lblLargerView.Size = New System.Drawing.Size(80, 24)
        Me.lblLargerView.TabIndex = 9
        Me.lblLargerView.Text = "Larger view"
        Me.lblLargerView.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'ScriptsList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(432, 569)
        Me.Controls.Add(Me.panel)
        Me.Menu = Me.MainMenu1
        Me.Name = "ScriptsList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scripts List"
        Me.panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
