' Dialog for technical settings: sample-size search values (n0, initial step, maximum size, search
' method) and MCMC values (XSize, gibbs, burn-in). Load copies the current Problem values into the
' boxes on the first showing only. When userSelection is not SSizeDetermination, Load also hides
' the sample-size groups and shrinks the layout. Compute checks only the visible boxes, stops at
' the first bad one and reports it. If all pass, it normalises the text, writes every value back
' into Problem and returns DialogResult.OK.
Partial Public Class TechSSize
    Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
	End Sub

    Dim WidthIncrement As Integer = 296
    ''' <summary>
    ''' Stays True until the first Load. Later loads skip the copy from Problem, so the boxes keep
    ''' whatever text they last held.
    ''' </summary>
    Public FirstLoad As Boolean = True
	Private Sub Compute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Compute.Click
		Const nFields As Integer = 6
		Dim i, n, m As Integer
		Dim Msg As String = String.Empty
		' These three arrays run in parallel by index: the box text, the label shown in error
		' messages, and whether zero is allowed.
		Dim NonNegative(nFields - 1) As Boolean
        Dim Fields(nFields - 1) As String
        Dim NamesInErrorMessage(nFields - 1) As String
        Dim AmbiguousValues As Boolean = False

        Fields(0) = n0.Text : NamesInErrorMessage(0) = lbln0.Text : NonNegative(0) = True
        Fields(1) = InitialStep.Text : NamesInErrorMessage(1) = lblInitialStep.Text : NonNegative(1) = False
        Fields(2) = maxss.Text : NonNegative(2) = False : NamesInErrorMessage(2) = lblmaxss.Text
        Fields(3) = XSize.Text : NonNegative(3) = False : NamesInErrorMessage(3) = lblxsize.Text
        Fields(4) = gibbs.Text : NonNegative(4) = False : NamesInErrorMessage(4) = lblgibbs.Text
        Fields(5) = BurnIn.Text : NonNegative(5) = True : NamesInErrorMessage(5) = Me.lblBurnIn.Text
        If Not DefinedStr(Msg) Then
            ' Indices 0 to 2 (n0, InitialStep, maxss) sit in SSBox. When it is hidden, checking
            ' starts at 3, so only XSize, gibbs and BurnIn are validated.
            n = IIf(SSBox.Visible, 0, 3)
            For i = n To nFields - 1
                If Not DefinedStr(Fields(i)) Then
                    Msg = NamesInErrorMessage(i) + " must not be left empty."
                ElseIf IsNumeric(Fields(i)) Then
                    ' A text flagged here is marked ambiguous and not converted. The loop goes on,
                    ' because Msg stays empty.
                    If ForbiddenDecimalCharacter(Fields(i), "") Then
                        AmbiguousValues = True
                    Else
                        m = CInt(Fields(i))
                        If Not IsIntegerStr(Fields(i)) Then
                            Msg = NamesInErrorMessage(i) + " must be an integer."
                        ElseIf NonNegative(i) And m < 0 Then
                            Msg = NamesInErrorMessage(i) + " must be a non-negative integer."
                        ElseIf (Not NonNegative(i)) And m <= 0 Then
                            Msg = NamesInErrorMessage(i) + " must be a positive integer."
                        End If
                    End If
                Else
                    Msg = NamesInErrorMessage(i) + " must be numeric."
                End If
                ' Stopping at the first error means only one message is ever shown.
                If DefinedStr(Msg) Then Exit For
            Next
        End If
		' The ambiguity warning is shown instead of any validation error, and nothing is saved.
		If AmbiguousValues Then
            MsgBox(AnyCommaInNumericEntryMsg4Integers, MsgBoxStyle.Exclamation, "Ambiguous values")
        ElseIf Not DefinedStr(Msg) Then
            If SSBox.Visible Then
                ' The text is rewritten in plain integer form, such as " 007" becoming "7". Hidden
                ' boxes are skipped because they were never validated.
                n0.Text = CInt(n0.Text).ToString
                InitialStep.Text = CInt(InitialStep.Text).ToString
                maxss.Text = CInt(maxss.Text).ToString
            End If
            XSize.Text = CInt(XSize.Text).ToString
            gibbs.Text = CInt(gibbs.Text).ToString
            BurnIn.Text = CInt(BurnIn.Text).ToString

            ' Hidden boxes are still copied into Problem with their existing text.
            Problem.BurnIn = BurnIn.Text
            Problem.gibbs = gibbs.Text
            Problem.InitialStep = InitialStep.Text
            Problem.MaxSSize = maxss.Text
            Problem.BisectionalSearch = Bisectional.Checked
            Problem.n0 = n0.Text
            Problem.SaveTechAsDefault = SaveAsDefault.Checked
            Problem.XSize = XSize.Text

            DialogResult = DialogResult.OK
        Else
            MsgBox(Msg, MsgBoxStyle.Critical, "Invalid value")
        End If
	End Sub

    Private Sub TechSSize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If FirstLoad Then
            BurnIn.Text = Problem.BurnIn
            gibbs.Text = Problem.gibbs
            InitialStep.Text = Problem.InitialStep
            maxss.Text = Problem.MaxSSize
            n0.Text = Problem.n0
            XSize.Text = Problem.XSize
            Bisectional.Checked = Problem.BisectionalSearch
            ModelBased.Checked = Not Bisectional.Checked
            FirstLoad = False
        End If
        If userSelection <> PgmOption.SSizeDetermination Then
            SSBox.Visible = False
            SearchBox.Visible = False
            MCMCBox.Location = New System.Drawing.Point(24, 24)
            SaveAsDefault.Location = New System.Drawing.Point(24, 176)
            panel.Size = New System.Drawing.Size(panel.Width, 232)
            Me.Size = New System.Drawing.Size(416, 472)
        End If
        ' Compute is placed 32 pixels below the panel's bottom edge, measured after any shrinking
        ' above.
        Compute.Location = New System.Drawing.Point(200, panel.Location.Y + panel.Height + 32)
        If ReviewingParms Then Compute.Text = "Back to problem description reviewal >>"
    End Sub

    Private Sub ViewInstructions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewInstructions.Click
        Call Process.Start(InstructionsManual)
    End Sub
End Class
