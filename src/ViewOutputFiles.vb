Option Strict Off
Option Explicit On
Partial Public Class ViewOutputFiles
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

    ''' <summary>
    ''' Load reads this, so it must be set before the form is shown.
    ''' </summary>
    Public ShowTrap060Msg As Boolean
	
	Private Sub Finished_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Finished.Click
        ' close this window and return to
        ' the Options panel
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

	Private Sub MainOutputFile_LinkClicked(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles MainOutputFile.LinkClicked
        ' The link text itself is the path handed to the shell, so it must hold a complete file
        ' name.
        System.Diagnostics.Process.Start(MainOutputFile.Text)
	End Sub

	Private Sub scatterplot_LinkClicked(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles scatterplot.LinkClicked
        System.Diagnostics.Process.Start(scatterplot.Text)
	End Sub

	Private Sub ViewOutputFiles_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' populate the lables with filenames based on dir & Outfile

        Dim i As Integer 'loop index
        Dim newItem As String

        lblscatterplot.Visible = SELLENOR.AnyScatterPlot
        scatterplot.Visible = SELLENOR.AnyScatterPlot
        lblHist.Visible = SELLENOR.AnyHistogram
        OutcomeHist.Visible = SELLENOR.AnyHistogram

        'odc file name(s)
        If SELLENOR.AnyODC Then
            ' A gCard of 0 means one ratio value, so a single link is shown in place of the list
            ' box. Both sit at the same spot in the panel.
            If SELLENOR.gCard = 0 Then
                Link2ODCFile1.Visible = True
                lblWinBUGSOutputFile1.Visible = True
                Link2ODCFile1.Text = SELLENOR.ODCFile(0)
            Else
                ' multiple files: one for each g
                Me.odcbox.Visible = True
                ' The bound is inclusive, so gCard + 1 entries are listed, and g, ssize and
                ' ODCFile need at least that many elements.
                For i = 0 To SELLENOR.gCard
                    newItem = "g = " & SELLENOR.g(i) & ", n(cases) = " & SELLENOR.ssize(i)
                    gValues.Items.Add(newItem)
                Next
                ' this will trigger the listboxes's SelectedIndexChanged
                ' event that will display the odc file info in the
                ' appropriate boxes
                gValues.SelectedIndex = 0
            End If
        End If
        ' shift location of Finished button to always appear
        ' below the panel and above the optional panel
        Me.Finished.Location = New Point(704, panel.Height + 72)

        If ShowTrap060Msg Then
            panelTrap060.Visible = True
            ' The Trap panel takes the Finished button's row but starts at x = 40 and is 616 wide,
            ' ending at 656, short of the button at 704.
            panelTrap060.Location = New Point(panel.Location.X, Finished.Location.Y)
            lblThisPkg.Text = SELLENOR.Pkg.name
        End If

        ' adjust the form Height to accommodate various combinations
        ' of keys that might be ON.
        Me.Size = New System.Drawing.Size(984, 248 + panel.Height + (IIf(ShowTrap060Msg, 1, 0) * 80))

		If SELLENOR.Problem.MinPromptWhenDone Then
			Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
		End If

    End Sub

	Private Sub OutcomeHist_LinkClicked(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles OutcomeHist.LinkClicked
		System.Diagnostics.Process.Start(OutcomeHist.Text)
	End Sub
	
	Private Sub Link2ODCFile_LinkClicked(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Link2ODCFile.LinkClicked
		System.Diagnostics.Process.Start(Link2ODCFile.Text)
	End Sub

	Private Sub gValues_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles gValues.SelectedIndexChanged
		' Items were added in index order from 0, so SelectedIndex picks the matching g and
		' ODCFile entry.
		lblWinBUGSOutputFile.Text = "WinBUGS output file for g = " & SELLENOR.g(gValues.SelectedIndex)
		Link2ODCFile.Text = SELLENOR.ODCFile(gValues.SelectedIndex)
    End Sub
	
	Private Sub Link2ODCFile1_LinkClicked(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Link2ODCFile1.LinkClicked
		System.Diagnostics.Process.Start(Link2ODCFile1.Text)
	End Sub
End Class
