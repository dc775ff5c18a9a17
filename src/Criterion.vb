''' <summary>
''' A settings dialog where the user picks one sample-size criterion (ACC, ALC, MWOC, MLC or MCC),
''' optionally prefixed with UPP, and enters an HPD length, an HPD coverage and, for MWOC only, a
''' gamma value. Each criterion handler records its code in the criterion field, sets the shared
''' SELLENOR.CovgIsFixed flag and the Stat word, and then calls ReDisplay to relabel the inputs. On
''' its first load, when a problem is being revisited, the dialog restores its controls from
''' SELLENOR.Problem. Compute_Click validates the entries in a fixed order, writes them back to
''' SELLENOR.Problem and SELLENOR.Outcome, and sets DialogResult to OK only when every check passes.
''' </summary>
Public Class Criterion

#Region " Public fields "
    Public NTests As Integer
    Public testlabel1 As String
    Public testlabel2 As String
    Public testlabel3 As String
    Public parm2monitor As String
    ''' <summary>
    ''' Code of the most recently checked criterion. Compute_Click branches on it and appends it
    ''' after the optional "UPP" prefix.
    ''' </summary>
    Public criterion As String
    Public maxl As Integer = 49
    ''' <summary>
    ''' Makes the restore from SELLENOR.Problem run only on the first Load, so a later Load of the
    ''' same instance keeps the user's edits.
    ''' </summary>
    Public FirstLoad As Boolean = True
    ''' <summary>
    ''' Word ("average", "median" or empty) that ReDisplay puts into whichever label is not fixed.
    ''' </summary>
    Public Stat As String
#End Region

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' When coverage is fixed, the length label carries the statistic and coverage reads "HPD
    ''' fixed"; otherwise the two are swapped. For ALC the length label becomes "HPD average". For
    ''' MWOC, Stat is empty, so the label is just "HPD ". The MWOC-only controls are visible only
    ''' while MWOC is checked.
    ''' </summary>
    Private Sub ReDisplay()

        If SELLENOR.CovgIsFixed Then
            Me.lbllen1.Text = "HPD " & Stat
            Me.lblcovg1.Text = "HPD fixed"
        Else
            Me.lbllen1.Text = "HPD fixed"
            Me.lblcovg1.Text = "HPD " & Stat
        End If
        Me.lbllen00.Visible = Me.MWOC.Checked
        Me.lbllen01.Visible = Me.MWOC.Checked
        Me.lblgamma1.Visible = Me.MWOC.Checked
        Me.lblgamma20.Visible = Me.MWOC.Checked
        Me.lblgamma21.Visible = Me.MWOC.Checked
        Me.hpdgamma.Visible = Me.MWOC.Checked
    End Sub

    Private Sub ALC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALC.CheckedChanged

        ' CheckedChanged also fires on the option being unchecked. This guard makes only the newly
        ' checked option write the shared state.
        If Me.ALC.Checked Then
            Me.criterion = "ALC"
            SELLENOR.CovgIsFixed = True
            Me.Stat = "average"
            ReDisplay()
        End If

    End Sub

    Private Sub ACC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ACC.CheckedChanged

        If Me.ACC.Checked Then
            Me.criterion = "ACC"
            SELLENOR.CovgIsFixed = False
            Me.Stat = "average"
            ReDisplay()
        End If

    End Sub

    Private Sub MWOC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MWOC.CheckedChanged

        If Me.MWOC.Checked Then
            Me.criterion = "MWOC"
            SELLENOR.CovgIsFixed = True
            Me.Stat = String.Empty
            ReDisplay()
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the gamma entry as a percentage in lbllen00. Mid truncates rather than rounds: 0.125
    ''' gives 12.5 and shows "12.5%", while 0.12345 gives "12.3%".
    ''' </summary>
    Private Sub hpdgamma_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hpdgamma.TextChanged

        Dim value As Double
        Dim entry As String = hpdgamma.Text.Trim()

        If IsNumeric(entry) Then
            value = CDbl(entry)
            lbllen00.Text = RTrim(Mid(CStr(100 * value), 1, 4)) & "%"
        ElseIf entry.Length > 0 Then
            ' And binds tighter than Or here. A lone decimal separator (comma in Italian style,
            ' point otherwise) is accepted silently, so typing a value that starts with the
            ' separator raises no message on the first keystroke.
            If SELLENOR.ItalianStyle And entry <> "," Or Not SELLENOR.ItalianStyle And entry <> "." Then
                MsgBox("MWOC coverage (1-gamma) must be numeric.", MsgBoxStyle.Critical, "Invalid value")
            End If
        End If

    End Sub

    Private Sub Criterion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Empty coverage fields default to 0.95 on every load, before any stored values are
        ' restored.
        If Me.hpdcovg.TextLength = 0 Then Me.hpdcovg.Text = CStr(0.95)
        If Me.hpdgamma.TextLength = 0 Then Me.hpdgamma.Text = CStr(0.95)

        If Me.FirstLoad Then
            If SELLENOR.RevisitingProblem Then

                ' The stored criterion may carry a "UPP" prefix; any match checks UPP.
                Me.UPP.Checked = System.Text.RegularExpressions.Regex.IsMatch(SELLENOR.Problem.SSizeCriterion, "UPP")

                Me.hpdlen.Text = SELLENOR.WithLeadingZero(SELLENOR.Problem.HPDLen)
                Me.hpdcovg.Text = SELLENOR.WithLeadingZero(SELLENOR.Problem.HPDCovg)

                ' Prefixed and plain codes map to the same option. Checking an option fires its
                ' CheckedChanged handler, which sets criterion, CovgIsFixed and Stat. Gamma is
                ' restored only for MWOC.
                Select Case SELLENOR.Problem.SSizeCriterion
                    Case "ACC", "UPPACC"
                        Me.ACC.Checked = True
                    Case "ALC", "UPPALC"
                        Me.ALC.Checked = True
                    Case "MWOC", "UPPMWOC"
                        Me.MWOC.Checked = True
                        Me.hpdgamma.Text = SELLENOR.WithLeadingZero(SELLENOR.Problem.HPDGamma)
                    Case "MLC", "UPPMLC"
                        Me.MLC.Checked = True
                    Case "MCC", "UPPMCC"
                        Me.MCC.Checked = True
                End Select
            End If

            FirstLoad = False
        End If

        If SELLENOR.ReviewingParms Then Me.Compute.Text = "Back to problem description reviewal >>"

    End Sub

    ''' <summary>
    ''' Each step below runs only while Ok is still True, so a click raises at most one message. The
    ''' form stays open on failure.
    ''' </summary>
    Private Sub Compute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Compute.Click

        Dim Ok As Boolean = True
        Dim ForbiddenChar As Boolean = False

        '  Search for non-numeric entries

        If IsNumeric(Me.hpdlen.Text) And IsNumeric(Me.hpdcovg.Text) Then
            ForbiddenChar = SELLENOR.ForbiddenDecimalCharacter(hpdlen.Text, hpdcovg.Text)
            Ok = Not ForbiddenChar
        Else
            Ok = False
        End If

        Dim warning As String
        If Me.MWOC.Checked Then
            warning = "HPD length, HPD coverage and MWOC coverage must be numeric."
            If Ok Then
                ' The empty second argument reuses the two-field check for the gamma entry alone.
                ForbiddenChar = SELLENOR.ForbiddenDecimalCharacter(hpdgamma.Text, "")
                Ok = Not ForbiddenChar
            End If
        Else
            warning = "HPD length and HPD coverage must be numeric."
        End If

        If Not Ok Then
            SELLENOR.PopUpErrorMsg(ForbiddenChar, warning, "Invalid entry", False)
        End If

        '  Check whether a criterion was checked at all

        If Ok Then
            If Not (Me.ACC.Checked Or Me.ALC.Checked _
                        Or Me.MCC.Checked Or Me.MLC.Checked _
                        Or Me.MWOC.Checked) Then

                warning = "No criterion (ACC/ALC/MCC/MLC/MWOC) selected."
                MsgBox(warning, MsgBoxStyle.Exclamation, "Ooops!")
                Ok = False

            End If
        End If

        '  select problem set-up according to type of sample size criterion

        Dim value As Double
        If Ok Then

            ' check length target
            If Me.hpdlen.TextLength > 0 And IsNumeric(Me.hpdlen.Text) Then
                value = CDbl(hpdlen.Text)
                ' Length must be strictly positive; zero is rejected.
                If value <= 0 Then Ok = False
            Else
                Ok = False
            End If
            If Not Ok Then MsgBox(Me.lbllen1.Text & " length must be positive.", MsgBoxStyle.Exclamation, "Invalid value")
        End If

        ' same for MWOC, if applicable

        If Ok And MWOC.Checked Then
            If Me.hpdgamma.TextLength > 0 And IsNumeric(Me.hpdgamma.Text) Then
                value = CDbl(hpdgamma.Text)
                ' Gamma must lie strictly between 0 and 1, so both 0 and 1 are rejected. The
                ' coverage check below uses the same bounds.
                If value <= 0 Or value >= 1 Then Ok = False
            Else
                Ok = False
            End If
            If Not Ok Then MsgBox("MWOC coverage (1-gamma) must be between 0 and 1.", MsgBoxStyle.Exclamation, "Invalid value")
        End If

        ' and for coverage target

        If Ok Then
            If Me.hpdcovg.TextLength > 0 And IsNumeric(Me.hpdcovg.Text) Then
                value = CDbl(hpdcovg.Text)
                If value <= 0 Or value >= 1 Then Ok = False
            Else
                Ok = False
            End If
            If Not Ok Then MsgBox(Me.lblcovg1.Text & " coverage must be between 0 and 1.", MsgBoxStyle.Exclamation, "Invalid value")
        End If

        If Ok Then

            ' Values are stored through WithLeadingZero, the same helper Load uses when restoring
            ' them.
            SELLENOR.Problem.HPDLen = SELLENOR.WithLeadingZero(hpdlen.Text)
            SELLENOR.Problem.HPDCovg = SELLENOR.WithLeadingZero(hpdcovg.Text)

            ' For example, UPP plus ALC is stored as "UPPALC", which Load maps back to the ALC
            ' option with UPP checked.
            SELLENOR.Problem.SSizeCriterion = IIf(UPP.Checked, "UPP", String.Empty) & criterion


            ' CovgIsFixed is set again here to match the chosen criterion. MLC and MCC store a
            ' gamma of 0.5, and ACC and ALC clear it.
            Select Case criterion

                Case "ACC"

                    SELLENOR.Outcome = "HPD average coverage"
                    SELLENOR.CovgIsFixed = False
                    SELLENOR.Problem.HPDGamma = String.Empty

                Case "ALC"

                    SELLENOR.Outcome = "HPD average length"
                    SELLENOR.CovgIsFixed = True
                    SELLENOR.Problem.HPDGamma = String.Empty

                Case "MWOC"


                    ' Uses the same truncated percentage as the live label: a gamma of 0.125
                    ' yields "12.5%-worst HPD length".
                    SELLENOR.Outcome = RTrim(Mid(CStr(100 * CDbl(hpdgamma.Text)), 1, 4)) & "%-worst HPD length"
                    SELLENOR.CovgIsFixed = True
                    SELLENOR.Problem.HPDGamma = SELLENOR.WithLeadingZero(hpdgamma.Text)

                Case "MLC"

                    SELLENOR.Outcome = "HPD median length"
                    SELLENOR.CovgIsFixed = True
                    SELLENOR.Problem.HPDGamma = CStr(0.5)

                Case "MCC"

                    SELLENOR.Outcome = "HPD median coverage"
                    SELLENOR.CovgIsFixed = False
                    SELLENOR.Problem.HPDGamma = CStr(0.5)

            End Select


            ' Setting DialogResult closes the dialog when it is shown modally. On any failed check
            ' it is left unset, so the user can correct the entries.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        End If

    End Sub 'Compute_Click

    Private Sub ViewInstructions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewInstructions.Click

        ' Opens the manual path with the shell's default handler for that file.
        System.Diagnostics.Process.Start(SELLENOR.InstructionsManual)

    End Sub

    Private Sub MLC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MLC.CheckedChanged

        If Me.MLC.Checked Then
            Me.criterion = "MLC"
            SELLENOR.CovgIsFixed = True
            Me.Stat = "median"
            ReDisplay()
        End If

    End Sub

    Private Sub MCC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MCC.CheckedChanged

        If Me.MCC.Checked Then
            Me.criterion = "MCC"
            SELLENOR.CovgIsFixed = False
            Me.Stat = "median"
            ReDisplay()
        End If

    End Sub

    Private Sub UPP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UPP.CheckedChanged

        ' The UPP labels follow the UPP check alone, whatever criterion is selected.
        Me.lblUPPALC.Visible = Me.UPP.Checked
        Me.lblUPPACC.Visible = Me.UPP.Checked
        Me.lblUPPMLC.Visible = Me.UPP.Checked
        Me.lblUPPMCC.Visible = Me.UPP.Checked
        Me.lblUPPMWOC.Visible = Me.UPP.Checked

    End Sub


End Class 'Criterion
