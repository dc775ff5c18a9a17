' A dialog that turns a beta prior's mean and standard deviation into the public alpha and beta
' fields, and shows existing alpha and beta back as moments. On load it fills the boxes from alpha
' and beta, or from LastMu and LastSigma. Editing either box sets AnyChange. Ok recomputes alpha
' and beta only when AnyChange is set, and otherwise closes with them untouched.
Partial Public Class Moments2Parms

    Public alpha As Double, beta As Double
    Public LastMu, LastSigma As String
    Public AnyChange As Boolean
    Public parm As String
    Public testno As Integer, testlabel As String
    Public DefinedThroughMoments As Boolean

    Private Sub mu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mu.TextChanged
        AnyChange = True : lblClear.Visible = True
    End Sub
    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        Dim dmu, dsigma As Double

        ' Two empty boxes count as no change, so the form closes and the earlier alpha and beta
        ' are kept.
        If mu.TextLength = 0 And sigma.TextLength = 0 Then AnyChange = False

        If AnyChange Then
            If IsNumeric(mu.Text) And IsNumeric(sigma.Text) Then
                If ForbiddenDecimalCharacter(mu.Text, sigma.Text) Then
                    MsgBox(AnyCommaInNumericEntryMsg, MsgBoxStyle.Exclamation, "Ambiguous values") : Exit Sub
                Else
                    dmu = CDbl(mu.Text) : dsigma = CDbl(sigma.Text)
                    If dmu <= 0 Or dmu >= 1 Then
                        MsgBox("Prior mean must be between 0 and 1.", MsgBoxStyle.Critical, "Invalid value")
                        Exit Sub
                    End If
                    If dsigma <= 0 Then
                        MsgBox("Prior s.d. must be strictly positive.", MsgBoxStyle.Critical, "Invalid value")
                        Exit Sub
                    End If
                    ' Can now determine beta parameters from moments
                    alpha = dmu * dmu * (1.0# - dmu) / dsigma / dsigma - dmu
                    beta = alpha * (1.0# / dmu - 1.0#)
                    ' Alpha reaches zero once sigma squared is at least mu*(1-mu). For example, mu
                    ' 0.5 with sigma 0.5 gives alpha 0.
                    If alpha <= 0 Or beta <= 0 Then
                        MsgBox("Prior mean and s.d given lead to improper" & vbCr & _
                                "alpha and beta values: s.d. is too large" & _
                                vbCr & "for the mean specified.", MsgBoxStyle.Critical, "Invalid values")
                        Exit Sub
                    End If
                    Me.Close()
                End If
            Else
                MsgBox("Both prior mean and s.d. must be numeric.", MsgBoxStyle.Critical, "Invalid values")
                Exit Sub
            End If
        Else
            Me.Close()
        End If
    End Sub
    Private Sub Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear.Click
        mu.Text = String.Empty : sigma.Text = String.Empty
        ' Emptying the boxes fires TextChanged, which sets AnyChange to True, so it has to be
        ' reset after them.
        AnyChange = False
    End Sub
    Private Sub Moments2Parms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dmu, dsigma As Double, flag As Boolean = False

        If Not Me.DefinedThroughMoments Then
            If alpha > 0 And beta > 0 Then
                dmu = Me.alpha / (Me.alpha + Me.beta)
                ' This is the beta distribution's s.d. For alpha = beta = 12 it gives
                ' sqrt(144/25)/24 = 0.1.
                dsigma = Math.Sqrt(Me.alpha * Me.beta / (Me.alpha + Me.beta + 1.0#)) / (Me.alpha + Me.beta)
                mu.Text = CStr(dmu) : Me.sigma.Text = CStr(dsigma)
            Else
                mu.Text = LastMu : Me.sigma.Text = LastSigma
                ' Restored earlier entries count as a change, so Ok recomputes from them.
                If mu.TextLength > 0 Then flag = True
            End If
        End If
        ' Setting the box text above fired TextChanged, so both values are reset here.
        AnyChange = flag
        lblClear.Visible = False
    End Sub

    Private Sub sigma_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sigma.TextChanged
        AnyChange = True : lblClear.Visible = True
    End Sub
    Private Sub ViewInstructions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewInstructions.Click
        System.Diagnostics.Process.Start(SELLENOR.InstructionsManual)
    End Sub
End Class
