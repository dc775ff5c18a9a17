''' <summary>
''' Runs a step that opens modal dialogs (MsgBox, ShowDialog) and closes each one from a timer,
''' keeping the captions of those it closed.
''' </summary>
Friend Module Dialogs
    Public Function Closing(ByVal stepToRun As Action, Optional ByVal answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim seen As New List(Of String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal Then seen.Add(f.Text) : f.DialogResult = answer
                               Next
                           End Sub
        t.Start()
        stepToRun()
        t.Stop()
        t.Dispose()
        Return seen
    End Function
End Module
