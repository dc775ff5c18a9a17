''' <summary>
''' Action 3: tells the user that the run ended in an error, with links to the log file and,
''' when given, the main output file.
''' </summary>
Public Class ErrorMsg

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub logfile_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles logfile.LinkClicked
        System.Diagnostics.Process.Start(logfile.Text)
    End Sub

    Private Sub MainOutputFile_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles MainOutputFile.LinkClicked
        System.Diagnostics.Process.Start(MainOutputFile.Text)
    End Sub

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        DialogResult = DialogResult.OK
    End Sub

End Class
