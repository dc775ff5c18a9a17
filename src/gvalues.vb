''' <summary>
''' Collects positive g values for Problem and keeps them sorted ascending in array g, where
''' nSelectedg is the index of the last value, so -1 means none. On first load the array is sized
''' and filled from Problem.gList when revisiting a problem; otherwise the entry box is offered
''' sorted values from the PreviousGValues file, or 1 when that file is absent. An accepted entry is
''' rounded to two digits, must exceed zero, and is appended, sorted and shown through UpdateGList,
''' which rebuilds both the separated text and the drop list. Dropping a value shifts the later
''' values down, and Ok writes the list back to Problem only when at least one value exists.
''' </summary>
Public Class gvalues

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private g() As Double
    Public nSelectedg As Integer = -1
    Private ndigits As Integer = 2
    Public FirstLoad As Boolean = True

    Private Sub gbox_TextChanged( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) _
    Handles gbox.TextChanged
        acceptnewgvalue.Visible = True
    End Sub

    Private Sub gbox_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gbox.SelectedValueChanged
        GValidate()
    End Sub

    Private Sub gvalues_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles MyBase.Load

        Dim ff As Integer
        Dim toks() As String
        Dim gFromFile As Double

        Dim lastline As Integer = -1

        If ReviewingParms Then
            Ok.Text = "Back to problem description reviewal >>"
        End If

        If FirstLoad Then

            ReDim g(max.g.len)

            If RevisitingProblem Then

                nSelectedg = nTokens(Problem.gList)
                ' note that the returned value of nSelectedg is one less than the actual # of g's
                glist.Text = MySeparatedList(Problem.gList)
                toks = MySplit(Problem.gList)
                For ff = 0 To nSelectedg
                    g(ff) = CDbl(toks(ff))
                Next ff
                MySort(g, nSelectedg, asdouble:=True)
                For ff = 0 To nSelectedg
                    gbox.Items.Add(g(ff))
                    gvalues2drop.Items.Add(g(ff))
                Next

            Else

                If System.IO.File.Exists(PreviousGValues) Then

                    FileOpen(1, PreviousGValues, OpenMode.Input)
                    LineInput(1) ' to skip the first line with the title
                    Dim gFromFile2sort(max.g.len) As Double
                    Do While Not EOF(1)
                        Input(1, gFromFile)
                        lastline += 1 : gFromFile2sort(lastline) = gFromFile
                    Loop
                    FileClose(1)

                    MySort(gFromFile2sort, lastline, asdouble:=True)
                    For ff = 0 To lastline
                        gbox.Items.Add(gFromFile2sort(ff))
                    Next ff
                Else
                    gbox.Items.Add(1)
                End If

            End If

        Else
                drop.Visible = True
        End If

        FirstLoad = False

    End Sub

    Private Sub Ok_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs _
            ) Handles Ok.Click

        If nSelectedg < 0 Then
            MsgBox("No value was entered for g", MsgBoxStyle.Exclamation, "Warning")
        Else
            Problem.gList = NoSep(glist.Text)
            Problem.nSelectedg = nSelectedg
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub

    Private Sub acceptnewgvalue_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles acceptnewgvalue.Click
        GValidate()
    End Sub

    Private Sub gdrop_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles gdrop.Click
        If gvalues2drop.SelectedIndex >= 0 Then
            DropG(g, CDbl(gvalues2drop.SelectedItem))
            UpdateGList()
            gboxlbl.Visible = True
            gbox.Visible = True
            reachedmaxng.Visible = False
        End If
    End Sub

    Private Sub DropG( _
        ByRef g() As Double, _
        ByVal g2drop As Double _
        )
        Dim jj, ii As Integer

        For jj = 0 To nSelectedg
            If g(jj) = g2drop Then
                For ii = jj To nSelectedg - 1
                    g(ii) = g(ii + 1)
                Next ii
                Exit For
            End If
        Next jj

        nSelectedg -= 1

        If nSelectedg < 0 Then
            drop.Visible = False
        End If

    End Sub

    Private Sub GValidate()
        Dim gtemp As Double
        If IsNumeric(gbox.Text) Then
            If ForbiddenDecimalCharacter(gbox.Text, "") Then
                MsgBox(AnyCommaInNumericEntryMsg, MsgBoxStyle.Exclamation, "Ambiguous values")
            Else
                gtemp = Math.Round(CDbl(gbox.Text), ndigits)
                If gtemp <= 0 Then
                    MsgBox("g must be a positive number.", MsgBoxStyle.Critical, "Invalid value")
                Else
                    nSelectedg += 1 : g(nSelectedg) = gtemp
                    MySort(g, nSelectedg, asdouble:=True)
                    UpdateGList()
                    If nSelectedg = max.g.len - 1 Then
                        reachedmaxng.Visible = True
                        gboxlbl.Visible = False
                        gbox.Visible = False
                    End If
                    If nSelectedg = 0 And Not ReviewingParms Then
                        drop.Visible = True
                    End If

                End If
            End If
        Else
            MsgBox("Not a number!", MsgBoxStyle.Critical, "Error")
        End If
        acceptnewgvalue.Visible = False
    End Sub

    Private Sub UpdateGList()

        Dim ff As Integer

        gvalues2drop.Items.Clear()

        If nSelectedg < 0 Then ' no items left
            glist.Text = String.Empty
        Else
            glist.Text = CStr(g(0))
            gvalues2drop.Items.Add(g(0).ToString)
            For ff = 1 To nSelectedg
                glist.Text &= ValuesSeparator & " " & CStr(g(ff))
                gvalues2drop.Items.Add(g(ff).ToString)
            Next
        End If

    End Sub

    Private Sub ViewInstructions_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles ViewInstructions.Click
        Call Process.Start(InstructionsManual)
    End Sub

    Private Sub gvalues2drop_SelectedIndexChanged( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
        ) Handles gvalues2drop.SelectedIndexChanged

    End Sub
End Class
