''' <summary>
''' Lets the user pick saved scripts to run, view or delete, working on shared script data rather
''' than its own copy. After ListScripts, row n of ScriptsListBox shows script(scriptindex(n)), so
''' each handler maps a selected row through scriptindex before touching a script. Sorting rewrites
''' or reverses scriptindex, and because ListScripts clears the list box, RegisterSelectedScripts
''' must first copy the current selection into each script's selected flag. Run sets shared flags,
''' then ConfirmOutputfileLocation checks output files and may redirect them before the form reports
''' OK.
''' </summary>
Public Class ScriptsList
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Guards the Load handler so the list is sorted and filled only on the first Load; later Load
    ''' events keep the current order and selection.
    ''' </summary>
    Public FirstLoad As Boolean = True
    ''' <summary>
    ''' Set by ConfirmOutputfileLocation: True unless the user left a save dialog without choosing a
    ''' file. Run_Click accepts the selection only when it is True.
    ''' </summary>
    Public SuccessfulOutputfileLocationConfirmation As Boolean
    ''' <summary>
    ''' Current sort mode, used as an index into ScriptsOrder: 1 for entry date, 0 for alphabetical.
    ''' It starts at 1 to match the entry-date sort done on the first Load.
    ''' </summary>
    Private SortKey As Integer = 1

    Private Sub Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Delete.Click

        Dim nselected As Integer = ScriptsListBox.SelectedItems.Count
        Dim s As Integer
        Dim rs As MsgBoxResult

        If nselected = 0 Then MsgBox("No script file selected.", vbExclamation, "Script deletion") : Exit Sub   ' VB.Net specific: "null operation"

        rs = MsgBox("Selected scripts will be permanently deleted without being submitted.", vbExclamation + vbOKCancel, "Script deletion")
        If rs = MsgBoxResult.Cancel Then Exit Sub

        ' Selected rows are display positions, so each is mapped through scriptindex to the script
        ' whose file is removed. Every file is deleted before the list is reread, so scriptindex
        ' keeps the same meaning throughout the loop.
        For Each s In ScriptsListBox.SelectedIndices
            ' Remove script file
            IO.File.Delete(script(scriptindex(s)).fname)
        Next

        'load script names
        ReadScriptsList()

        mscripts.Text = nScripts & " scripts"

        ListScripts()
    End Sub

    Private Sub ScriptsList_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If FirstLoad Then

            'Prepopulate list of scripts
            SortByEntryDate()

            ListScripts()
            FirstLoad = False

            mscripts.Text = nScripts & " scripts"
        End If
    End Sub

    Private Sub ListScripts()

        Dim n As Integer

        ' Clearing drops the list box's own selection, so the selected flag on each script is what
        ' carries the selection across a rebuild.
        ScriptsListBox.Items.Clear()
        For n = 0 To nScripts - 1
            ScriptsListBox.Items.Add(script(scriptindex(n)).lbl)
            ' SetSelected takes row n, the row just added, not the script index.
            If script(scriptindex(n)).selected Then ScriptsListBox.SetSelected(n, True)
        Next
    End Sub

    Private Sub Run_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Run.Click

        Dim nselected As Integer = ScriptsListBox.SelectedItems.Count

        If nselected = 0 Then MsgBox("No script file selected.", vbExclamation, "Running scripts") : Exit Sub   ' VB.Net specific: "null operation"

        ' Shared flags for the caller: run from these scripts, and whether to delete them once
        ' submitted.
        RunFromScripts = True
        DeleteScriptsAfterSubmission = DeleteAfterSubmission.Checked

        ConfirmOutputfileLocation()
        ' On failure the form stays open so the user can press Run again; the overwrite checks are
        ' redone from scratch on that click.
        If SuccessfulOutputfileLocationConfirmation Then
            DialogResult = DialogResult.OK
        Else
            Dim msg As String = "Alternate output file location was not specified for a few scripts." & vbCr & vbLf
            msg &= "To proceed, please click Run again and either confirm or choose alternate output file location for each script" & vbCr & vbLf
            msg &= "that would overwite an existing file."
            MsgBox(msg, vbCritical, "Sorry")
        End If

    End Sub

    Private Sub SelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAll.Click
        Dim s As Integer
        For s = 0 To nScripts - 1
            ScriptsListBox.SetSelected(s, True)
        Next
    End Sub

    Private Sub View_Click(ByVal sender As Object, ByVal e As EventArgs) Handles View.Click

        Dim nselected As Integer = ScriptsListBox.SelectedItems.Count
        Dim s As Integer
        Dim msg As String

        If nselected = 0 Then MsgBox("No script file selected.", vbExclamation, "Viewing script") : Exit Sub ' "Null operation"
        If nselected > 1 Then MsgBox("Too many script files selected." & vbCr & vbLf & "Please select only one script to view at a time.", vbExclamation, "Viewing script") : Exit Sub

        ' SelectedIndex is a row, mapped through scriptindex to the script; exactly one row is
        ' selected at this point.
        s = scriptindex(ScriptsListBox.SelectedIndex)
        If IO.File.Exists(script(s).HtmlOutfile) Then
            ' The HTML output file is handed to Process.Start to open it outside this form.
            Process.Start(script(s).HtmlOutfile)
        Else
            msg = "Sorry. The temporary Html Output File corresponding to this script cannot be found: hence this script cannot be viewed." & vbCr & vbLf
            msg &= "However, it can still be run."
            MsgBox(msg, vbExclamation, "Viewing script")
        End If
    End Sub

    Private Sub ViewInstructions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewInstructions.Click
        Process.Start(InstructionsManual)
    End Sub

    Private Sub Sort_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Sort.Click
        RegisterSelectedScripts()
        ' Flipping the sign records the new direction. mnuSortAlphabetically reads it when it
        ' re-sorts alphabetically.
        ScriptsOrder(SortKey) *= -1
        ' Reversing the display order flips either sort without re-sorting; the selection saved
        ' just above is restored by ListScripts.
        System.Array.Reverse(scriptindex)
        ListScripts()
    End Sub

    Private Sub mnuSortByEntryDate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSortByEntryDate.Click

        ' Does nothing when entry-date sort is already active, so repeated clicks keep the current
        ' direction.
        If SortKey <> 1 Then

            mnuSortByEntryDate.Checked = True
            mnuSortAlphabetically.Checked = False
            SortKey = 1

            RegisterSelectedScripts()
            SortByEntryDate()
            ListScripts()
        End If
    End Sub

    Private Sub mnuSortAlphabetically_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSortAlphabetically.Click

        ' Sized before the SortKey test. With nScripts = 0 this gives an empty array.
        Dim lbl(nScripts - 1) As String

        If SortKey <> 0 Then

            mnuSortByEntryDate.Checked = False
            mnuSortAlphabetically.Checked = True
            SortKey = 0

            RegisterSelectedScripts()

            Dim s, s2 As Integer
            Dim indexed(nScripts - 1) As Boolean
            For s = 0 To nScripts - 1
                ' Labels are compared lower-cased, so "b" and "B" sort the same; the indexed flags
                ' give such scripts distinct slots.
                lbl(s) = script(s).lbl.ToLower
            Next
            System.Array.Sort(lbl)
            ' Each sorted position takes the first unused script with that lower-cased label.
            ' Example: labels b, A, B lower to b, a, b, sort to a, b, b, and give scriptindex 1,
            ' 0, 2.
            For s = 0 To nScripts - 1
                For s2 = 0 To nScripts - 1
                    If script(s2).lbl.ToLower = lbl(s) And Not indexed(s2) Then
                        scriptindex(s) = s2
                        indexed(s2) = True
                        Exit For
                    End If
                Next
            Next
            ' A negative ScriptsOrder(0), set by an earlier Sort click, means descending, so the
            ' ascending result is reversed.
            If ScriptsOrder(SortKey) < 0 Then Array.Reverse(scriptindex)
            ListScripts()
        End If
    End Sub

    ''' <summary>
    ''' Copies the list box selection into each script's selected flag, clearing the others first.
    ''' Call it before anything changes scriptindex, because SelectedIndices are rows in the old
    ''' order.
    ''' </summary>
    Private Sub RegisterSelectedScripts()
        Dim s As Integer
        For s = 0 To nScripts - 1
            script(s).selected = False
        Next
        For Each s In ScriptsListBox.SelectedIndices
            script(scriptindex(s)).selected = True
        Next
    End Sub

    Private Sub ConfirmOutputfileLocation()

        Dim k As Integer
        Dim j As Integer
        Dim nFilesOverwritten As Integer = 0
        Dim msg As String
        Dim mr As MsgBoxResult
        Dim s As Integer

        SuccessfulOutputfileLocationConfirmation = True

        ' First pass: flag and count each selected script whose output file exists and for which
        ' IsTemplate returns False. The flag is reset first so an earlier run leaves no stale
        ' marks.
        For Each k In ScriptsListBox.SelectedIndices
            s = scriptindex(k)
            script(s).AskOverwritePermission = False
            If IO.File.Exists(script(s).HtmlOutfile) Then
                If Not IsTemplate(script(s).HtmlOutfile) Then script(s).AskOverwritePermission = True : nFilesOverwritten += 1
            End If
        Next

        If nFilesOverwritten > 0 Then

            j = ScriptsListBox.SelectedItems.Count

            ' Wording depends on counts: two or more overwrites give the plural message; one
            ' overwrite with one selected script gives "This script"; one overwrite among, say,
            ' three selected gives "A script".
            If nFilesOverwritten > 1 Then
                msg = "Some of the selected scripts (" & nFilesOverwritten & ") would overwrite existing output files." & vbCr & vbLf
                msg &= "You will next be asked to confirm overwrite or modify output files location."
            ElseIf j = 1 Then
                msg = "This script would overwrite an existing output file." & vbCr & vbLf
                msg &= "You will next be asked to confirm overwrite or modify output file location."
            Else
                msg = "A script would overwrite an existing output file." & vbCr & vbLf
                msg &= "You will next be asked to confirm overwrite or modify output file location."
            End If

            MsgBox(msg, vbInformation, "Possible overwrite")

            ' Second pass asks about each flagged script in turn. Yes keeps the existing path; No
            ' opens the save dialog.
            For Each k In ScriptsListBox.SelectedIndices
                s = scriptindex(k)
                If script(s).AskOverwritePermission Then
                    msg = "Running script " & script(s).lbl & " would write output to file " & script(s).HtmlOutfile & "," & vbCr & vbLf
                    msg &= "which already exists." & vbCr & vbLf & vbCr & vbLf & "Overwrite?"
                    mr = MsgBox(msg, vbYesNo + vbCritical, "Possible overwrite")
                    If mr = MsgBoxResult.No Then
                        SaveFileDialog1.Filter = Pkg.name & " Output File (*.html)|*.html"
                        SaveFileDialog1.Title = "Save " & script(s).lbl & " Output As:"
                        ' Clearing FileName first means an empty name afterwards shows the dialog
                        ' was left without a choice.
                        SaveFileDialog1.FileName = String.Empty
                        SaveFileDialog1.ShowDialog()
                        If SaveFileDialog1.FileName <> String.Empty Then
                            script(s).HtmlOutfile = SaveFileDialog1.FileName
                        Else
                            ' Leaving the dialog without a file stops the questions for the
                            ' remaining scripts and makes Run_Click reject the selection; paths
                            ' already changed for earlier scripts are kept.
                            SuccessfulOutputfileLocationConfirmation = False
                            Exit For
                        End If
                    End If
                End If
            Next
        End If

    End Sub

    Private Sub lblLargerView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLargerView.Click
        ' Width in pixels added to the form, panel, list box and SelectAll. Controls at the right
        ' edge shift by the same amount to stay aligned.
        Dim Extra As Integer = 440

        ' Hiding the label allows this widening only once per form.
        lblLargerView.Visible = False

        Run.Location = New Point(Run.Location.X + Extra, Run.Location.Y)
        DeleteAfterSubmission.Location = New Point(DeleteAfterSubmission.Location.X + Extra, DeleteAfterSubmission.Location.Y)
        Delete.Location = New Point(Delete.Location.X + Extra, Delete.Location.Y)
        View.Location = New Point(View.Location.X + Extra, View.Location.Y)
        mscripts.Location = New Point(mscripts.Location.X + Extra, mscripts.Location.Y)

        panel.Size = New Size(panel.Width + Extra, panel.Height)
        ScriptsListBox.Size = New Size(ScriptsListBox.Width + Extra, ScriptsListBox.Height)
        SelectAll.Size = New Size(SelectAll.Width + Extra, SelectAll.Height)
        Me.Size = New Size(Me.Width + Extra, Me.Height)
    End Sub
End Class
