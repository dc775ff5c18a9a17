' Asks for a label for a new problem, trims it, collapses its whitespace, and rejects it if it
' matches, ignoring case, the label of any of the first nScripts entries in script. An accepted
' label goes to Problem.ScriptLabel and the dialog returns OK.
Imports System.Text.RegularExpressions

Partial Public Class ProblemLabel
    Inherits System.Windows.Forms.Form
    Public FirstLoad As Boolean = True
    Public ThisProblemLabel As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        ThisProblemLabel = "" & Me.lbl.Text
        ' Collapses each whitespace run to one space, so "  a \t b " becomes "a b" before the
        ' empty check and comparison.
        ThisProblemLabel = Regex.Replace(ThisProblemLabel.Trim, "\s+", " ")
        If ThisProblemLabel.Length = 0 Then
            MsgBox("Please do not leave text box empty.", MsgBoxStyle.Critical, "Problem label")
            Exit Sub
        End If

        ' Lowercased here because AllowedLabel lowercases only the stored labels.
        Dim allowed As Boolean = AllowedLabel(ThisProblemLabel.ToLower)

        If allowed Then
            Problem.ScriptLabel = ThisProblemLabel
            Me.DialogResult = DialogResult.OK
        Else
            Dim Msg As String = _
            "This label was already used for a problem entered earlier and that is still waiting for submission." & vbCrLf & _
            "Please enter a different label for this new problem."
            MsgBox(Msg, MsgBoxStyle.Critical, "Problem label")

        End If

    End Sub

    Private Function AllowedLabel(ByVal lbl As String) As Boolean
        Dim allowed As Boolean = True
        If nScripts > 0 Then
            Dim k As Integer
            ' Stops at the first match; with nScripts zero every label is allowed.
            For k = 0 To nScripts - 1
                If script(k).lbl.ToLower = lbl Then
                    allowed = False
                    Exit For
                End If
            Next
        End If
        Return allowed
    End Function

    Private Sub ViewInstructions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewInstructions.Click
        ' Opens InstructionsManual with the shell's default handler.
        System.Diagnostics.Process.Start(InstructionsManual)
    End Sub

End Class
