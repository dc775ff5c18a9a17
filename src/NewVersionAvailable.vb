''' <summary>
''' Tells the user that version MoreRecentVersion is available and returns Ignore or Abort as the
''' dialog result. Ignoring with the checkbox ticked appends that version to the DoNotAskMeAgain
''' file. The links open the package web page and change log through the shell.
''' </summary>
Public Class NewVersionAvailable
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region


    Private Sub Ignore4TheMoment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ignore4TheMoment.Click
        If IgnoreThisVersion.Checked Then
            ' File number 1 is hard-coded, and Append mode creates the file if needed, so each
            ' ignored version goes on its own line.
            FileOpen(1, Outfile.DoNotAskMeAgain, OpenMode.Append)
            PrintLine(1, MoreRecentVersion)
            FileClose(1)
        End If
        ' Ignore is returned whether or not the version was recorded, while Close returns Abort,
        ' which lets the caller tell the two buttons apart.
        DialogResult = DialogResult.Ignore
    End Sub

    Private Sub NewVersionAvailable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = "Version " & MoreRecentVersion & " of " & Pkg.name
        LJWebsite.Text = Pkg.webpage
    End Sub

    Private Sub LJWebsite_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LJWebsite.LinkClicked
        ' Process.Start hands the address to the system's default handler.
        System.Diagnostics.Process.Start(Pkg.webpage)
    End Sub

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        DialogResult = DialogResult.Abort
    End Sub

    Private Sub link2ChangeLog_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link2ChangeLog.LinkClicked
        System.Diagnostics.Process.Start(Pkg.ChangeLog)
    End Sub

End Class
