' Windows form that collects beta-distribution parameters for the sensitivity and specificity of
' one exposure assessment tool in the group selected by pop. Each pair is either typed directly as
' alpha/beta or derived from mu/sigma moments through the Moments2Parms dialog. On first load it
' restores the group's entry from Problem when a problem is revisited, and reads a file of earlier
' entries into PreviousSurrogate, listing their labels newest first so that picking one copies it
' back into the fields. The sDefinedThroughMoments and cDefinedThroughMoments flags record which
' form each pair took, and NextTest_Click stores that form into Problem.Surrogate(pop) before
' closing with OK.
Imports System.IO

Public Class Surrogate
    ''' <summary>
    ''' Passed on unchanged to the Moments2Parms dialog so it knows which test it is editing.
    ''' </summary>
    Public testno As Integer
    Public what As String
    ''' <summary>
    ''' Per group, the highest PreviousSurrogate record index filled from the file. The list box
    ''' shows record card(pop) at position 0, so a list position maps back to a record as card(pop)
    ''' minus the position.
    ''' </summary>
    Public card(2) As Integer
    ''' <summary>
    ''' Group index for this form; it selects the row of PreviousSurrogate, the element of card and
    ''' Problem.Surrogate, and the file in PreviousSurrogates. Group 0 gets the in-control label and
    ''' is the only group offered the SameSensSpec checkbox.
    ''' </summary>
    Public pop As Integer
    ''' <summary>
    ''' Indexed as (group, record). It is sized once in Surrogate_Load.
    ''' </summary>
    Public PreviousSurrogate(,) As DiagnosticTest
    ''' <summary>
    ''' True when the sensitivity (s) or specificity (c) pair came from mu/sigma moments rather than
    ''' typed alpha/beta. Any edit of an alpha or beta box clears the matching flag.
    ''' </summary>
    Public sDefinedThroughMoments, cDefinedThroughMoments As Boolean
    ''' <summary>
    ''' Moments as text for each pair; they are kept only while the matching flag is True and are
    ''' what gets stored in that case.
    ''' </summary>
    Public SensMu, SensSigma, SpecMu, SpecSigma As String
    ''' <summary>
    ''' Set by the validators when ForbiddenDecimalCharacter rejects a pair, so callers show the
    ''' ambiguous-value message instead of the invalid-value one.
    ''' </summary>
    Public AnyCommaInNumericEntry As Boolean
    ''' <summary>
    ''' Keeps the setup in Surrogate_Load from running more than once for this instance.
    ''' </summary>
    Public FirstLoad As Boolean = True
    ''' <summary>
    ''' Holds the Show and Hide menu items indexed by MyView. PreviousLabelsAction reads both index
    ''' action and 1 - action, so the two MyView values used must be 0 and 1.
    ''' </summary>
    Private menuPreviousLabels(1) As MenuItem
    ''' <summary>
    ''' Becomes True only when the previous-entries file exists; it gates showing the menu while
    ''' parameters are reviewed.
    ''' </summary>
    Private AnyPreviousDistrn As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' One beta parameter pair held as text, either as alpha/beta or as mu/sigma moments;
    ''' DefinedThroughMoments tells which was entered.
    ''' </summary>
    Public Structure BetaParms
        Public alpha As String
        Public beta As String
        Public mu As String
        Public sigma As String
        Public DefinedThroughMoments As Boolean
    End Structure
    ''' <summary>
    ''' One stored tool entry: a label plus the sensitivity and specificity pairs.
    ''' </summary>
    Public Structure DiagnosticTest
        Public sens As BetaParms
        Public spec As BetaParms
        Public label As String
    End Structure

    ''' <summary>
    ''' Accepts the form with OK when both pairs pass ValidatedParms, and otherwise shows the
    ''' message for the reason it failed. Unlike NextTest_Click, it writes nothing into Problem.
    ''' </summary>
    Private Sub Ok_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim AllParmsValid As Boolean
        Dim WarnMsg As String = String.Empty

        AllParmsValid = ValidatedParms(WarnMsg)

        If AllParmsValid Then
            DialogResult = DialogResult.OK
        Else
            If AnyCommaInNumericEntry Then
                MsgBox(AnyCommaInNumericEntryMsg, MsgBoxStyle.Exclamation, "Ambiguous values")
            Else
                MsgBox(WarnMsg + " beta parameters must both be positive.", MsgBoxStyle.Critical, "Invalid values")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the fields on first load, either from Problem for a revisited problem or as blanks,
    ''' and reads the previous-entries file for this group.
    ''' </summary>
    Private Sub Surrogate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim AnEntry As Integer = -1
        Dim DataItems(9) As String
        Dim AnyLine As String

        If FirstLoad Then
            ' Rows cover groups 0 to 2, matching the size of card.
            ReDim PreviousSurrogate(2, max.n.previous)
            FirstLoad = False
            menuPreviousLabels(MyView.Show) = mnuPreviousLabelsShow
            menuPreviousLabels(MyView.Hide) = mnuPreviousLabelsHide
            If pop = 0 Then lblGroup.Text = "in control population"
            SameSensSpec.Visible = (pop = 0)
            ' When a pair was stored as moments, alpha/beta are recomputed from them. Setting the
            ' flag again afterwards keeps it True even if writing the alpha/beta boxes fired their
            ' TextChanged handlers, which clear it.
            If RevisitingProblem Then
                SurrogateLabel.Text = Problem.Surrogate(pop).label

                sDefinedThroughMoments = Problem.Surrogate(pop).sens.DefinedThroughMoments
                If sDefinedThroughMoments Then
                    SensMu = Problem.Surrogate(pop).sens.mu
                    SensSigma = Problem.Surrogate(pop).sens.sigma
                    ComputeBetaParms(SensAlpha.Text, SensBeta.Text, SensMu, SensSigma)
                    sDefinedThroughMoments = True
                Else
                    SensAlpha.Text = Problem.Surrogate(pop).sens.alpha
                    SensBeta.Text = Problem.Surrogate(pop).sens.beta
                End If

                cDefinedThroughMoments = Problem.Surrogate(pop).spec.DefinedThroughMoments
                If cDefinedThroughMoments Then
                    SpecMu = Problem.Surrogate(pop).spec.mu
                    SpecSigma = Problem.Surrogate(pop).spec.sigma
                    ComputeBetaParms(SpecAlpha.Text, SpecBeta.Text, SpecMu, SpecSigma)
                    cDefinedThroughMoments = True
                Else
                    SpecAlpha.Text = Problem.Surrogate(pop).spec.alpha
                    SpecBeta.Text = Problem.Surrogate(pop).spec.beta
                End If
            Else
                SurrogateLabel.Text = String.Empty
                SensAlpha.Text = String.Empty
                SpecAlpha.Text = String.Empty
                SensBeta.Text = String.Empty
                SpecBeta.Text = String.Empty
                sDefinedThroughMoments = False
                cDefinedThroughMoments = False
                SensMu = String.Empty
                SensSigma = String.Empty
                SpecMu = String.Empty
                SpecSigma = String.Empty
            End If
            ' File layout: one leading line that is skipped, then pairs of lines, a label followed
            ' by a delimited data line. The data line holds the sensitivity flag and two values at
            ' items 0 to 2, and the specificity flag and two values at items 3 to 5.
            If File.Exists(PreviousSurrogates(pop)) Then
                PreviousSurrogatesListBox.Items.Clear()
                AnyPreviousDistrn = True
                lblPreviousSurrogates.Visible = True
                PreviousSurrogatesListBox.Visible = True
                FileOpen(5, PreviousSurrogates(pop), OpenMode.Input)
                AnyLine = LineInput(5)
                ' The body runs at least once after the skipped line, so the file is expected to
                ' hold at least one label/data pair.
                Do
                    AnEntry = AnEntry + 1
                    PreviousSurrogate(pop, AnEntry).label = LineInput(5)
                    DataItems = MySplit(LineInput(5))
                    ' An empty first data item marks an unusable record. The Else branch steps
                    ' AnEntry back so that the next pair overwrites the same slot.
                    If DataItems(0).Length > 0 Then
                        ' Inserting at position 0 lists the newest records first. For example,
                        ' with records 0, 1 and 2, card(pop) is 2 and list position 0 shows record
                        ' 2.
                        PreviousSurrogatesListBox.Items.Insert(0, PreviousSurrogate(pop, AnEntry).label)
                        card(pop) = AnEntry

                        ' The text is converted to Boolean by VB's implicit string conversion,
                        ' such as "True" or "False". Text that cannot convert raises an
                        ' InvalidCastException.
                        PreviousSurrogate(pop, AnEntry).sens.DefinedThroughMoments = DataItems(0)

                        ' Only the pair that was saved is read. For moments, alpha/beta are
                        ' derived at once by ComputeBetaParms so each record carries usable
                        ' parameters.
                        If Not PreviousSurrogate(pop, AnEntry).sens.DefinedThroughMoments Then
                            PreviousSurrogate(pop, AnEntry).sens.alpha = DecimalStr(DataItems(1), True)
                            PreviousSurrogate(pop, AnEntry).sens.beta = DecimalStr(DataItems(2), True)
                        Else
                            PreviousSurrogate(pop, AnEntry).sens.mu = DecimalStr(DataItems(1), True)
                            PreviousSurrogate(pop, AnEntry).sens.sigma = DecimalStr(DataItems(2), True)
                            ComputeBetaParms(PreviousSurrogate(pop, AnEntry).sens.alpha, _
                                PreviousSurrogate(pop, AnEntry).sens.beta, _
                                PreviousSurrogate(pop, AnEntry).sens.mu, _
                                PreviousSurrogate(pop, AnEntry).sens.sigma)
                        End If

                        PreviousSurrogate(pop, AnEntry).spec.DefinedThroughMoments = DataItems(3)

                        If Not PreviousSurrogate(pop, AnEntry).spec.DefinedThroughMoments Then
                            PreviousSurrogate(pop, AnEntry).spec.alpha = DecimalStr(DataItems(4), True)
                            PreviousSurrogate(pop, AnEntry).spec.beta = DecimalStr(DataItems(5), True)
                        Else
                            PreviousSurrogate(pop, AnEntry).spec.mu = DecimalStr(DataItems(4), True)
                            PreviousSurrogate(pop, AnEntry).spec.sigma = DecimalStr(DataItems(5), True)
                            ComputeBetaParms(PreviousSurrogate(pop, AnEntry).spec.alpha, _
                                PreviousSurrogate(pop, AnEntry).spec.beta, _
                                PreviousSurrogate(pop, AnEntry).spec.mu, _
                                PreviousSurrogate(pop, AnEntry).spec.sigma)
                        End If

                    Else
                        AnEntry = AnEntry - 1
                    End If

                Loop While Not (EOF(5))
                FileClose(5)
                lblPreviousSurrogates.Visible = True
                PreviousSurrogatesListBox.Visible = True
            End If
        End If
        ' In review mode the button returns to the problem description. If earlier entries exist,
        ' the menu is revealed and the list starts hidden.
        If ReviewingParms Then
            NextTest.Text = "Back to problem description reviewal >>"
            If (Not mnuPreviousLabels.Visible) And AnyPreviousDistrn Then
                mnuPreviousLabels.Visible = True
                PreviousLabelsAction(MyView.Hide)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Opens Moments2Parms for the sensitivity pair, seeded either with the current moments or with
    ''' the typed alpha/beta, or else with the last moments if the boxes are blank.
    ''' </summary>
    Private Sub momentstoparmsSens_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles momentstoparmsSens.Click
        Dim ComputeParms As New Moments2Parms()
        Dim ResetAllowed As Boolean = True
        If Not sDefinedThroughMoments Then
            ' Blank boxes pass PreValidatedParms. When SensAlpha has text here, both boxes are
            ' numeric, which lets CDbl convert them.
            ResetAllowed = PreValidatedParms(SensAlpha.Text, SensBeta.Text)
            If ResetAllowed Then
                ComputeParms.parmLabel.Text = "sensitivity of exposure assessment tool"
                If SensAlpha.TextLength > 0 Then
                    ComputeParms.alpha = CDbl(SensAlpha.Text)
                    ComputeParms.beta = CDbl(SensBeta.Text)
                Else
                    ComputeParms.LastMu = SensMu
                    ComputeParms.LastSigma = SensSigma
                End If
            Else
                If AnyCommaInNumericEntry Then
                    MsgBox(AnyCommaInNumericEntryMsg, MsgBoxStyle.Exclamation, "Ambiguous values")
                Else
                    MsgBox("Both Sensitivity beta parameters must be numeric.", MsgBoxStyle.Critical, "Invalid values")
                End If
            End If
        Else
            ComputeParms.mu.Text = SensMu
            ComputeParms.sigma.Text = SensSigma
        End If
        If ResetAllowed Then
            ComputeParms.parm = "sensitivity"
            ComputeParms.testno = testno
            ComputeParms.testlabel = SurrogateLabel.Text
            ComputeParms.DefinedThroughMoments = sDefinedThroughMoments
            ' This form stays hidden while the modal dialog is open.
            Me.Hide()
            ComputeParms.ShowDialog()
            Me.Show()
            ' Results are taken only if the dialog reports a change and both parameters are
            ' positive. The flag is set last because writing SensAlpha and SensBeta fires
            ' TextChanged, which clears it.
            If ComputeParms.AnyChange And ComputeParms.alpha > 0 And ComputeParms.beta > 0 Then
                SensAlpha.Text = ComputeParms.alpha
                SensBeta.Text = ComputeParms.beta
                SensMu = ComputeParms.mu.Text
                SensSigma = ComputeParms.sigma.Text
                sDefinedThroughMoments = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same flow as momentstoparmsSens_Click, applied to the specificity boxes, moments and flag.
    ''' </summary>
    Private Sub momentstoparmsSpec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles momentstoparmsSpec.Click
        Dim ComputeParms As New Moments2Parms()
        Dim ResetAllowed As Boolean = True
        If Not cDefinedThroughMoments Then
            ResetAllowed = PreValidatedParms(SpecAlpha.Text, SpecBeta.Text)
            If ResetAllowed Then
                ComputeParms.parmLabel.Text = "specificity of exposure assessment tool"
                If SpecAlpha.TextLength > 0 Then
                    ComputeParms.alpha = CDbl(SpecAlpha.Text)
                    ComputeParms.beta = CDbl(SpecBeta.Text)
                Else
                    ComputeParms.LastMu = SpecMu
                    ComputeParms.LastSigma = SpecSigma
                End If
            Else
                If AnyCommaInNumericEntry Then
                    MsgBox(AnyCommaInNumericEntryMsg, MsgBoxStyle.Exclamation, "Ambiguous values")
                Else
                    MsgBox("Both Specificity beta parameters must be numeric.", MsgBoxStyle.Critical, "Invalid values")
                End If
            End If
        Else
            ComputeParms.mu.Text = SpecMu
            ComputeParms.sigma.Text = SpecSigma
        End If
        If ResetAllowed Then
            ComputeParms.parm = "specificity"
            ComputeParms.testno = testno
            ComputeParms.testlabel = SurrogateLabel.Text
            ComputeParms.DefinedThroughMoments = cDefinedThroughMoments
            Me.Hide()
            ComputeParms.ShowDialog()
            Me.Show()
            ' The flag is set after the box writes, whose TextChanged handlers clear it.
            If ComputeParms.AnyChange And ComputeParms.alpha > 0 And ComputeParms.beta > 0 Then
                SpecAlpha.Text = ComputeParms.alpha
                SpecBeta.Text = ComputeParms.beta
                SpecMu = ComputeParms.mu.Text
                SpecSigma = ComputeParms.sigma.Text
                cDefinedThroughMoments = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Check used before opening the moments dialog. Two blank entries pass, so the dialog can
    ''' start empty. If DefinedStr reports either entry as defined, both must be numeric and free of
    ''' the forbidden decimal character. For example, "2" with "" fails because "" is not numeric.
    ''' </summary>
    Public Function PreValidatedParms(ByVal a As String, ByVal b As String) As Boolean
        Dim Parmvalid As Boolean = True

        AnyCommaInNumericEntry = False
        If DefinedStr(a) Or DefinedStr(b) Then
            If Not IsNumeric(a) Or Not IsNumeric(b) Then
                Parmvalid = False
            Else
                If ForbiddenDecimalCharacter(a, b) Then
                    Parmvalid = False
                    AnyCommaInNumericEntry = True
                End If
            End If
        End If

        Return Parmvalid
    End Function

    ''' <summary>
    ''' Checks sensitivity first and specificity only if sensitivity passed, so WarnMsg names the
    ''' first failing pair. For example, sensitivity 2 and 3 with specificity 0 and 5 returns False
    ''' with WarnMsg "Specificity". WarnMsg is meant to have " beta parameters must both be
    ''' positive." appended by the caller.
    ''' </summary>
    Public Function ValidatedParms(ByRef WarnMsg As String) As Boolean
        Dim sa As Double
        Dim sb As Double
        Dim ca As Double
        Dim cb As Double
        Dim ParmsValid As Boolean = False

        AnyCommaInNumericEntry = False
        WarnMsg = "Sensitivity"

        If IsNumeric(SensAlpha.Text) And IsNumeric(SensBeta.Text) Then
            If ForbiddenDecimalCharacter(SensAlpha.Text, SensBeta.Text) Then
                AnyCommaInNumericEntry = True
            Else
                sa = CDbl(SensAlpha.Text)
                sb = CDbl(SensBeta.Text)
                If sa > 0 And sb > 0 Then
                    ParmsValid = True
                End If
            End If
        End If


        If ParmsValid Then
            ParmsValid = False
            WarnMsg = "Specificity"
            If IsNumeric(SpecAlpha.Text) And IsNumeric(SpecBeta.Text) Then
                If ForbiddenDecimalCharacter(SpecAlpha.Text, SpecBeta.Text) Then
                    AnyCommaInNumericEntry = True
                Else
                    ca = CDbl(SpecAlpha.Text)
                    cb = CDbl(SpecBeta.Text)
                    If ca > 0 And cb > 0 Then
                        ParmsValid = True
                    End If
                End If
            End If
        End If

        Return ParmsValid
    End Function

    ''' <summary>
    ''' For group 0 with SameSensSpec checked, validation and storing are skipped and the form
    ''' closes with OK. In every other case both pairs must pass ValidatedParms before
    ''' Problem.Surrogate(pop) is written.
    ''' </summary>
    Private Sub NextTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextTest.Click
        Dim AllParmsValid As Boolean = False
        Dim WarnMsg As String = String.Empty
        Dim SameParmsAtBothGroups As Boolean = False

        If pop = 0 Then
            SameParmsAtBothGroups = SameSensSpec.Checked
            Problem.SameSensSpecInBothGroups = SameParmsAtBothGroups
        End If
        If Not SameParmsAtBothGroups Then AllParmsValid = ValidatedParms(WarnMsg)

        If AllParmsValid Then
            Problem.Surrogate(pop).label = SurrogateLabel.Text
            Problem.Surrogate(pop).sens.DefinedThroughMoments = sDefinedThroughMoments
            ' Only the pair the user defined is stored. Moments are kept rather than the derived
            ' alpha/beta, so Surrogate_Load recomputes alpha/beta when the problem is revisited.
            If sDefinedThroughMoments Then
                Problem.Surrogate(pop).sens.mu = SensMu
                Problem.Surrogate(pop).sens.sigma = SensSigma
            Else
                Problem.Surrogate(pop).sens.alpha = SensAlpha.Text
                Problem.Surrogate(pop).sens.beta = SensBeta.Text
            End If
            Problem.Surrogate(pop).spec.DefinedThroughMoments = cDefinedThroughMoments
            If cDefinedThroughMoments Then
                Problem.Surrogate(pop).spec.mu = SpecMu
                Problem.Surrogate(pop).spec.sigma = SpecSigma
            Else
                Problem.Surrogate(pop).spec.alpha = SpecAlpha.Text
                Problem.Surrogate(pop).spec.beta = SpecBeta.Text
            End If
            DialogResult = DialogResult.OK
        Else
            If SameParmsAtBothGroups Then
                DialogResult = DialogResult.OK
            Else
                If AnyCommaInNumericEntry Then
                    MsgBox(AnyCommaInNumericEntryMsg, MsgBoxStyle.Exclamation, "Ambiguous values")
                Else
                    WarnMsg = WarnMsg + " beta parameters must both be positive."
                    MsgBox(WarnMsg, MsgBoxStyle.Critical, "Invalid values")
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies the chosen earlier entry into the form. The list position p maps to record card(pop)
    ''' - p because records were inserted at position 0.
    ''' </summary>
    Private Sub PreviousSurrogatesListBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreviousSurrogatesListBox.SelectedIndexChanged
        sDefinedThroughMoments = PreviousSurrogate(pop, card(pop) - PreviousSurrogatesListBox.SelectedIndex).sens.DefinedThroughMoments
        If sDefinedThroughMoments Then
            SensMu = DecimalStr(PreviousSurrogate(pop, card(pop) - PreviousSurrogatesListBox.SelectedIndex).sens.mu, True)
            SensSigma = DecimalStr(PreviousSurrogate(pop, card(pop) - PreviousSurrogatesListBox.SelectedIndex).sens.sigma, True)
            ComputeBetaParms(SensAlpha.Text, SensBeta.Text, SensMu, SensSigma)
            sDefinedThroughMoments = True
        Else
            SensAlpha.Text = DecimalStr(PreviousSurrogate(pop, card(pop) - PreviousSurrogatesListBox.SelectedIndex).sens.alpha, True)
            SensBeta.Text = DecimalStr(PreviousSurrogate(pop, card(pop) - PreviousSurrogatesListBox.SelectedIndex).sens.beta, True)
            SensMu = String.Empty
            SensSigma = String.Empty
        End If
        ' Rereads the stored flag after the box writes above, whose TextChanged handlers clear it.
        sDefinedThroughMoments = PreviousSurrogate(pop, card(pop) - PreviousSurrogatesListBox.SelectedIndex).sens.DefinedThroughMoments

        cDefinedThroughMoments = PreviousSurrogate(pop, card(pop) - PreviousSurrogatesListBox.SelectedIndex).spec.DefinedThroughMoments
        If cDefinedThroughMoments Then
            SpecMu = DecimalStr(PreviousSurrogate(pop, card(pop) - PreviousSurrogatesListBox.SelectedIndex).spec.mu, True)
            SpecSigma = DecimalStr(PreviousSurrogate(pop, card(pop) - PreviousSurrogatesListBox.SelectedIndex).spec.sigma, True)
            ComputeBetaParms(SpecAlpha.Text, SpecBeta.Text, SpecMu, SpecSigma)
            cDefinedThroughMoments = True
        Else
            SpecAlpha.Text = DecimalStr(PreviousSurrogate(pop, card(pop) - PreviousSurrogatesListBox.SelectedIndex).spec.alpha, True)
            SpecBeta.Text = DecimalStr(PreviousSurrogate(pop, card(pop) - PreviousSurrogatesListBox.SelectedIndex).spec.beta, True)
            SpecMu = String.Empty
            SpecSigma = String.Empty
        End If

        SurrogateLabel.Text = PreviousSurrogate(pop, card(pop) - PreviousSurrogatesListBox.SelectedIndex).label

    End Sub

    ''' <summary>
    ''' Any manual edit of an alpha or beta box means that pair is no longer defined by moments.
    ''' </summary>
    Private Sub SensAlpha_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SensAlpha.TextChanged
        sDefinedThroughMoments = False
    End Sub

    Private Sub SensBeta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SensBeta.TextChanged
        sDefinedThroughMoments = False
    End Sub
    Private Sub SpecAlpha_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpecAlpha.TextChanged
        cDefinedThroughMoments = False
    End Sub

    Private Sub SpecBeta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpecBeta.TextChanged
        cDefinedThroughMoments = False
    End Sub

    Private Sub ViewInstructions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewInstructions.Click
        Process.Start(InstructionsManual)
    End Sub

    ''' <summary>
    ''' When both groups share one set of values, every input for this group is disabled, matching
    ''' NextTest_Click skipping validation.
    ''' </summary>
    Private Sub SameSensSpec_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SameSensSpec.CheckedChanged
        SensAlpha.Enabled = Not SameSensSpec.Checked
        SensBeta.Enabled = Not SameSensSpec.Checked
        SpecAlpha.Enabled = Not SameSensSpec.Checked
        SpecBeta.Enabled = Not SameSensSpec.Checked
        momentstoparmsSens.Enabled = Not SameSensSpec.Checked
        momentstoparmsSpec.Enabled = Not SameSensSpec.Checked
        PreviousSurrogatesListBox.Enabled = Not SameSensSpec.Checked
        SurrogateLabel.Enabled = Not SameSensSpec.Checked
    End Sub

    Private Sub mnuPreviousLabelsShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPreviousLabelsShow.Click
        PreviousLabelsAction(MyView.Show)
    End Sub

    Private Sub mnuPreviousLabelsHide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPreviousLabelsHide.Click
        PreviousLabelsAction(MyView.Hide)
    End Sub

    ''' <summary>
    ''' Checks the menu item for the chosen view, unchecks the other, and shows or hides the list
    ''' and its label to match.
    ''' </summary>
    Private Sub PreviousLabelsAction(ByVal action As MyView)
        Dim ShowingPrev As Boolean = (action = MyView.Show)

        menuPreviousLabels(action).Checked = True
        menuPreviousLabels(1 - action).Checked = False
        lblPreviousSurrogates.Visible = ShowingPrev
        PreviousSurrogatesListBox.Visible = ShowingPrev
    End Sub

End Class
