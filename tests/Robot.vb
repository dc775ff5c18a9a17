Imports System.Reflection

''' <summary>
''' Works the dialogs that a step opens: each modal form is handed once to act (posted with
''' BeginInvoke, so that dialogs it opens in turn still get timer ticks); a form that act leaves
''' alone is closed with answer, and its caption and message are kept.
''' </summary>
Friend Module Robot
    Public Function Closing(ByVal stepToRun As Action, Optional ByVal act As Func(Of Form, Boolean) = Nothing, Optional ByVal answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim seen As New List(Of String)
        Dim acted As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               acted.RemoveWhere(Function(f) Not f.Visible)
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal AndAlso f.Visible AndAlso acted.Add(f) Then
                                       f.BeginInvoke(New Action(Sub()
                                                                    If act Is Nothing OrElse Not act(f) Then
                                                                        seen.Add(f.Text & ": " & MessageOf(f))
                                                                        f.DialogResult = answer
                                                                    End If
                                                                End Sub))
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            stepToRun()
        Finally
            t.Dispose()
        End Try
        Return seen
    End Function

    Private Function MessageOf(ByVal f As Form) As String
        Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(text Is Nothing, "", CStr(text.GetValue(f)))
    End Function

    ''' <summary>Raises a LinkLabel's LinkClicked as a click on its link would.</summary>
    Public Sub ClickLink(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ''' <summary>A fresh folder for one test's files.</summary>
    Public Function NewFolder() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "vbsellenor-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>
    ''' Starts the program's Sub main in-process with the positional arguments that its caller
    ''' sends: the header (arguments 1 to 8) and then the action's own.
    ''' </summary>
    Public Sub RunMain(ByVal dir As String, ByVal changeLogVersion As String, ByVal ParamArray actionArgs() As String)
        Dim header = {"VBSELLENOR.exe", "SELLENOR", "1.0.1", "http://www.bayes-software.example", ChangeLogAt(dir, changeLogVersion),
                      Path.Combine(dir, "dna.txt"), Path.Combine(dir, "settings.txt"), "False", dir}
        GetType(SELLENOR).GetField("args", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, header.Concat(actionArgs).ToArray())
        SELLENOR.main()
    End Sub

    ''' <summary>Writes a change log naming the current version and returns its file:// address.</summary>
    Public Function ChangeLogAt(ByVal dir As String, ByVal version As String) As String
        Dim file = Path.Combine(dir, "changelog.html")
        IO.File.WriteAllText(file, "<html><!-- Current version: " & version & " --></html>")
        Return New Uri(file).AbsoluteUri
    End Function

    ''' <summary>Runs main once (action 91, whose dialog is closed) so that keys and options are set as main sets them,
    ''' then puts back the module state that a test may have changed and the program starts with.</summary>
    Public Sub Started()
        If SELLENOR.key.OUTFILE Is Nothing Then Closing(Sub() RunMain(NewFolder(), "1.0.1", "91", "none.html"))
        SELLENOR.ReviewingParms = False
        SELLENOR.RevisitingProblem = False
        SELLENOR.RunFromScripts = False
        SELLENOR.MoreRecentVersionAvailable = False
    End Sub
End Module

Friend Module Opener
    ''' <summary>An executable file that marks itself opened when Process.Start runs it.</summary>
    Public Function NewOpener(ByVal dir As String, ByVal name As String) As String
        Dim file = Path.Combine(dir, name)
        IO.File.WriteAllText(file, "#!/bin/sh" & vbLf & "touch ""$0.opened""" & vbLf)
        Process.Start("chmod", "+x """ & file & """").WaitForExit()
        Return file
    End Function

    Public Function WasOpened(ByVal file As String) As Boolean
        For i = 1 To 50
            If IO.File.Exists(file & ".opened") Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function
End Module
