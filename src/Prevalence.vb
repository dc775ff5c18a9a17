'''
'''PART OF SELLENOR (SAMPLE SIZE IN CORRELATED DIAGNOSIS)
'''
'''<summary>
'''''''''''''''''''''''Motivation.''''''''''''''''''''''''''
'''Perfect tests do not generally exist.  Imperfect tests are
'''often used for diagnosis in the absence of a gold standard.
'''And when more than one such test is used for the same diagnosis,
'''the tests are correlated.  These factors affect prevalence and
'''sensitivity and specificity estimates for individual tests
'''and must be allowed for when the test parameters are calculated.
'''
''' This SELLENOR procedure facilitates the series of decisions
''' required to set up a proper experiment.
'''
'''''''''''''''''''''''''Purpose''''''''''''''''''''''''''''
''' SELLENOR is an application in Visual Basic (.NET) to determine
''' either an appropriate sample size or the minimal difference
''' detectable for a specified pair of test probabilities, given:
''' tolerable error rates, the number of tests performed for the
''' same patient (2 or 3), the prevalence distribution for the (1)
''' illness, and the test sensitivity and specificity. SELLENOR can
''' also determine the posterior probabilities for those diagnostic
''' test parameters upon sampling (for which it then becomes
''' possible to sketch the joint distribution of sensitivity and
''' specificity).  Five simplifying assumptions are required:
'''
'''Sensitivity and specificity distributions
'''(1) are given by a beta family having two parameters determined
'''by the joint distribution;
'''(2) the sensitivities and specificities across tests independent
'''in the absence of the given disease or condition;
'''(3) conditioning test results are mutually independent for a given
'''disease/condition; and dependency in the presence of the disease
'''is captured through modelling their joint distribution by a
'''multinomial variable.
'''(4) The number of patients is sufficiently high in the powering study.
'''(5) Prevalence estimate is given by the ratio of parameters
'''(alpha/(alpha + beta)) for the prevalence beta distribution.
'''
''MODULE: PREVALENCE
''' <summary>
''' This SELLENOR module is for specifying prior parameters
''' </summary>
'''
''' <remarks>
'''CORE ASSUMPTIONS AND PARAMETERS REQUIRED AS INPUT VALUES
'''For convenience, lower case variables do not stand for any
'''probabilities (including their estimates), while UPPER case
'''ALPHABET variables stand for probabilities, as follows.
''' <para>      PREVALENCE PARAMETERS     </para>
''' <para>alpha,beta = prior beta parameters for the prior
''' beta distribution representing the prevalence of D</para>
''' <para>where P = alpha/(alpha + beta)=prevalence. </para>
'''</remarks>
Public Class Prevalence
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Values are kept as text, as read from the file. The moments flag tells whether alpha and
    ''' beta, or mu and sigma, were the ones saved.
    ''' </summary>
    Public Structure Exposure
        Dim alpha As String
        Dim beta As String
        Dim mu As String
        Dim sigma As String
        Dim DefinedThroughMoments As Boolean
        Dim label As String
    End Structure
    Public PreviousExposure() As Exposure
    Public PrevFile As String, card As Integer
    Dim menuPreviousLabels(1) As MenuItem
    Dim AnyPreviousDistrn As Boolean = False
    Public DefinedThroughMoments As Boolean = False
    Public mu As String, sigma As String, FirstLoad As Boolean = True
    Public popno As Integer, AnyCommaInNumericEntry As Boolean
    Private Sub momentstoparms_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                           Handles momentstoparms.Click
        Dim moments As New Moments2Parms, ok As Boolean = True
        moments.parm = "prevalence"
        moments.parmLabel.Text = SELLENOR.moments2parms.parmLabel.Text
        'If parameters inherited from a previous exposure are given in terms of (mu, sigma)
        If Not DefinedThroughMoments Then
            ok = PreValidatedParms()
            If ok Then
                ' With no beta parameters typed, the last moments are handed over instead.
                If alpha.TextLength > 0 Then
                    moments.alpha = CDbl(alpha.Text)
                    moments.beta = CDbl(beta.Text)
                Else
                    moments.LastMu = mu : moments.LastSigma = sigma
                End If
            ElseIf AnyCommaInNumericEntry Then
                MsgBox(AnyCommaInNumericEntryMsg, MsgBoxStyle.Critical + _
                 MsgBoxStyle.OKOnly, "Ambiguous values")
            Else
                MsgBox("Both beta parameters must be numeric.", _
                       MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, _
                       "Invalid values")
            End If
        Else
            moments.mu.Text = mu : moments.sigma.Text = sigma
        End If
        If ok Then
            ' This form is hidden while the moments dialog is modal, then shown again.
            Hide()
            moments.DefinedThroughMoments = DefinedThroughMoments
            moments.ShowDialog()
            Show()
            ' The result is kept only when the dialog reports a change and both parameters are
            ' positive.
            If moments.AnyChange And moments.alpha > 0 And moments.beta > 0 Then
                alpha.Text = CStr(moments.alpha) : beta.Text = CStr(moments.beta)
                mu = moments.mu.Text : sigma = moments.sigma.Text
                DefinedThroughMoments = True
            End If
        End If
    End Sub
    Public Function PreValidatedParms() As Boolean
        Dim ValidParms As Boolean = True
        AnyCommaInNumericEntry = False
        ' Two empty boxes pass this check so the moments dialog can still open. ValidatedParms
        ' later requires both boxes filled and positive.
        If alpha.TextLength > 0 Or beta.TextLength > 0 Then
            If Not (IsNumeric(alpha.Text) And IsNumeric(beta.Text)) Then
                ValidParms = False
            ElseIf ForbiddenDecimalCharacter(alpha.Text, beta.Text) Then
                AnyCommaInNumericEntry = True : ValidParms = False
            End If
        End If
        PreValidatedParms = ValidParms
    End Function

    Public Function ValidatedParms() As Boolean
        Dim ValidParms As Boolean = False, _alpha As Double, _beta As Double
        AnyCommaInNumericEntry = False
        If alpha.TextLength > 0 And beta.TextLength > 0 Then
            If ForbiddenDecimalCharacter(alpha.Text, beta.Text) Then
                AnyCommaInNumericEntry = True
            Else
                ' CDbl throws on non-numeric text. This relies on PreValidatedParms having passed
                ' first, as proceed_Click does.
                _alpha = CDbl(alpha.Text) : _beta = CDbl(beta.Text)
                If _alpha > 0 And _beta > 0 Then
                    ValidParms = True
                End If
            End If
        End If
        ValidatedParms = ValidParms
    End Function

    Private Sub proceed_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles proceed.Click
        Dim ok As Boolean
        ok = PreValidatedParms()
        If Not ok Then
            If AnyCommaInNumericEntry Then
                MsgBox(AnyCommaInNumericEntryMsg, MsgBoxStyle.Exclamation + _
                 MsgBoxStyle.OKOnly, "Ambiguous values")
            Else
                MsgBox("Both beta parameters must be numeric.", _
                       MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, _
                       "Invalid values")
            End If
        Else
            ok = ValidatedParms()
            If ok Then
                Problem.prev.pop(popno).DefinedThroughMoments = DefinedThroughMoments
                Problem.prev.pop(popno).label = ExposureLabel.Text
                ' Only the pair that defines the distribution is stored: moments or beta
                ' parameters, never both.
                If DefinedThroughMoments Then
                    Problem.prev.pop(popno).mu = mu
                    Problem.prev.pop(popno).sigma = sigma
                Else
                    Problem.prev.pop(popno).alpha = alpha.Text
                    Problem.prev.pop(popno).beta = beta.Text
                End If
                DialogResult = DialogResult.OK
            Else
                If AnyCommaInNumericEntry Then
                    MsgBox(AnyCommaInNumericEntryMsg, MsgBoxStyle.Exclamation + _
                     MsgBoxStyle.OKOnly, "Ambiguous values")
                Else
                    MsgBox("Prevalence beta parameters must both be positive.", _
                           MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, _
                           "Invalid values")
                End If
            End If
        End If
    End Sub

    Private Sub Prevalence_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim AnEntry As Integer, item As String, wrd(4) As String
        AnEntry = -1
        ' The saved problem and the previous-distributions file are read only on the first load.
        ' Later loads leave the fields as the user left them.
        If FirstLoad Then
            FirstLoad = False
            ReDim PreviousExposure(max.n.previous)
            menuPreviousLabels(MyView.Show) = mnuPreviousLabelsShow
            menuPreviousLabels(MyView.Hide) = mnuPreviousLabelsHide
            If RevisitingProblem Then
                DefinedThroughMoments = Problem.prev.pop(popno).DefinedThroughMoments
                ExposureLabel.Text = "" & Problem.prev.pop(popno).label
                If DefinedThroughMoments Then
                    mu = Problem.prev.pop(popno).mu
                    sigma = Problem.prev.pop(popno).sigma
                    ' Entered values in terms of the moments are prioritary
                    ComputeBetaParms(alpha.Text, beta.Text, mu, sigma)
                    ' ComputeBetaParms may fill the alpha and beta boxes, and any text change
                    ' there clears this flag. It is set again so the moments stay the source that
                    ' is stored.
                    DefinedThroughMoments = True
                Else
                    alpha.Text = Problem.prev.pop(popno).alpha
                    beta.Text = Problem.prev.pop(popno).beta
                End If
            End If
            If IO.File.Exists(PrevFile) Then
                AnyPreviousDistrn = True
                PreviousExposures.Items.Clear()
                lblPreviousExposures.Visible = True
                PreviousExposures.Visible = True
                FileOpen(1, PrevFile, OpenMode.Input)
                ' The first line of the file is read and discarded. After that, each record takes
                ' two lines: a label, then a line with the moments flag and two values.
                item = LineInput(1)
                Do
                    AnEntry = AnEntry + 1
                    PreviousExposure(AnEntry).label = LineInput(1)
                    wrd = MySplit(LineInput(1))
                    ' A record whose second line is blank adds no list item, and the next record
                    ' takes its slot, so card minus the selected row still finds each entry.
                    If wrd(0).Length > 0 Then
                        PreviousExposures.Items.Insert(0, PreviousExposure(AnEntry).label)
                        card = AnEntry
                        PreviousExposure(AnEntry).DefinedThroughMoments = CBool(wrd(0))
                        If Not PreviousExposure(AnEntry).DefinedThroughMoments Then
                            PreviousExposure(AnEntry).alpha = wrd(1)
                            PreviousExposure(AnEntry).beta = wrd(2)
                        Else
                            PreviousExposure(AnEntry).mu = wrd(1)
                            PreviousExposure(AnEntry).sigma = wrd(2)
                            ' Entries saved as moments also get alpha and beta computed, so both
                            ' forms are on hand when one is picked.
                            ComputeBetaParms(PreviousExposure(AnEntry).alpha, _
                                             PreviousExposure(AnEntry).beta, _
                                             PreviousExposure(AnEntry).mu, _
                                             PreviousExposure(AnEntry).sigma)
                        End If
                    Else
                        AnEntry = AnEntry - 1
                    End If
                Loop Until EOF(1)
                FileClose(1)
            End If
        End If
        If ReviewingParms Then
            proceed.Text = "Back to problem description reviewal >>"
            ' When reviewing, the menu appears only if a previous-distributions file was found,
            ' and the list starts hidden.
            If Not (mnuPreviousLabels.Visible) And AnyPreviousDistrn Then
                mnuPreviousLabels.Visible = True
                PreviousLabelsAction(MyView.Hide)
            End If
        End If
    End Sub

    Private Sub PreviousExposures_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousExposures.SelectedIndexChanged
        ' List items are inserted at the top as the file is read, so the list runs in reverse file
        ' order. The entry index is card minus the selected row. With card = 4, row 0 is entry 4,
        ' the last one read.
        DefinedThroughMoments = PreviousExposure(card - PreviousExposures.SelectedIndex).DefinedThroughMoments
        If Not DefinedThroughMoments Then
            alpha.Text = DecimalStr(PreviousExposure(card - PreviousExposures.SelectedIndex).alpha, True)
            beta.Text = DecimalStr(PreviousExposure(card - PreviousExposures.SelectedIndex).beta, True)
        Else
            mu = DecimalStr(PreviousExposure(card - PreviousExposures.SelectedIndex).mu, True)
            sigma = DecimalStr(PreviousExposure(card - PreviousExposures.SelectedIndex).sigma, True)
            ' Entered values in terms of the moments are prioritary
            ComputeBetaParms(alpha.Text, beta.Text, mu, sigma)
            DefinedThroughMoments = True
        End If
        ' Writing alpha or beta text runs the TextChanged handlers, which clear this flag. It is
        ' restored from the saved entry so the source of the values matches how that entry was
        ' defined.
        DefinedThroughMoments = PreviousExposure(card - PreviousExposures.SelectedIndex).DefinedThroughMoments
        ExposureLabel.Text = PreviousExposure(card - PreviousExposures.SelectedIndex).label
    End Sub

    Private Sub alpha_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles alpha.TextChanged
        DefinedThroughMoments = False
    End Sub

    Private Sub beta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles beta.TextChanged
        DefinedThroughMoments = False
    End Sub

    Private Sub ViewInstructions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewInstructions.Click
        'USER'S MANUAL
        System.Diagnostics.Process.Start(InstructionsManual)
    End Sub

    Private Sub mnuPreviousLabelsShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreviousLabelsShow.Click
        PreviousLabelsAction(MyView.Show)
    End Sub

    Private Sub mnuPreviousLabelsHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreviousLabelsHide.Click
        PreviousLabelsAction(MyView.Hide)
    End Sub

    Private Sub PreviousLabelsAction(ByVal action As MyView)
        Dim ShowLabel As Boolean = (action = MyView.Show)
        ' menuPreviousLabels is indexed by the action value, with 1 the Show item and 0 the Hide
        ' item, so 1 - action is the other item. MyView.Show and MyView.Hide must have those
        ' values.
        menuPreviousLabels(action).Checked = True
        menuPreviousLabels(1 - action).Checked = False
        lblPreviousExposures.Visible = ShowLabel : PreviousExposures.Visible = ShowLabel
    End Sub

End Class
