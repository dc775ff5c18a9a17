<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class JobTests

    <Fact>
    Public Sub PathsAreAcceptedOnlyWhenBothAreGiven()
        Dim f As New SettingPaths
        f.R.Text = "/opt/R/bin/R.exe"
        f.Show()
        Dim seen = Closing(Sub() f.Ok.PerformClick())
        Assert.Equal(1, seen.Count)
        Assert.NotEqual(DialogResult.OK, f.DialogResult)
        f.WinBugs.Text = "/opt/WinBUGS14/WinBUGS14.exe"
        f.Ok.PerformClick()
        Assert.Equal(DialogResult.OK, f.DialogResult)
        f.Dispose()
    End Sub

End Class
