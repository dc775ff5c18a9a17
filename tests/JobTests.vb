<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>One test for each job that the program offers, through its own forms and module.</summary>
Public Class JobTests

    Public Sub New()
        Started()
    End Sub

    <Fact>
    Public Sub PathsAreWrittenOnlyOnceBothAreGiven()
        Dim dir = NewFolder()
        Dim stayedOpen As Boolean
        Dim seen = Closing(Sub() RunMain(dir, "1.0.1", "4", "/opt/R/bin/R.exe", ""),
                           Function(f)
                               Dim paths = TryCast(f, SettingPaths)
                               If paths Is Nothing Then Return False
                               paths.Ok.PerformClick()
                               stayedOpen = paths.Visible And paths.DialogResult = DialogResult.None
                               paths.WinBugs.Text = "/opt/WinBUGS14/WinBUGS14.exe"
                               paths.Ok.PerformClick()
                               Return True
                           End Function)
        Assert.True(stayedOpen)
        Assert.EndsWith("Both paths must be specified.", seen.Single())
        Assert.Equal({"/opt/R/bin/R.exe", "/opt/WinBUGS14/WinBUGS14.exe"}, File.ReadAllLines(Path.Combine(dir, "settings.txt")))
    End Sub

    <Fact>
    Public Sub ErrorPromptOpensTheLogFileAndCloses()
        Dim dir = NewFolder()
        Dim f As New ErrorMsg
        f.logfile.Text = NewOpener(dir, "run.log")
        f.MainOutputFile.Text = NewOpener(dir, "out.html")
        f.Show()
        ClickLink(f.logfile)
        Assert.True(WasOpened(f.logfile.Text))
        ClickLink(f.MainOutputFile)
        Assert.True(WasOpened(f.MainOutputFile.Text))
        f.Ok.PerformClick()
        Assert.Equal(DialogResult.OK, f.DialogResult)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub OutputFilesListOneItemPerGAndShowTheSelectedOdcFile()
        SELLENOR.AnyODC = True
        SELLENOR.gCard = 1
        SELLENOR.g = {"1", "2"} : SELLENOR.ssize = {"120", "90"} : SELLENOR.ODCFile = {"/r/g1.odc", "/r/g2.odc"}
        Dim f As New ViewOutputFiles
        f.Show()
        Assert.Equal({"g = 1, n(cases) = 120", "g = 2, n(cases) = 90"}, f.gValues.Items.Cast(Of String))
        Assert.Equal("/r/g1.odc", f.Link2ODCFile.Text)
        f.gValues.SelectedIndex = 1
        Assert.Equal("/r/g2.odc", f.Link2ODCFile.Text)
        Assert.Equal("WinBUGS output file for g = 2", f.lblWinBUGSOutputFile.Text)
        f.Dispose()

        SELLENOR.gCard = 0
        Dim one As New ViewOutputFiles
        one.Show()
        Assert.True(one.Link2ODCFile1.Visible)
        Assert.Equal("/r/g1.odc", one.Link2ODCFile1.Text)
        Assert.Equal(0, one.gValues.Items.Count)
        one.Dispose()
    End Sub

    <Fact>
    Public Sub WinBugsKeyDialogClosesWithOk()
        Dim f As New DownloadWinBUGSImmortalityKey
        Dim result As DialogResult
        Closing(Sub() result = f.ShowDialog(), Function(d)
                                                 DirectCast(d, DownloadWinBUGSImmortalityKey).Ok.PerformClick()
                                                 Return True
                                             End Function)
        Assert.Equal(DialogResult.OK, result)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ResumeVerdictsLayOutTheMessageAndRecordTheAnswer()
        Dim dir = NewFolder()
        Dim invalid As New Msg With {.Verdict = SELLENOR.Action.resumeInvalid}
        invalid.Show()
        Assert.Equal("Incorrect file", invalid.Text)
        Assert.False(invalid.No.Visible Or invalid.TopLabel.Visible Or invalid.BottomMsg.Visible)
        invalid.Dispose()

        Dim early As New Msg With {.Verdict = SELLENOR.Action.resumeTooEarly}
        early.Show()
        Assert.Equal("Ok >", early.Yes.Text)
        Assert.False(early.No.Visible)
        early.Dispose()

        Dim declined As New Msg With {.Verdict = SELLENOR.Action.resumeComplete}
        declined.Show()
        Assert.True(declined.No.Visible)
        declined.No.PerformClick()
        Assert.False(declined.Restart)
        declined.Dispose()

        ' Action 90 through main: Yes, then a file name in the save dialog.
        Dim answer = Path.Combine(dir, "answer.txt")
        Dim newOutput = Path.Combine(dir, "again.html")
        Closing(Sub() RunMain(dir, "1.0.1", "90", Path.Combine(dir, "old.html"), answer),
                Function(f)
                    Dim m = TryCast(f, Msg)
                    If m Is Nothing Then Return False
                    m.SaveFileDialog1.FileName = newOutput
                    m.Yes.PerformClick()
                    Return True
                End Function)
        Assert.Equal({"True", newOutput}, File.ReadAllLines(answer))
    End Sub

End Class
