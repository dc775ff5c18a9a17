''' <summary>
''' Start menu form whose action buttons set the shared userSelection and close the dialog with OK,
''' so the caller reads userSelection to learn which mode to run. On load it enables script running
''' only when scripts exist, shows a notice when a newer version is reported, and writes the current
''' version into the label and title. Resuming reads a chosen HTML output file and closes only if
''' that file passed the check.
''' </summary>
Public Class Menu

    ''' <summary>
    ''' Created once with the menu and reused for every script run, so its state carries between
    ''' openings.
    ''' </summary>
    Public ScriptsList As ScriptsList = New ScriptsList

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub www_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles www.LinkClicked
        Process.Start("http://www.bayes-software.example/epidemiology")
    End Sub

    Private Sub SSize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SSize.Click
        userSelection = PgmOption.SSizeDetermination
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub GivenN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GivenN.Click
        userSelection = PgmOption.MySSizes
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Menu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With nScripts at zero the script button stays disabled.
        RunFromScript.Enabled = (nScripts > 0)
        CheckPackageMoreRecentVersionAvailability(Pkg.name)
        If MoreRecentVersionAvailable Then
            NewVersionAvailable.Text = "Version " & MoreRecentVersion & " of " & Pkg.name & " is now available from our website"
            NewVersionAvailable.Visible = True
        End If
        lblVersion.Text = "version " + Pkg.CurrentVersion
        ' Appends to the designer title, once per load.
        Text += " version " + Pkg.CurrentVersion
    End Sub

    Private Sub ViewInstructions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewInstructions.Click
        System.Diagnostics.Process.Start(InstructionsManual)
    End Sub

    Private Sub ResumeIncomplete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResumeIncomplete.Click
        OpenFileDialog1.Filter = "SELLENOR output file to resume (*.html)|*.html"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim File2Resume As String
            File2Resume = OpenFileDialog1.FileName
            ' The flags tested below are read only after this call, so it must come first.
            ReadPreviousSELLENOROutputFile(File2Resume)
            ' Revisiting restores the earlier choice; otherwise resume mode is picked only for a
            ' valid file, and an invalid file leaves the menu open.
            If RevisitingProblem Then
                userSelection = previousUserSelection
            Else
                If File2ResumeIsOk Then userSelection = PgmOption.ResumePreviousProblem
            End If
            If File2ResumeIsOk Then
                Problem.File2Resume = File2Resume
                DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    Private Sub RunFromScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunFromScript.Click
        ' The menu is hidden while the modal list is shown, then reshown; it closes with OK only
        ' if the list did.
        Hide()
        ScriptsList.ShowDialog()
        Show()
        If ScriptsList.DialogResult = Windows.Forms.DialogResult.OK Then
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub ViewTempDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewTempDir.Click
        ' An empty TmpDir means no location has been set.
        If TmpDir.Length > 0 Then
            MsgBox("Temporary files for " + Pkg.name + " are saved to directory" + vbCrLf + TmpDir, MsgBoxStyle.OkOnly, Pkg.name + " temporary files")
        Else
            MsgBox("Directory location for temporary files storage is not set yet.", MsgBoxStyle.OkOnly, Pkg.name + " temporary files")
        End If
    End Sub

End Class
