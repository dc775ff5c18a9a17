' Collects two executable paths in the R and WinBugs text boxes, either through a file dialog
' opened by each browse button or by dropping a file onto that button. Both routes write to the
' same text boxes. Ok closes the dialog with an OK result only once both boxes hold text.
Option Strict On
Option Explicit On 
Imports System.Windows.Forms
Imports System.IO

Public Class SettingPaths
    Public maxltmp As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub WinBugsBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WinBugsBrowse.Click
        OpenFileDialog2.Filter = "Executable files (*.exe)|*.exe"
        OpenFileDialog2.ShowDialog()
        ' The box is replaced only when the dialog holds a non-empty name, so an empty selection
        ' leaves the current text in place.
        If OpenFileDialog2.FileName <> String.Empty Then
            WinBugs.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub RBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBrowse.Click
        OpenFileDialog1.Filter = "Executable files (*.exe)|*.exe"
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> String.Empty Then
            R.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ok.Click
        ' If either box is empty, a message is shown and DialogResult is left unchanged, so the
        ' form stays open.
        If R.Text.Length = 0 Or WinBugs.Text.Length = 0 Then
            MsgBox("Both paths must be specified.")
        Else
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub Browse_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles RBrowse.DragEnter, WinBugsBrowse.DragEnter
        ' Both buttons share this handler. Setting an Effect here is what lets the DragDrop
        ' handlers below receive the drop.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub

    Private Sub RBrowse_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles RBrowse.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim items As Object = e.Data.GetData(DataFormats.FileDrop)
            Dim arrFileNames() As String = CType(items, String())
            ' Only the first dropped file is used, and any further files are ignored.
            Dim file As String = arrFileNames(0)
            Dim fileExt As String = (System.IO.Path.GetExtension(file)).ToLower()
            If fileExt = ".lnk" Then
                Dim msg As String = "Sorry, shortcuts are not allowed." + vbCrLf + vbCrLf + "Please drag-and-drop the relevant .exe file onto button or click it to browse to .exe file."
                MsgBox(msg, MsgBoxStyle.Exclamation, "Shortcuts not allowed")
            ElseIf System.IO.Path.GetFileName(file).ToLower = "r.exe" Then
                R.Text = file
            End If
        End If
    End Sub

    Private Sub WinBugsBrowse_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles WinBugsBrowse.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim items As Object = e.Data.GetData(DataFormats.FileDrop)
            Dim arrFileNames() As String = CType(items, String())
            Dim file As String = arrFileNames(0)
            Dim fileExt As String = (System.IO.Path.GetExtension(file)).ToLower()
            If fileExt = ".lnk" Then
                Dim msg As String = "Sorry, shortcuts are not allowed." + vbCrLf + vbCrLf + "Please drag-and-drop the relevant .exe file onto button or click it to browse to .exe file."
                MsgBox(msg, MsgBoxStyle.Exclamation, "Shortcuts not allowed")
            ElseIf System.Text.RegularExpressions.Regex.Match(System.IO.Path.GetFileName(file), "winbugs", System.Text.RegularExpressions.RegexOptions.IgnoreCase).Success Then
                WinBugs.Text = file
            End If
        End If
    End Sub

End Class
