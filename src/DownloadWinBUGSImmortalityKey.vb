''' <summary>
''' Action 8: WinBUGS 1.4 needs its free immortality key installed; the link opens the web page
''' that serves it.
''' </summary>
Public Class DownloadWinBUGSImmortalityKey

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub link2key_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link2key.LinkClicked
        System.Diagnostics.Process.Start(link2key.Text)
    End Sub

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        DialogResult = DialogResult.OK
    End Sub

End Class
