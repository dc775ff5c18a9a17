''' <summary>
''' Dialog where the user picks how a sample of HPD intervals is judged (average, median or
''' worst-percentage length with coverage held fixed, or the same for coverage with length held
''' fixed) and enters the fixed value. Every radio-button handler funnels into DefineFixedParm. It
''' keeps separate remembered entries in FixedCovg and FixedLen and swaps the Target box between
''' them as the shared CovgIsFixed flag changes. The Load handler restores an earlier choice from
''' Problem once per form instance. Ok_Click validates the entries before writing Problem.HPDGamma,
''' the fixed value and SELLENOR.Outcome and returning DialogResult.OK.
''' </summary>
Public Class MySampleSizes

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set by the first warning about a worst percentage of 1 or less, so the same value is
    ''' accepted on the next click; nothing in this class clears it.
    ''' </summary>
    Public PcntWarned As Boolean = False
    ''' <summary>
    ''' Remembered Target entry for fixed coverage, saved and restored by DefineFixedParm; starts as
    ''' 0.95 formatted by SELLENOR.DecimalStr.
    ''' </summary>
    Public FixedCovg As String = SELLENOR.DecimalStr(0.95, True)
    ''' <summary>
    ''' Remembered Target entry for fixed length; stays empty until the user types one and then
    ''' switches to the coverage options.
    ''' </summary>
    Public FixedLen As String = String.Empty
    ''' <summary>
    ''' Lets the Load handler set up the controls only on the first showing, so reopening the same
    ''' instance keeps the user's last entries.
    ''' </summary>
    Public FirstLoad As Boolean = True

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

 
    ''' <summary>
    ''' Target is checked first, and the worst percentage only when Target passed, so a click
    ''' reports at most one error; the dialog closes only when every check passes.
    ''' </summary>
    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        'validates the entries.
        Dim OK As Boolean = True
        Dim HPDtarget As Double
        Dim WorstPcnt As String
        Dim PcntType As String
        Dim LenOrCovg As String

        Dim worst As Boolean = (WorstLen.Checked Or WorstCovg.Checked)

        If IsNumeric(Target.Text) Then
            If ForbiddenDecimalCharacter(Target.Text, "") Then
                OK = False
                MsgBox(AnyCommaInNumericEntryMsg, MsgBoxStyle.Exclamation, "Ambiguous values")
            Else
                HPDtarget = CDbl(Target.Text)
                If CovgIsFixed Then
                    ' HPD coverage must be between 0 and 1
                    If HPDtarget <= 0 Or HPDtarget >= 1 Then
                        OK = False
                        MsgBox("Fixed HPD coverage must be between 0 and 1.", MsgBoxStyle.Critical, "Invalid value")
                    End If
                Else
                    ' HPD length must be positive
                    If HPDtarget <= 0 Then
                        OK = False
                        MsgBox("Fixed HPD length must be positive.", MsgBoxStyle.Critical, "Invalid value")
                    End If
                End If
            End If
        Else
            'This part first punch a message box based on a choice either HPD coverage or HPD length.
            OK = False
            LenOrCovg = IIf(CovgIsFixed, "coverage", "length")
            MsgBox("Fixed HPD " & LenOrCovg & " must be numeric.", MsgBoxStyle.Critical, "Invalid value")
        End If
        'Worst percentage must be numeric
        If OK And worst Then
            If WorstCovg.Checked Then
                WorstPcnt = WorstCovgGamma.Text
                PcntType = "coverage"
            Else
                WorstPcnt = WorstLenGamma.Text
                PcntType = "length"
            End If
            If Not IsNumeric(WorstPcnt) Then
                OK = False
                MsgBox("Worst-" & PcntType & " percentage must be numeric.", MsgBoxStyle.Critical, "Invalid value")
                ' With OK False the code after ConclusionPart does nothing, so the dialog stays
                ' open for correction.
                GoTo ConclusionPart
            End If
            ' Worst percentage must lie between 0 and 100
            If ForbiddenDecimalCharacter(WorstPcnt, "") Then
                OK = False
                MsgBox(AnyCommaInNumericEntryMsg, MsgBoxStyle.Exclamation, "Ambiguous values")
                GoTo ConclusionPart
            End If
            HPDtarget = CDbl(WorstPcnt)
            ' Both bounds are excluded: 0 and 100 are rejected.
            If HPDtarget <= 0 Or HPDtarget >= 100 Then
                OK = False
                MsgBox("Worst-" & PcntType & " percentage must lie between 0 and 100.", MsgBoxStyle.Critical, "Invalid value")
            End If
            ' Values in (0, 1] pass the range test but are refused once as likely fractions. For
            ' example, 0.9 meant as 90% gives a warning on the first click, and a second click
            ' with 0.9 keeps it as 0.9%.
            If OK And HPDtarget <= 1 And Not PcntWarned Then
                OK = False
                PcntWarned = True
                MsgBox("Worst-coverage portion must be expressed in terms of percentage, not in terms of a fraction." & Chr(13) & Chr(10) & "Please make sure you really intend a value < 1% before clicking 'Next>>' again.", MsgBoxStyle.Information, "Suspicious value")
            End If
        End If
ConclusionPart:
        If OK Then
            If avglen.Checked Then
                SELLENOR.Outcome = "average length"
                ' An empty HPDGamma marks an average criterion and 0.5 a median one; the Load
                ' handler relies on this to restore the choice.
                Problem.HPDGamma = String.Empty
            ElseIf medlen.Checked Then
                SELLENOR.Outcome = "median length"
                Problem.HPDGamma = 0.5
            ElseIf avgcovg.Checked Then
                SELLENOR.Outcome = "average coverage"
                Problem.HPDGamma = String.Empty
            ElseIf medcovg.Checked Then
                SELLENOR.Outcome = "median coverage"
                Problem.HPDGamma = 0.5
            ElseIf WorstCovg.Checked Or WorstLen.Checked Then
                ' DefineFixedParm makes CovgIsFixed true exactly when WorstLen is the checked
                ' worst option, so this reads the box of the selected option.
                HPDtarget = CDbl(IIf(CovgIsFixed, WorstLenGamma.Text, WorstCovgGamma.Text))
                Problem.HPDGamma = HPDtarget / 100

                ' Mid turns the number into text and keeps at most four characters: 95 gives
                ' "95%-worst length", 97.5 gives "97.5" and 99.95 gives "99.9".
                SELLENOR.Outcome = RTrim(Mid(HPDtarget, 1, 4)) & "%-worst " & IIf(CovgIsFixed, "length", "coverage")
            End If
            ' Only the fixed quantity in use is written; the other Problem field keeps its earlier
            ' value.
            If CovgIsFixed Then Problem.HPDCovg = WithLeadingZero(Target.Text) Else Problem.HPDLen = WithLeadingZero(Target.Text)
            ' For the worst options this replaces the HPDGamma set above. It is stored as a
            ' fraction: 95 becomes 0.95.
            If WorstCovg.Checked Then
                Problem.HPDGamma = Multiplied(WorstCovgGamma.Text, 0.01)
            ElseIf WorstLen.Checked Then
                Problem.HPDGamma = Multiplied(WorstLenGamma.Text, 0.01)
            End If
            ' Setting DialogResult on a modal form closes it and hands OK back to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub MySampleSizes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim value As Double
        Dim GammaIsDefined As Boolean = DefinedStr(Problem.HPDGamma)

        If FirstLoad Then
            'Problem definition has already taken place
            If RevisitingProblem Then
                ' value is read only when HPDGamma is defined, because an empty string cannot be
                ' converted by CDbl.
                If GammaIsDefined Then value = CDbl(Problem.HPDGamma)
                If CovgIsFixed Then
                    If GammaIsDefined Then
                        If value = 0.5 Then
                            ' Checking a button here fires its CheckedChanged handler and
                            ' DefineFixedParm, which rewrites Target.Text; Target is assigned
                            ' after the buttons, so the stored problem value wins.
                            medlen.Checked = True
                        Else
                            WorstLen.Checked = True
                            ' HPDGamma is stored as a fraction and shown as a percentage: 0.9 is
                            ' displayed as 90.
                            WorstLenGamma.Text = DecimalStr(Multiplied(Problem.HPDGamma, 100), True)
                        End If
                    Else
                        avglen.Checked = True
                    End If
                Else
                    If GammaIsDefined Then
                        If value = 0.5 Then
                            medcovg.Checked = True
                        Else
                            WorstCovg.Checked = True
                            WorstCovgGamma.Text = DecimalStr(Multiplied(Problem.HPDGamma, 100), True)
                        End If
                    Else
                        avgcovg.Checked = True
                    End If
                End If
                Target.Text = IIf(CovgIsFixed, Problem.HPDCovg, Problem.HPDLen)
            Else
                ' A new problem starts in fixed-coverage mode, with 0.95 in Target and 95 as the
                ' default percentage for both worst options.
                CovgIsFixed = True
                Target.Text = FixedCovg
                WorstCovgGamma.Text = 95
                WorstLenGamma.Text = 95
            End If
            FirstLoad = False
        End If
        If ReviewingParms Then Me.Ok.Text = "Back to problem reviewal >>"
    End Sub

    Private Sub avglen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles avglen.CheckedChanged
        ' Each handler acts only when its button becomes checked and ignores the one losing its
        ' check, so DefineFixedParm runs once per switch.
        If avglen.Checked Then DefineFixedParm()
    End Sub

    Private Sub avgcovg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles avgcovg.CheckedChanged
        If avgcovg.Checked Then DefineFixedParm()
    End Sub

    Private Sub WorstLen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorstLen.CheckedChanged
        If WorstLen.Checked Then DefineFixedParm()
        ' Runs on both check and uncheck, so the percentage box is visible only while its option
        ' is selected.
        WorstLenGamma.Visible = WorstLen.Checked
    End Sub

    Private Sub WorstCovg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorstCovg.CheckedChanged
        If WorstCovg.Checked Then DefineFixedParm()
        WorstCovgGamma.Visible = WorstCovg.Checked
    End Sub

    Private Sub medlen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles medlen.CheckedChanged
        If medlen.Checked Then DefineFixedParm()
    End Sub

    Private Sub medcovg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles medcovg.CheckedChanged
        If medcovg.Checked Then DefineFixedParm()
    End Sub

    ''' <summary>
    ''' The current Target text is saved under the old mode before CovgIsFixed is recomputed. For
    ''' example, with coverage fixed at "0.95", choosing avgcovg stores "0.95" in FixedCovg, clears
    ''' CovgIsFixed and shows FixedLen. Switching within the same group saves and restores the same
    ''' text.
    ''' </summary>
    Private Sub DefineFixedParm()
        If CovgIsFixed Then FixedCovg = Target.Text Else FixedLen = Target.Text
        ' The length-based criteria are the ones where coverage is held fixed.
        CovgIsFixed = avglen.Checked Or medlen.Checked Or WorstLen.Checked
        Target.Text = IIf(CovgIsFixed, FixedCovg, FixedLen)
        sentence.Text = "of HPD intervals of fixed " & IIf(CovgIsFixed, "coverage", "length") & " ="
    End Sub

    Private Sub ViewInstructions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewInstructions.Click
        ' Process.Start opens InstructionsManual with the program the system associates with it.
        Process.Start(InstructionsManual)
    End Sub

End Class
