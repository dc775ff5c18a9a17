''' <summary>
''' A Windows Forms dialog that shows the current problem settings on three tabbed panels and lets
''' the user either change one of them or go on to the run. Load fills the labels from the shared
''' Problem object and switches them between sample-size search mode and fixed-sample-size mode.
''' Each change button stores a change code in changeparm and closes with OK, while the run and
''' register buttons first require an output file and then copy the checkbox states into Problem.
''' Load resets changeparm to -1, so a caller that gets OK with -1 knows no change button was
''' pressed.
''' </summary>
Public Class ReviewParms
    Inherits System.Windows.Forms.Form
    Public FirstLoad As Boolean = True

    ''' <summary>
    ''' Holds the change code chosen by the last button, or -1 as set on each load.
    ''' </summary>
    Public changeparm As Integer
    ''' <summary>
    ''' Index into MyPanel and MyLabel of the panel now shown; it starts at 0 to match panel 0,
    ''' which Load brings to the front.
    ''' </summary>
    Public SelectedPanel As Integer = 0
    Public MyPanel(2) As Panel
    Public MyLabel(2) As Label

    Private Sub g_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles g.Click
        ' Each change handler follows the same pattern: record which setting to edit, then close
        ' with OK so the caller can reopen the matching editor.
        changeparm = change.gvalues
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnRunNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRunNow.Click
        ' Running needs an output file, so the checkbox states are copied into Problem only when
        ' the dialog is actually leaving.
        If Problem.Outfile <> String.Empty Then
            Problem.MinPromptWhenDone = minimized.Checked
            Problem.SaveODC = SaveODC4MySSizes.Checked
            Me.DialogResult = DialogResult.OK
        Else
            MsgBox("Select Output File location through top-left menu", MsgBoxStyle.Information, "Output file location")
        End If

    End Sub

    Private Sub ReviewParms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CriterionName As String = String.Empty
        ' Reset on every load, not just the first, so a code left over from an earlier showing is
        ' never read again.
        changeparm = -1
        ' The panel and label arrays are filled once per instance, so the tab that is selected
        ' survives when the form is shown again.
        If FirstLoad Then
            FirstLoad = False
            MyPanel(0) = panelPriorDistrns
            MyPanel(1) = panelSSize
            MyPanel(2) = panelTechnicalSettings

            MyLabel(0) = lbl0
            MyLabel(1) = lbl1
            MyLabel(2) = lbl2

            MyPanel(0).BringToFront()
        End If

        glist.Text = Problem.gList
        nlist.Text = Problem.NList

        ' Index 1 holds the case group and index 0 the control group, both in the prevalence and
        ' in the surrogate arrays.
        lblCases.Text = VerbatimBetaParms(Problem.prev.pop(1).DefinedThroughMoments, Problem.prev.pop(1).alpha, Problem.prev.pop(1).beta, Problem.prev.pop(1).mu, Problem.prev.pop(1).sigma)
        lblControls.Text = VerbatimBetaParms(Problem.prev.pop(0).DefinedThroughMoments, Problem.prev.pop(0).alpha, Problem.prev.pop(0).beta, Problem.prev.pop(0).mu, Problem.prev.pop(0).sigma)

        lblSensInCases.Text = VerbatimBetaParms(Problem.Surrogate(1).sens.DefinedThroughMoments, Problem.Surrogate(1).sens.alpha, Problem.Surrogate(1).sens.beta, Problem.Surrogate(1).sens.mu, Problem.Surrogate(1).sens.sigma)
        lblSpecInCases.Text = VerbatimBetaParms(Problem.Surrogate(1).spec.DefinedThroughMoments, Problem.Surrogate(1).spec.alpha, Problem.Surrogate(1).spec.beta, Problem.Surrogate(1).spec.mu, Problem.Surrogate(1).spec.sigma)

        ' The minimized checkbox is restored from Problem only when an existing problem is being
        ' revisited; otherwise it keeps its designer value.
        If RevisitingProblem Then Me.minimized.Checked = Problem.MinPromptWhenDone

        ' When both groups share sensitivity and specificity, the control rows are blanked and
        ' hidden, and the shared-values label takes their place.
        lblBetaSensInControls.Visible = Not (Problem.SameSensSpecInBothGroups)
        lblBetaSpecInControls.Visible = Not (Problem.SameSensSpecInBothGroups)

        If Problem.SameSensSpecInBothGroups Then
            lblSensInControls.Text = String.Empty
            lblSpecInControls.Text = String.Empty
        Else
            lblSensInControls.Text = VerbatimBetaParms(Problem.Surrogate(0).sens.DefinedThroughMoments, Problem.Surrogate(0).sens.alpha, Problem.Surrogate(0).sens.beta, Problem.Surrogate(0).sens.mu, Problem.Surrogate(0).sens.sigma)
            lblSpecInControls.Text = VerbatimBetaParms(Problem.Surrogate(0).spec.DefinedThroughMoments, Problem.Surrogate(0).spec.alpha, Problem.Surrogate(0).spec.beta, Problem.Surrogate(0).spec.mu, Problem.Surrogate(0).spec.sigma)
        End If
        lblSameSensSpecInBothGroups.Visible = Problem.SameSensSpecInBothGroups
        ' The shared-values note is moved to where the hidden control-sensitivity label sits, so
        ' no gap is left in the layout.
        If Problem.SameSensSpecInBothGroups Then lblSameSensSpecInBothGroups.Location = New System.Drawing.Point(lblBetaSensInControls.Location.X, lblBetaSensInControls.Location.Y)

        ' For each criterion, lblhpdf holds the fixed quantity and lblhpde the targeted one.
        ' Coverage criteria fix the length, and length criteria fix the coverage. An unlisted
        ' criterion leaves CriterionName empty, so the heading reads " criterion" and both labels
        ' keep their old text.
        If userSelection = PgmOption.SSizeDetermination Then
            Select Case Problem.SSizeCriterion
                Case "ACC"
                    CriterionName = "Average coverage"
                    lblhpdf.Text = "HPD fixed length: " & Problem.HPDLen
                    lblhpde.Text = "HPD average coverage: " & Problem.HPDCovg
                Case "ALC"
                    CriterionName = "Average length"
                    lblhpde.Text = "HPD average length: " & Problem.HPDLen
                    lblhpdf.Text = "HPD fixed coverage: " & Problem.HPDCovg
                Case "MWOC"
                    CriterionName = "Modified worst outcome"
                    ' The percentage is cut to its first four characters; for example HPDGamma
                    ' 0.125 gives 12.5, shown as "12.5%-worst HPD length".
                    lblhpde.Text = RTrim(Mid(100 * Problem.HPDGamma, 1, 4)) & "%-worst HPD length: " & Problem.HPDLen
                    lblhpdf.Text = "HPD fixed coverage: " & Problem.HPDCovg
                Case "MLC"
                    CriterionName = "Median length"
                    lblhpde.Text = "HPD median length: " & Problem.HPDLen
                    lblhpdf.Text = "HPD fixed coverage: " & Problem.HPDCovg
                Case "MCC"
                    CriterionName = "Median coverage"
                    lblhpdf.Text = "HPD fixed length: " & Problem.HPDLen
                    lblhpde.Text = "HPD median coverage: " & Problem.HPDCovg

                Case "UPPACC"
                    CriterionName = "UPP Average coverage"
                    lblhpdf.Text = "HPD fixed length: " & Problem.HPDLen
                    lblhpde.Text = "HPD average coverage: " & Problem.HPDCovg
                Case "UPPALC"
                    CriterionName = "UPP Average length"
                    lblhpde.Text = "HPD average length: " & Problem.HPDLen
                    lblhpdf.Text = "HPD fixed coverage: " & Problem.HPDCovg
                Case "UPPMWOC"
                    CriterionName = "UPP Modified worst outcome"
                    lblhpde.Text = RTrim(Mid(100 * Problem.HPDGamma, 1, 4)) & "%-worst HPD length: " & Problem.HPDLen
                    lblhpdf.Text = "HPD fixed coverage: " & Problem.HPDCovg
                Case "UPPMLC"
                    CriterionName = "UPP Median length"
                    lblhpde.Text = "HPD median length: " & Problem.HPDLen
                    lblhpdf.Text = "HPD fixed coverage: " & Problem.HPDCovg
                Case "UPPMCC"
                    CriterionName = "UPP Median coverage"
                    lblhpdf.Text = "HPD fixed length: " & Problem.HPDLen
                    lblhpde.Text = "HPD median coverage: " & Problem.HPDCovg
            End Select
            lblhpdwhat.Text = CriterionName & " criterion"
        ElseIf userSelection = PgmOption.MySSizes Then
            lbl1.Text = "Sample Sizes and Outcome"
            lblhpdwhat.Text = "Estimate " & Outcome
            ' In fixed-size mode only one HPD quantity is fixed, chosen by CovgIsFixed, and the
            ' targeted-quantity label is hidden.
            lblhpdf.Text = IIf(CovgIsFixed, "HPD fixed coverage: " & Problem.HPDCovg, "HPD fixed length: " & Problem.HPDLen)
            lblhpde.Visible = False
            ' The plural suffix is added only when nGivenN is above zero, so nGivenN 0 gives
            ' "Sample size to be run (# of cases)".
            Dim s As String = IIf(Problem.nGivenN > 0, "s", String.Empty)

            nlabel.Text = "Sample size" & s & " to be run (# of cases)"
        End If


        ' Search mode shows the starting size, step and maximum and hides the sample-size list
        ' controls; fixed-size mode does the reverse.
        If userSelection = PgmOption.SSizeDetermination Then
            lblSearchAlgorithm.Visible = True
            lblN0.Text = "Initial sample size: " & Problem.n0
            lblStep0.Text = "Initial step: " & Problem.InitialStep
            lblMaxSS.Text = "Maximum feasible sample size: " & Problem.MaxSSize
            lblN0.Visible = True
            lblStep0.Visible = True
            lblMaxSS.Visible = True
            nbutton.Visible = False
            nlabel.Visible = False
            nlist.Visible = False
            btnRunNow.Text = "Proceed to sample size calculation >>"
        Else
            lblSearchAlgorithm.Visible = False
            lblN0.Visible = False
            lblStep0.Visible = False
            lblMaxSS.Visible = False
            nbutton.Visible = True
            nlabel.Visible = True
            nlist.Visible = True
            ' The ODC checkbox is set up only when nGivenN is above zero, and its wording depends
            ' on whether any g value is selected.
            If Problem.nGivenN > 0 Then
                SaveODC4MySSizes.Visible = True
                SaveODC4MySSizes.Text = IIf(Problem.nSelectedg = 0, "Save WinBUGS ODC for each sample size", "Save WinBUGS ODC for each sample size and each g")
                SaveODC4MySSizes.Checked = Problem.SaveODC
            End If
            btnRunNow.Text = "Proceed to HPD calculation >>"


            ' In fixed-size mode the technical-settings change button is resized to 72 by 40.
            TechChange.Size = New System.Drawing.Size(72, 40)
        End If

        lblGibbs.Text = "Monitor " & Problem.gibbs & " iterations after a burn-in of " & Problem.BurnIn & " iterations"
        lblXSize.Text = "Preposterior sample size: " & Problem.XSize
        If userSelection = PgmOption.SSizeDetermination Then
            lblSearchAlgorithm.Text = IIf(Problem.BisectionalSearch, "Bisectional search algorithm", "Model-based search algorithm")
        Else
            lblSearchAlgorithm.Visible = False
        End If


    End Sub

    Private Sub crit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles crit.Click
        ' The same button edits the criterion in search mode and the sample-size list in
        ' fixed-size mode.
        changeparm = IIf(userSelection = PgmOption.SSizeDetermination, change.Criterion, change.MySampleSizes)
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub PrevInCasesChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrevInCasesChange.Click
        changeparm = change.exposurePrevInCases
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub PrevInControlsChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrevInControlsChange.Click
        changeparm = change.exposurePrevInControls
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub SurrogateInCasesChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SurrogateInCasesChange.Click
        changeparm = change.SurrogateInCases
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Formats a beta distribution either by its a and b parameters or by its mean and standard
    ''' deviation, whichever defined it. The string arguments are converted to Double and rounded to
    ''' four decimals, so a="2.345678" and b="3" give "(a=2.3457, b=3)".
    ''' </summary>
    Private Function VerbatimBetaParms(ByVal DefinedThroughMoments As Boolean, ByVal a As String, ByVal b As String, ByVal m As String, ByVal s As String) As String
        Dim MAXDIGITS As Integer = 4
        Dim alpha, beta As Double
        Dim mu, sigma As Double
        If Not DefinedThroughMoments Then
            alpha = a : beta = b
            Return "(a=" & Math.Round(alpha, MAXDIGITS) & ", b=" & Math.Round(beta, MAXDIGITS) & ")"
        Else
            mu = m : sigma = s
            Return "(m=" & Math.Round(mu, MAXDIGITS) & ", s=" & Math.Round(sigma, MAXDIGITS) & ")"
        End If
    End Function


    Private Sub TechChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TechChange.Click
        changeparm = change.TechSSize
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Register.Click
        Dim ProblemLabelDialog As New ProblemLabel
        ' Registering writes to the output file too, so it is refused until a location has been
        ' chosen.
        If Not DefinedStr(Problem.Outfile) Then
            MsgBox("Please first select Output File location through top-left menu", MsgBoxStyle.Information, "Output File location")
            Exit Sub
        End If
        ' The review form is hidden while the label dialog is open and shown again afterwards,
        ' whatever the label dialog returns.
        Me.Hide()
        ProblemLabelDialog.ShowDialog()
        Me.Show()
        ' Like btnRunNow, this stores the checkbox states and closes with OK. It also keeps the
        ' entered label in ScriptLabel and sets RunNow to False, so the caller can tell a
        ' registered problem from an immediate run.
        If ProblemLabelDialog.DialogResult = DialogResult.OK Then
            ScriptLabel = ProblemLabelDialog.ThisProblemLabel
            Problem.MinPromptWhenDone = minimized.Checked
            Problem.SaveODC = SaveODC4MySSizes.Checked
            RunNow = False
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' The same handler serves the menu item and both output-file labels.
    ''' </summary>
    Private Sub SaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAs.Click, lbloutfile.Click, lblOutput.Click
        SaveFileDialog1.Filter = "SELLENOR Output File (*.html)|*.html"
        Me.Hide()
        SaveFileDialog1.ShowDialog()
        ' Cancelling leaves FileName empty, so the run and register buttons stay as they were. The
        ' chosen name is passed through ForcedHtmlExtension with "html" before it is stored.
        If SaveFileDialog1.FileName <> String.Empty Then
            Problem.Outfile = ForcedHtmlExtension(SaveFileDialog1.FileName, "html")
            lbloutfile.Text = Problem.Outfile
            btnRunNow.Enabled = True
            Register.Enabled = True
            ' Hiding this panel uncovers the run and register buttons, which are now enabled.
            panelDisabledButtons.Visible = False
        End If
        Me.Show()
    End Sub

    Private Sub nbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nbutton.Click
        changeparm = change.Nvalues
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub ViewInstructions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewInstructions.Click
        ' Opens InstructionsManual through the shell, which starts whatever program is registered
        ' for it.
        System.Diagnostics.Process.Start(InstructionsManual)
    End Sub

    Private Sub SurrogateInControlsChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SurrogateInControlsChange.Click
        changeparm = change.SurrogateInControls
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub lbl0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl0.Click
        SelectPanel(0)
    End Sub
    Private Sub lbl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl1.Click
        SelectPanel(1)
    End Sub
    Private Sub lbl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl2.Click
        SelectPanel(2)
    End Sub
    ''' <summary>
    ''' Switches the visible panel and the highlighted tab label. Clicking the tab already selected
    ''' does nothing. The old label gets navy text on the main panel colour and the new one gets
    ''' white text on the reviewal panel colour.
    ''' </summary>
    Private Sub SelectPanel(ByVal NewSelectedPanel As Integer)
        If NewSelectedPanel = SelectedPanel Then Exit Sub
        MyPanel(SelectedPanel).Visible = False
        MyLabel(SelectedPanel).ForeColor = Color.Navy
        MyLabel(SelectedPanel).BackColor = panelMain.BackColor

        SelectedPanel = NewSelectedPanel
        MyPanel(SelectedPanel).Visible = True
        MyLabel(SelectedPanel).ForeColor = Color.White
        MyLabel(SelectedPanel).BackColor = panelReviewal.BackColor
    End Sub
End Class
