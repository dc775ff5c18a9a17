' Collects a sorted list of non-negative integer sample sizes (n values) in a dialog and, on
' confirmation, writes it to Problem.NList and Problem.nGivenN. Values come one at a time from
' nbox, or in batches from the sequence panel, whose four From/To/By/Len boxes derive one missing
' quantity from the other three. Every value, single or generated, goes through NValidate, which
' appends, re-sorts and calls UpdateNList to rebuild the displayed list, the drop list and the
' remaining capacity. Shared state is GivenN with nGivenN as its last used index (-1 when empty),
' bounded by max.n.len values.
Partial Public Class nvalues

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    ''' <summary>
    ''' Sized to indices 0..max.n.len on first load; only entries 0..nGivenN are meaningful and they
    ''' are kept sorted after each insertion.
    ''' </summary>
    Dim GivenN() As Integer
    ''' <summary>
    ''' Load runs its setup once, so showing the form again keeps the entered list and the nbox
    ''' suggestions instead of adding them twice.
    ''' </summary>
    Dim FirstLoad As Boolean = True
    Public nGivenN As Integer = -1
    ''' <summary>
    ''' Index order 0=From, 1=To, 2=By, 3=Len is what wLocked and the sequence cases in
    ''' btnOKSeq_Click rely on.
    ''' </summary>
    Dim tb(3) As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Index in tb of the disabled box whose quantity is derived from the other three, or -1 when
    ''' fewer or more than three boxes are filled.
    ''' </summary>
    Dim wLocked As Integer = -1
    ''' <summary>
    ''' Number of values that can still be added, max.n.len - nGivenN - 1; with max.n.len = 10 and
    ''' three values held (nGivenN = 2) it is 7. It also bounds Len in the sequence panel.
    ''' </summary>
    Dim NAvailableSSizes As Integer
    Private Sub nbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nbox.TextChanged
        ' Typing only reveals the accept button; NValidate hides it again once the entry has been
        ' processed.
        acceptnewnvalue.Visible = True
    End Sub

    Private Sub nbox_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nbox.SelectedValueChanged
        ' Picking a suggestion from the list adds it at once, with no need for the accept button.
        NValidate()
    End Sub

    Private Sub nvalues_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim n As Double
        Dim i As Integer
        Dim n1 As Integer = -1
        Dim n1Values(max.n.len) As Integer
        If ReviewingParms Then Ok.Text = "Back to problem description reviewal >>"
        If FirstLoad Then
            FirstLoad = False
            ReDim GivenN(max.n.len)
            NAvailableSSizes = max.n.len
            tb(0) = tbFrom
            tb(1) = tbTo
            tb(2) = tbBy
            tb(3) = tbLen
            If RevisitingProblem Then 'user wishes to revisit problem
                ' nGivenN is used as a last index here, since the copy below runs from 0 to
                ' nGivenN inclusive.
                nGivenN = nTokens(Problem.NList)
                nlist.Text = MySeparatedList(Problem.NList)
                Dim valuesfound() As String = MySplit(Problem.NList)
                For i = 0 To nGivenN
                    GivenN(i) = valuesfound(i)
                Next
                drop.Visible = True
                nvalues2drop.Items.Clear()
                MySort(GivenN, nGivenN, False)
                ' Capacity is recomputed because the revisited list already occupies part of the
                ' max.n.len slots.
                NAvailableSSizes = max.n.len - nGivenN - 1
                For i = 0 To nGivenN
                    nvalues2drop.Items.Add(GivenN(i).ToString)
                Next
            End If

            'If the user has entered values previously, then better repeat them
            If IO.File.Exists(PreviousNValues) Then
                FileOpen(1, PreviousNValues, OpenMode.Input)
                ' The first line of the file is a header; every later item is read as one number
                ' for the suggestion list.
                LineInput(1)    'jump headers
                While Not (EOF(1))
                    n1 += 1
                    Input(1, n)
                    n1Values(n1) = n
                End While
                FileClose(1)
                ' n1 is the last filled index (-1 for a file with only the header), so an empty
                ' file adds no suggestions.
                MySort(n1Values, n1, False)
                For i = 0 To n1
                    nbox.Items.Add(n1Values(i))
                Next
            Else
                ' Default suggestions, used when no file of earlier values exists.
                nbox.Items.Add(50)
                nbox.Items.Add(100)
                nbox.Items.Add(250)
                nbox.Items.Add(500)
                nbox.Items.Add(1000)
                nbox.Items.Add(2000)
                nbox.Items.Add(5000)
            End If
            Me.panelSeq.SendToBack()
            lblMaxLen.Text = "Max: " & NAvailableSSizes
        Else
            ' On later loads the list is already populated, so the drop controls are shown again.
            drop.Visible = True
        End If
    End Sub

    Private Sub Ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ok.Click
        ' nGivenN = -1 means the list is empty, and the dialog stays open.
        If nGivenN < 0 Then
            MsgBox("Warning: no value was entered for n(CASES)", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Ooops")
        Else
            ' The stored list is taken from the displayed text through NoSep, not rebuilt from
            ' GivenN.
            Problem.NList = NoSep(nlist.Text)
            Problem.nGivenN = nGivenN
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub acceptnewnvalue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles acceptnewnvalue.Click
        NValidate()
    End Sub


    Private Sub ndrop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ndrop.Click
        If nvalues2drop.SelectedIndex >= 0 Then
            ' After removal capacity is freed, so the input controls hidden at the maximum are
            ' shown again below.
            DropN(GivenN, CDbl(nvalues2drop.SelectedItem))
            UpdateNList()
            nboxlbl.Visible = True
            nbox.Visible = True
            reachedmaxnn.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Removes the first entry equal to n2drop by shifting later entries one place left, which
    ''' keeps the array sorted.
    ''' </summary>
    Private Sub DropN(ByRef n As System.Array, ByVal n2drop As Integer)
        Dim i, j As Integer
        For i = 0 To nGivenN
            If n(i) = n2drop Then
                For j = i To nGivenN - 1
                    n(j) = n(j + 1)
                Next
                Exit For
            End If
        Next
        nGivenN -= 1
        ' With the list emptied there is nothing left to drop, so the drop controls are hidden.
        If nGivenN < 0 Then drop.Visible = False
    End Sub

    ''' <summary>
    ''' With no argument the text in nbox is used. Checks run in order: numeric, no forbidden
    ''' decimal character, integer, non-negative; each failure shows its own message and leaves the
    ''' list unchanged.
    ''' </summary>
    Private Sub NValidate(Optional ByVal ssize As String = "")   'puts value in n list (array GivenN)
        Dim n As Integer
        If Len(ssize) = 0 Then ssize = nbox.Text
        If IsNumeric(ssize) Then
            If ForbiddenDecimalCharacter(ssize, "") Then
                MsgBox(AnyCommaInNumericEntryMsg, MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation, "Ambiguous values")
            ElseIf IsIntegerStr(ssize) Then
                n = CInt(ssize)
                If n < 0 Then
                    MsgBox("Sample size must be a non negative number", MsgBoxStyle.OKOnly Or MsgBoxStyle.Critical, "Invalid value")
                Else
                    nGivenN += 1
                    ' The new value goes into the next free slot, and MySort then puts it in order
                    ' among entries 0..nGivenN.
                    GivenN(nGivenN) = n
                    MySort(GivenN, nGivenN, False)
                    UpdateNList()
                    ' nGivenN = max.n.len - 1 means max.n.len values are held, so single-value
                    ' input is hidden.
                    If nGivenN = max.n.len - 1 Then
                        reachedmaxnn.Visible = True
                        nboxlbl.Visible = False
                        nbox.Visible = False
                    End If
                    ' The first value added makes the drop controls visible.
                    If nGivenN = 0 Then drop.Visible = True
                End If
            Else
                MsgBox("Only integer values can be entered for n.", MsgBoxStyle.OKOnly Or MsgBoxStyle.Critical, "Invalid value")
            End If
        Else
            MsgBox("Not a number!", MsgBoxStyle.OKOnly Or MsgBoxStyle.Critical, "Invalid value")
        End If
        acceptnewnvalue.Visible = False
    End Sub

    Private Sub UpdateNList()
        Dim i As Integer
        nvalues2drop.Items.Clear()
        If nGivenN < 0 Then
            nlist.Text = String.Empty
        Else
            ' Rebuilds the display text with ValuesSeparator plus a space between values and
            ' refills the drop list from GivenN, so both follow its sorted order.
            nlist.Text = GivenN(0)
            nvalues2drop.Items.Add(GivenN(0).ToString)
            For i = 1 To nGivenN
                nlist.Text &= ValuesSeparator & " " & GivenN(i)
                nvalues2drop.Items.Add(GivenN(i).ToString)
            Next
        End If
        NAvailableSSizes = max.n.len - nGivenN - 1
        lblMaxLen.Text = "Max: " & NAvailableSSizes
    End Sub

    Private Sub ViewInstructions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewInstructions.Click
        System.Diagnostics.Process.Start(InstructionsManual)
    End Sub

    Private Sub lnk2PanelSeq_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk2PanelSeq.LinkClicked
        If lnk2PanelSeq.Text = "Hide" Then
            lnk2PanelSeq.Text = "Add Sample Sizes Sequence"
            Me.panelSeq.SendToBack()
        Else
            lnk2PanelSeq.Text = "Hide"
            Me.panelSeq.BringToFront()
        End If
    End Sub

    Private Sub mnuAddSampleSizesSequence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddSampleSizesSequence.Click
        ' Opens the panel only when it is hidden, reusing the link handler so the link text stays
        ' in step.
        If lnk2PanelSeq.Text <> "Hide" Then lnk2PanelSeq_LinkClicked(sender, Nothing)
    End Sub

    Private Sub lnkClearAllEntries_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkClearAllEntries.LinkClicked
        Dim i As Integer = 0
        Do
            ' Each Clear raises AnyTextBox_TextChanged, which unlocks the derived box and disables
            ' btnOKSeq.
            tb(i).Clear()
            i += 1
        Loop While i <= 3
    End Sub

    Private Sub AnyTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFrom.TextChanged, tbTo.TextChanged, tbBy.TextChanged, tbLen.TextChanged
        Dim nw As Integer = 0
        Dim i, focus As Integer
        ' The log-spacing option applies only when By is the derived quantity, that is when its
        ' box is empty.
        cbEquallySpaced.Enabled = tb(2).Text.Trim.Length = 0
        For i = 0 To 3
            If tb(i).Text.Trim.Length > 0 Then
                nw += 1
            Else
                focus = i
            End If
        Next
        ' Exactly three filled boxes fix a sequence; the empty one is disabled and recorded. For
        ' example From=10, To=100, Len=5 filled leaves By empty, so wLocked = 2.
        If nw = 3 Then
            wLocked = focus
            tb(wLocked).Enabled = False
        ElseIf wLocked >= 0 Then
            tb(wLocked).Enabled = True
            wLocked = -1
        End If
        btnOKSeq.Enabled = (nw = 3)
    End Sub

    Private Sub btnOKSeq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOKSeq.Click
        Dim entriesOk As Boolean = True
        Dim From, ToN, Len, nfound As Integer
        Dim By As Double
        Dim msg As String = String.Empty
        Dim equallySpaced As Boolean
        Dim CurrValue, SequenceValue As Double
        Dim AcceptedValues, SampleSizesInSequence As Integer
        SampleSizesInSequence = 0
        AcceptedValues = 0
        ' Only the three user-given boxes are parsed. Since each check requires entriesOk, msg
        ' holds the message for the first failing box.
        If entriesOk And wLocked <> 0 Then
            If IsIntegerStr(tb(0).Text) Then
                From = CInt(tb(0).Text)
                If From < 0 Then
                    entriesOk = False
                End If
            Else
                entriesOk = False
            End If
            If Not entriesOk Then msg = "From: must be a non-negative integer."
        End If
        If entriesOk And wLocked <> 1 Then
            If IsIntegerStr(tb(1).Text) Then
                ToN = CInt(tb(1).Text)
                If ToN <= 0 Then
                    entriesOk = False
                End If
            Else
                entriesOk = False
            End If
            If Not entriesOk Then msg = "To: must be a positive integer."
        End If
        If entriesOk And wLocked <> 2 Then
            If IsNumeric(tb(2).Text) Then
                By = CDbl(tb(2).Text)
                If By <= 0 Then
                    entriesOk = False
                End If
            Else
                entriesOk = False
            End If
            If Not entriesOk Then msg = "By: must be a positive number."
        End If
        If entriesOk And wLocked <> 3 Then
            If IsIntegerStr(tb(3).Text) Then
                Len = CInt(tb(3).Text)
                ' Len must fit in the remaining capacity NAvailableSSizes.
                If Len < 2 Or Len > NAvailableSSizes Then
                    entriesOk = False
                    msg = "Len: must be an integer between 2 and  " & NAvailableSSizes & "."
                End If
            Else
                entriesOk = False
                msg = "Len: must be an integer between 2 and  " & NAvailableSSizes & "."
            End If
        End If
        If entriesOk Then
            ' cbEquallySpaced counts only while enabled, which is when By is derived.
            equallySpaced = cbEquallySpaced.Enabled And cbEquallySpaced.Checked
            If wLocked = 0 Then 'by ToN (Len)
                ' From is derived: Len values ending at To. To=100, By=10, Len=4 gives 70, 80, 90,
                ' 100.
                For CurrValue = ToN - (Len - 1) * By To ToN Step By
                    SampleSizesInSequence += 1
                    ' Values below zero and values beyond capacity are skipped but still counted
                    ' in SampleSizesInSequence, which produces the note at the end.
                    If CurrValue >= 0 And nGivenN < max.n.len - 1 Then
                        ' Math.Round rounds midpoints to the even neighbour by default, so 2.5
                        ' becomes 2; nfound is passed to NValidate as text and checked again
                        ' there.
                        nfound = CInt(Math.Round(CurrValue))
                        NValidate(nfound)
                        AcceptedValues += 1
                    End If
                Next
            ElseIf wLocked = 1 Then 'From by (Len)
                ' To is derived: Len values starting at From. From=50, By=25, Len=3 gives 50, 75,
                ' 100.
                For CurrValue = From To From + (Len - 1) * By Step By
                    SampleSizesInSequence += 1
                    If CurrValue >= 0 And nGivenN < max.n.len - 1 Then
                        nfound = CInt(Math.Round(CurrValue))
                        NValidate(nfound)
                        AcceptedValues += 1
                    End If
                Next
            ElseIf wLocked = 2 Then '(FromN ToN Len)
                Dim l1, l2 As Double
                Dim i As Integer
                l1 = From
                l2 = ToN
                ' By is derived: Len values spread evenly from From to To, either linearly or
                ' evenly in log space.
                If equallySpaced Then
                    l1 = Math.Log(l1)
                    l2 = Math.Log(l2)
                End If
                ' Linear From=0, To=100, Len=5 gives By=25 and 0, 25, 50, 75, 100. With log
                ' spacing, From=10, To=1000, Len=3 gives exp of evenly spaced logs, 10, 100, 1000.
                By = (l2 - l1) / (Len - 1)
                CurrValue = l1
                For i = 1 To Len
                    SampleSizesInSequence += 1
                    SequenceValue = IIf(equallySpaced, Math.Exp(CurrValue), CurrValue)
                    If SequenceValue >= 0 And nGivenN < max.n.len - 1 Then
                        nfound = CInt(Math.Round(SequenceValue))
                        NValidate(nfound)
                        AcceptedValues += 1
                    End If
                    CurrValue += By
                Next

            Else   'wlocked=3 ( from To (by))
                ' Len is derived: values from From to To in steps of By. From=100, To=500, By=200
                ' gives 100, 300, 500.
                For CurrValue = From To ToN Step By
                    SampleSizesInSequence += 1
                    If CurrValue >= 0 And nGivenN < max.n.len - 1 Then
                        nfound = CInt(Math.Round(CurrValue))
                        NValidate(nfound)
                        AcceptedValues += 1
                    End If
                Next
            End If
            ' Reports how many generated values were skipped by the sign or capacity limits.
            If SampleSizesInSequence > AcceptedValues Then
                msg = "Only " & AcceptedValues & " of the " & SampleSizesInSequence & " sample sizes defined in sequence were accepted."
                MsgBox(msg, MsgBoxStyle.Information Or MsgBoxStyle.OKOnly, "Note")
            End If

        Else
            MsgBox(msg, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, "Ooops")
        End If

    End Sub
End Class
