''' <summary>
''' A modal message dialog: the caller sets Verdict before showing it, Load reshapes captions and
''' hides buttons to match, and Yes either closes or, after a completed run, asks for a new html
''' path, storing it in outfile and setting Restart. Every way out returns DialogResult.OK, so the
''' caller must check Restart, not the result, to tell a repeat from a dismissal.
''' </summary>
Public Class Msg
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	''' <summary>
	''' Must be set before the form loads; any value other than the three handled actions leaves the
	''' designer layout unchanged.
	''' </summary>
	Public Verdict As Integer
	Public Restart As Boolean = False
	Public outfile As String
	Private Sub Msg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		If Verdict = SELLENOR.Action.resumeComplete Then
			Text = "Completed calculations"
			BottomMsg.Text = "Would you like to repeat these calculations?" & vbCrLf & "(If so, you will" _
			 & " be asked for a new html output file location.)"
		ElseIf Verdict = SELLENOR.Action.resumeTooEarly Then
			Text = "Completed calculations"
			No.Visible = False
			Yes.Text = "Ok >"
		ElseIf Verdict = SELLENOR.Action.resumeInvalid Then
			Text = "Incorrect file"
			SubLabel.Text = "is not recognized as a SELLENOR html output file. Sorry."
			TopLabel.Visible = False
			No.Visible = False
			Yes.Text = "Ok >"
			BottomMsg.Visible = False
		End If
	End Sub
	Private Sub Yes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yes.Click
		If Verdict = SELLENOR.Action.resumeComplete Then
			SaveFileDialog1.Filter = "SELLENOR Output File (*.html)|*.html"
			SaveFileDialog1.ShowDialog()
			' With an empty file name, such as after cancelling, nothing is set and the dialog
			' stays open.
			If SaveFileDialog1.FileName <> String.Empty Then
				outfile = SaveFileDialog1.FileName
				Restart = True
				DialogResult = DialogResult.OK
			End If
		Else
			DialogResult = DialogResult.OK
		End If
	End Sub
	Private Sub File2Resume_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles File2Resume.LinkClicked
		' Opens whatever the label text names with the system's default handler.
		System.Diagnostics.Process.Start(File2Resume.Text)
	End Sub
	Private Sub No_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No.Click
		DialogResult = DialogResult.OK
	End Sub
End Class
