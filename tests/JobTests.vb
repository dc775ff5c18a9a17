<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>One test for each job that the program offers, through its own forms and module.</summary>
Public Class JobTests

    ''' <summary>
    ''' xUnit builds a fresh instance for each test, so Started runs before every test: it fills the
    ''' module's keys through one run of main while they are still unset, and clears the shared
    ''' flags that an earlier test may have left on.
    ''' </summary>
    Public Sub New()
        Started()
    End Sub

    <Fact>
    Public Sub PathsAreWrittenOnlyOnceBothAreGiven()
        ' RunMain writes its change log here and passes dir/settings.txt as the seventh header
        ' argument, which is the file read back at the end.
        Dim dir = NewFolder()
        Dim stayedOpen As Boolean
        ' Action 4 gets an R path and an empty WinBUGS path. act handles only the SettingPaths
        ' form, so any other modal form, such as the refusal message, is closed with OK and its
        ' text lands in seen.
        Dim seen = Closing(Sub() RunMain(dir, "1.0.1", "4", "/opt/R/bin/R.exe", ""),
                           Function(f)
                               Dim paths = TryCast(f, SettingPaths)
                               If paths Is Nothing Then Return False
                               ' This first click comes while the WinBUGS box is still empty. The
                               ' refusal it raises is a nested modal form that Closing's timer
                               ' must close, which is why act runs posted and not inside the tick.
                               paths.Ok.PerformClick()
                               ' Staying open means the form is still visible and has DialogResult
                               ' None after the refusal.
                               stayedOpen = paths.Visible And paths.DialogResult = DialogResult.None
                               paths.WinBugs.Text = "/opt/WinBUGS14/WinBUGS14.exe"
                               paths.Ok.PerformClick()
                               Return True
                           End Function)
        Assert.True(stayedOpen)
        Assert.EndsWith("Both paths must be specified.", seen.Single())
        ' The file must hold just the two paths, one per line with R first, and nothing from the
        ' refused click.
        Assert.Equal({"/opt/R/bin/R.exe", "/opt/WinBUGS14/WinBUGS14.exe"}, File.ReadAllLines(Path.Combine(dir, "settings.txt")))
    End Sub

    <Fact>
    Public Sub ErrorPromptOpensTheLogFileAndCloses()
        Dim dir = NewFolder()
        Dim f As New ErrorMsg
        ' NewOpener writes shell scripts that touch a .opened marker beside themselves, so a link
        ' that starts its text leaves a file. WasOpened polls for that file up to 50 times, 100 ms
        ' apart.
        f.logfile.Text = NewOpener(dir, "run.log")
        f.MainOutputFile.Text = NewOpener(dir, "out.html")
        ' Show, not ShowDialog, runs no modal loop, so the links can be clicked directly from the
        ' test.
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
        ' The three arrays are read by the same index: item i pairs g(i) with ssize(i), and its
        ' link shows ODCFile(i).
        SELLENOR.AnyODC = True
        SELLENOR.gCard = 1
        SELLENOR.g = {"1", "2"} : SELLENOR.ssize = {"120", "90"} : SELLENOR.ODCFile = {"/r/g1.odc", "/r/g2.odc"}
        Dim f As New ViewOutputFiles
        f.Show()
        ' With gCard 1 the form lists one item per g value and starts on the first one, whose .odc
        ' file the link shows.
        Assert.Equal({"g = 1, n(cases) = 120", "g = 2, n(cases) = 90"}, f.gValues.Items.Cast(Of String))
        Assert.Equal("/r/g1.odc", f.Link2ODCFile.Text)
        ' Changing the selection updates both the link and its caption to the chosen g.
        f.gValues.SelectedIndex = 1
        Assert.Equal("/r/g2.odc", f.Link2ODCFile.Text)
        Assert.Equal("WinBUGS output file for g = 2", f.lblWinBUGSOutputFile.Text)
        f.Dispose()

        ' With gCard 0 the list stays empty and the single link Link2ODCFile1 shows the first .odc
        ' file instead.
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
        ' ShowDialog blocks, so the Ok click has to come from Closing's timer; its result is read
        ' once ShowDialog returns.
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
        ' Verdict is set before Show and the layout is checked right after, so the layout has to
        ' follow the verdict at showing time. Each verdict gets a new form.
        Dim invalid As New Msg With {.Verdict = SELLENOR.Action.resumeInvalid}
        invalid.Show()
        Assert.Equal("Incorrect file", invalid.Text)
        ' An invalid file hides No, TopLabel and BottomMsg, and Or folds the three checks into one
        ' assert.
        Assert.False(invalid.No.Visible Or invalid.TopLabel.Visible Or invalid.BottomMsg.Visible)
        invalid.Dispose()

        Dim early As New Msg With {.Verdict = SELLENOR.Action.resumeTooEarly}
        early.Show()
        ' A file from a version too early to resume gets a single "Ok >" button and no second
        ' choice.
        Assert.Equal("Ok >", early.Yes.Text)
        Assert.False(early.No.Visible)
        early.Dispose()

        Dim declined As New Msg With {.Verdict = SELLENOR.Action.resumeComplete}
        declined.Show()
        Assert.True(declined.No.Visible)
        ' Declining to restart a complete file leaves Restart False.
        declined.No.PerformClick()
        Assert.False(declined.Restart)
        declined.Dispose()

        ' Action 90 through main: Yes, then a file name in the save dialog.
        Dim answer = Path.Combine(dir, "answer.txt")
        ' Action 90 takes the old output path and the answer file from its arguments. The answer
        ' file is expected to hold True and then the new output name, one per line.
        Dim newOutput = Path.Combine(dir, "again.html")
        Closing(Sub() RunMain(dir, "1.0.1", "90", Path.Combine(dir, "old.html"), answer),
                Function(f)
                    Dim m = TryCast(f, Msg)
                    If m Is Nothing Then Return False
                    ' FileName is set before Yes, so the chosen name is already in place when
                    ' Closing closes the save dialog with OK.
                    m.SaveFileDialog1.FileName = newOutput
                    m.Yes.PerformClick()
                    Return True
                End Function)
        Assert.Equal({"True", newOutput}, File.ReadAllLines(answer))
    End Sub

    <Fact>
    Public Sub NewVersionCheckReadsTheChangeLogAndTheDoNotAskAgainFile()
        Dim dir = NewFolder()
        SELLENOR.Pkg.ChangeLog = ChangeLogAt(dir, "1.0.2")
        SELLENOR.Pkg.CurrentVersion = "1.0.1"
        SELLENOR.Outfile.DoNotAskMeAgain = Path.Combine(dir, "dna.txt")
        ' 1.0.2 is newer than the running 1.0.1, and dna.txt does not exist yet in the new folder,
        ' so a newer version is reported.
        CheckPackageMoreRecentVersionAvailability("SELLENOR")
        Assert.True(SELLENOR.MoreRecentVersionAvailable)
        Assert.Equal("1.0.2", SELLENOR.MoreRecentVersion)

        Dim notice As New NewVersionAvailable
        notice.Show()
        ' With IgnoreThisVersion ticked, Ignore4TheMoment is expected to write the version into
        ' the do-not-ask file and close with Ignore.
        notice.IgnoreThisVersion.Checked = True
        notice.Ignore4TheMoment.PerformClick()
        Assert.Equal(DialogResult.Ignore, notice.DialogResult)
        Assert.Equal({"1.0.2"}, File.ReadAllLines(SELLENOR.Outfile.DoNotAskMeAgain))
        notice.Dispose()

        ' The change log is unchanged, yet the second check no longer reports 1.0.2, because the
        ' do-not-ask file now names it.
        CheckPackageMoreRecentVersionAvailability("SELLENOR")
        Assert.False(SELLENOR.MoreRecentVersionAvailable)
    End Sub

    <Fact>
    Public Sub SampleSizeDeterminationThroughMainWritesTheSettingsFile()
        Dim dir = NewFolder()
        Dim output = Path.Combine(dir, "result.html")
        Directory.CreateDirectory(Path.Combine(dir, "scripts"))
        Dim none = Path.Combine(dir, "none.txt")
        ' Action 1 gets its values by position after the header. The none.txt paths point to a
        ' file that the test never creates.
        Closing(Sub() RunMain(dir, "1.0.1", "1", "100", "50", "5000", "1000", "10000", "100", "True", "5", "10", "10",
                              none, none, none, none, none, none, Path.Combine(dir, "manual.pdf"), Path.Combine(dir, "scripts"), "1.0.0"),
                Function(f)
                    ' act answers each form that main opens during the job and returns False for
                    ' any other form, which Closing then closes with OK and records.
                    If TypeOf f Is VB_SELLENOR.Menu Then
                        DirectCast(f, VB_SELLENOR.Menu).SSize.PerformClick()
                    ElseIf TypeOf f Is Prevalence Then
                        Dim p = DirectCast(f, Prevalence)
                        ' Prevalence is shown once per group, told apart by popno: group 1 gets
                        ' beta(3, 12) and group 0 gets beta(2, 8).
                        p.alpha.Text = If(p.popno = 1, "3", "2") : p.beta.Text = If(p.popno = 1, "12", "8")
                        p.proceed.PerformClick()
                    ElseIf TypeOf f Is Surrogate Then
                        Dim s = DirectCast(f, Surrogate)
                        ' Only group 1 gets its own sensitivity and specificity. For the other
                        ' group SameSensSpec is ticked, so no SURROGATESENSSPEC(0) line is
                        ' expected.
                        If s.pop = 1 Then
                            s.SensAlpha.Text = "18" : s.SensBeta.Text = "2" : s.SpecAlpha.Text = "19" : s.SpecBeta.Text = "1"
                        Else
                            s.SameSensSpec.Checked = True
                        End If
                        s.NextTest.PerformClick()
                    ElseIf TypeOf f Is Criterion Then
                        Dim c = DirectCast(f, Criterion)
                        c.ALC.Checked = True : c.hpdlen.Text = "0.5"
                        c.Compute.PerformClick()
                    ElseIf TypeOf f Is gvalues Then
                        Dim g = DirectCast(f, gvalues)
                        ' acceptnewgvalue adds the typed 2 to the list before Ok closes the form.
                        g.gbox.Text = "2" : g.acceptnewgvalue.PerformClick()
                        g.Ok.PerformClick()
                    ElseIf TypeOf f Is TechSSize Then
                        DirectCast(f, TechSSize).Compute.PerformClick()
                    ElseIf TypeOf f Is ReviewParms Then
                        Dim r = DirectCast(f, ReviewParms)
                        ' The output name is set before SaveAs so that OUTFILE ends up as this
                        ' path; btnRunNow then starts the job.
                        r.SaveFileDialog1.FileName = output
                        r.SaveAs.PerformClick()
                        r.btnRunNow.PerformClick()
                    Else
                        Return False
                    End If
                    Return True
                End Function)
        Dim lines = File.ReadAllLines(Path.Combine(dir, "settings.txt"))
        ' value finds the one line that starts with a key and takes what follows its colon. False
        ' keeps inner spaces, which multi-number values such as "False 3 12" need.
        Dim value = Function(k As String) ParmValue(lines.Single(Function(l) l.StartsWith(k)), False)
        ' The settings file starts with the two run flags and then the job's name.
        Assert.Equal({"Run from scripts: False", "Run now: True", "Sample size determination"}, lines.Take(3))
        Assert.Equal("ALC", value(SELLENOR.key.CRITERION))
        Assert.Equal("0.5", value(SELLENOR.key.HPDLEN))
        ' 0.95 is expected although the test never types a coverage.
        Assert.Equal("0.95", value(SELLENOR.key.HPDCOVG))
        Assert.Equal("2", value(SELLENOR.key.GLIST))
        ' A prevalence line holds a flag and then the alpha and beta typed for that group. The
        ' surrogate line holds a flag and two parameters for sensitivity, then the same for
        ' specificity.
        Assert.Equal("False 3 12", value(SELLENOR.key.PREVGRP(1)))
        Assert.Equal("False 2 8", value(SELLENOR.key.PREVGRP(0)))
        Assert.Equal("False 18 2 False 19 1", value(SELLENOR.key.SURROGATESENSSPEC(1)))
        Assert.Equal("True", value(SELLENOR.key.SAMESENSSPECINBOTHGROUPS))
        Assert.DoesNotContain(lines, Function(l) l.StartsWith(SELLENOR.key.SURROGATESENSSPEC(0)))
        Assert.Equal("100", value(SELLENOR.key.INITIALSS))
        Assert.Equal(output, value(SELLENOR.key.OUTFILE))
    End Sub

    <Fact>
    Public Sub UserSpecifiedSampleSizesFillTheProblem()
        ' ReadPreviousSELLENOROutputFile sets CovgIsFixed True in the resume test, so it is put
        ' back first.
        SELLENOR.CovgIsFixed = False ' as at start, when main creates the form
        Dim sizes As New MySampleSizes
        sizes.Show()
        sizes.WorstLen.Checked = True
        ' Under the decimal style in effect, a comma draws an "Ambiguous values" refusal in the
        ' target box and in the gamma box alike, and the form stays open.
        sizes.Target.Text = "0,95"
        Assert.StartsWith("Ambiguous values", Closing(Sub() sizes.Ok.PerformClick()).Single())
        sizes.Target.Text = "0.95"
        sizes.WorstLenGamma.Text = "90,5"
        Assert.StartsWith("Ambiguous values", Closing(Sub() sizes.Ok.PerformClick()).Single())
        Assert.Equal(DialogResult.None, sizes.DialogResult)
        ' Gamma is typed as a percentage: 90 is stored as 0.9 and names the outcome "90%-worst
        ' length".
        sizes.WorstLenGamma.Text = "90"
        sizes.Ok.PerformClick()
        Assert.Equal(DialogResult.OK, sizes.DialogResult)
        Assert.Equal("0.9", SELLENOR.Problem.HPDGamma)
        Assert.Equal("0.95", SELLENOR.Problem.HPDCovg)
        Assert.Equal("90%-worst length", SELLENOR.Outcome)
        sizes.Dispose()

        SELLENOR.max.n.len = 10
        Dim n As New nvalues
        n.Show()
        n.nbox.Text = "150"
        n.acceptnewnvalue.PerformClick()
        ' The sequence 100 to 300 by 100 adds 100, 200 and 300. Merged with the 150 accepted
        ' above, the list comes out in ascending order as "100 150 200 300".
        n.tbFrom.Text = "100" : n.tbTo.Text = "300" : n.tbBy.Text = "100"
        n.btnOKSeq.PerformClick()
        n.Ok.PerformClick()
        Assert.Equal(DialogResult.OK, n.DialogResult)
        Assert.Equal("100 150 200 300", SELLENOR.Problem.NList)
        n.Dispose()

        SELLENOR.max.g.len = 5
        Dim g As New gvalues
        g.Show()
        g.gbox.Text = "2"
        g.acceptnewgvalue.PerformClick()
        g.Ok.PerformClick()
        Assert.Equal("2", SELLENOR.Problem.gList)
        g.Dispose()
    End Sub

    <Fact>
    Public Sub ProblemLabelRefusesEmptyAndWaitingLabels()
        ' A single stored script labelled "Pilot study" is what a new label is compared against.
        SELLENOR.nScripts = 1
        SELLENOR.script(0).lbl = "Pilot study"
        Dim f As New ProblemLabel
        f.Show()
        ' A label made only of spaces counts as empty.
        f.lbl.Text = "   "
        Assert.EndsWith("Please do not leave text box empty.", Closing(Sub() f.ok.PerformClick()).Single())
        ' Case and extra spaces are ignored in the comparison, so this matches "Pilot study" and
        ' is refused.
        f.lbl.Text = " PILOT   study "
        Assert.Contains("already used", Closing(Sub() f.ok.PerformClick()).Single())
        Assert.Equal(DialogResult.None, f.DialogResult)
        ' An accepted label is stored with its run of spaces collapsed to one.
        f.lbl.Text = "Main  study"
        f.ok.PerformClick()
        Assert.Equal(DialogResult.OK, f.DialogResult)
        Assert.Equal("Main study", SELLENOR.Problem.ScriptLabel)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ScriptsAreReadNewestFirstAndRunFromTheList()
        Dim dir = NewFolder()
        Dim age = 300
        ' Files are written oldest first, with ages of 300, 200 and 100 seconds; the middle file
        ' has an empty label line.
        For Each s In {"Script label: Alpha", "", "Script label: Gamma"}
            Dim file = Path.Combine(dir, age & ".txt")
            IO.File.WriteAllLines(file, {"Run from scripts: False", s, "Output file: /out/" & age & ".html"})
            ' Only the write times, not the file names, set the order, so each file is backdated
            ' by its age.
            IO.File.SetLastWriteTime(file, Now.AddSeconds(-age))
            age -= 100
        Next
        SELLENOR.ScriptsTmpdir = dir
        SELLENOR.Time0 = Now
        SELLENOR.ScriptsOrder(1) = 1
        ' The unlabelled script is expected to take the number after the current NamelessScripts
        ' count, which is why the count is read before the list.
        Dim nameless = SELLENOR.NamelessScripts
        ReadScriptsList()
        Assert.Equal(3, SELLENOR.nScripts)
        ' scriptindex puts the newest first: Gamma (100 s), then the unlabelled one, then Alpha
        ' (300 s).
        Assert.Equal({"Gamma", "Nameless script (" & nameless + 1 & ")", "Alpha"}, SELLENOR.scriptindex.Select(Function(i) SELLENOR.script(i).lbl))
        Assert.Equal("/out/100.html", SELLENOR.script(SELLENOR.scriptindex(0)).HtmlOutfile)

        Dim list As New ScriptsList
        list.Show()
        ' Renaming the newest to ALPHA makes two labels that differ only in case. The ordinal
        ' OrderBy limits the assert to the list's content, whatever order the sort gives.
        SELLENOR.script(SELLENOR.scriptindex(0)).lbl = "ALPHA"
        list.mnuSortAlphabetically.PerformClick()
        Assert.Equal({"ALPHA", "Alpha", "Nameless script (" & nameless + 1 & ")"}, list.ScriptsListBox.Items.Cast(Of String).OrderBy(Function(l) l, StringComparer.Ordinal))
        ' Selecting a script and pressing Run sets RunFromScripts and closes the list with OK.
        list.ScriptsListBox.SetSelected(0, True)
        list.Run.PerformClick()
        Assert.True(SELLENOR.RunFromScripts)
        Assert.Equal(DialogResult.OK, list.DialogResult)
        list.Dispose()
    End Sub

    <Fact>
    Public Sub PastOutputFileIsResumedOnlyWhenCompleteAndRecentEnough()
        Dim dir = NewFolder()
        ' outputFile writes a past output file whose SELLENOR comment block holds the version, the
        ' completion flag and the problem's values.
        Dim outputFile = Function(name As String, version As String, complete As Integer)
                             Dim file = Path.Combine(dir, name)
                             IO.File.WriteAllLines(file, {"<html>", "<!-- SELLENOR", "Pkg version: " & version, "Complete: " & complete,
                                                          "List of sample sizes to estimate: 100 200", "HPD coverage: 0.9", "Outcome quantile: 0.95", "-->"})
                             Return file
                         End Function
        SELLENOR.MinVersion2Resume = "1.0.0"
        SELLENOR.Problem.NList = "7"
        ' An incomplete run is passed over and NList keeps its value. The call runs without
        ' Closing, so a modal dialog here would block the test.
        ReadPreviousSELLENOROutputFile(outputFile("incomplete.html", "1.0.1", 0))
        Assert.False(SELLENOR.RevisitingProblem)
        Assert.Equal("7", SELLENOR.Problem.NList)

        ' 0.9.9 is below MinVersion2Resume 1.0.0, so even a complete file is refused with a
        ' "Completed calculations" message, and nothing is read from it.
        Dim seen = Closing(Sub() ReadPreviousSELLENOROutputFile(outputFile("early.html", "0.9.9", 1)))
        Assert.StartsWith("Completed calculations", seen.Single())
        Assert.False(SELLENOR.RevisitingProblem Or SELLENOR.File2ResumeIsOk)
        Assert.Equal("7", SELLENOR.Problem.NList)

        ' A complete 1.0.1 file is resumed: its sample sizes become NList, the job is taken as
        ' user-given sample sizes with fixed coverage, and "Outcome quantile: 0.95" becomes
        ' "95%-worst HPD length".
        ReadPreviousSELLENOROutputFile(outputFile("complete.html", "1.0.1", 1))
        Assert.True(SELLENOR.RevisitingProblem And SELLENOR.File2ResumeIsOk)
        Assert.Equal(SELLENOR.PgmOption.MySSizes, SELLENOR.previousUserSelection)
        Assert.True(SELLENOR.CovgIsFixed)
        Assert.Equal("100 200", SELLENOR.Problem.NList)
        Assert.Equal(1, SELLENOR.Problem.nGivenN)
        Assert.Equal("95%-worst HPD length", SELLENOR.Outcome)
    End Sub

    <Fact>
    Public Sub MomentsTurnIntoBetaParametersUnlessTheSdIsTooLarge()
        Dim f As New Moments2Parms
        f.Show()
        ' A s.d. of 0.5 gives a variance of 0.25, above 0.2 × 0.8 = 0.16, the most that any beta
        ' with mean 0.2 can have, so the form refuses it and stays up.
        f.mu.Text = "0.2" : f.sigma.Text = "0.5"
        Assert.Contains("s.d. is too large", Closing(Sub() f.Ok.PerformClick()).Single())
        Assert.True(f.Visible)
        f.sigma.Text = "0.1"
        f.Ok.PerformClick()
        Assert.False(f.Visible)
        ' 3 and 12 match the moment fit: 0.2 × 0.8 / 0.01 − 1 = 15, 0.2 × 15 = 3 and 0.8 × 15 =
        ' 12. The last argument compares to nine decimal places.
        Assert.Equal(3.0, f.alpha, 9)
        Assert.Equal(12.0, f.beta, 9)
    End Sub

    <Fact>
    Public Sub AlternateTempDirIsRequiredBeforeOk()
        SELLENOR.Pkg.name = "SELLENOR"
        ' lmax shows up in the label text checked below, so it is set before the form is built.
        SELLENOR.AltTempDir.lmax = 40
        SELLENOR.AltTempDir.location = String.Empty
        Dim f As New NeedAlternateTempDir
        f.Show()
        Assert.Contains("written by SELLENOR, that leaves 40 characters", f.Label1.Text)
        ' Pressing Ok before any location has been selected is refused.
        Assert.EndsWith("Temporary directory not selected.", Closing(Sub() f.Ok.PerformClick()).Single())
        f.FolderBrowserDialog1.SelectedPath = "/sys/kernel" ' no read-only attribute, yet no file can be written there
        ' Last takes the final recorded message, the refusal. The location must stay empty and the
        ' form must stay open.
        Assert.EndsWith("(/sys/kernel) is not writable.", Closing(Sub() f.Browse.PerformClick()).Last())
        Assert.Equal("", SELLENOR.AltTempDir.location)
        Assert.Equal(DialogResult.None, f.DialogResult)
        f.Dispose()
    End Sub

End Class

''' <summary>The parts that the running program reaches only through these joins.</summary>
Public Class JoinTests

    ''' <summary>
    ''' Same per-test start as JobTests: keys set by main and shared flags cleared.
    ''' </summary>
    Public Sub New()
        Started()
    End Sub

    <Fact>
    Public Sub MenuShowsTheNewerVersion()
        Dim dir = NewFolder()
        ' The menu is expected to read the change log when shown. Pkg.name is set because the
        ' notice text names the package.
        SELLENOR.Pkg.ChangeLog = ChangeLogAt(dir, "1.0.2")
        SELLENOR.Pkg.CurrentVersion = "1.0.1"
        SELLENOR.Pkg.name = "SELLENOR"
        SELLENOR.Outfile.DoNotAskMeAgain = Path.Combine(dir, "dna.txt")
        Dim menu As New VB_SELLENOR.Menu
        menu.Show()
        Assert.True(menu.NewVersionAvailable.Visible)
        Assert.StartsWith("Version 1.0.2 of SELLENOR", menu.NewVersionAvailable.Text)
        menu.Dispose()
    End Sub

    <Fact>
    Public Sub PrevalenceMomentsDialogNamesTheParameterThatMainSet()
        ' The label on the shared moments2parms form is set before Prevalence opens it, and the
        ' test checks that the dialog still shows that text.
        SELLENOR.moments2parms.parmLabel.Text = "prevalence of exposure in controls"
        Dim p As New Prevalence With {.popno = 0}
        p.Show()
        Dim label As String = Nothing
        Closing(Sub() p.momentstoparms.PerformClick(),
                Function(f)
                    Dim m = TryCast(f, Moments2Parms)
                    If m Is Nothing Then Return False
                    label = m.parmLabel.Text
                    ' mu 0.2 and s.d. 0.1 give alpha 3, as in the moments test, and the value has
                    ' to arrive in the Prevalence alpha box.
                    m.mu.Text = "0.2" : m.sigma.Text = "0.1"
                    m.Ok.PerformClick()
                    Return True
                End Function)
        Assert.Equal("prevalence of exposure in controls", label)
        Assert.Equal(3.0, CDbl(p.alpha.Text), 9)
        ' proceed stores group 0 as defined through moments and keeps its mean as the text "0.2".
        p.proceed.PerformClick()
        Assert.True(SELLENOR.Problem.prev.pop(0).DefinedThroughMoments)
        Assert.Equal("0.2", SELLENOR.Problem.prev.pop(0).mu)
        p.Dispose()
    End Sub

    <Fact>
    Public Sub AddMenuOpensTheSampleSizesSequencePanel()
        Dim n As New nvalues With {.nGivenN = -1}
        n.Show()
        ' The menu item opens the sequence panel: its link reads Hide, and the panel is first
        ' among its parent's controls, the front of the z-order. A second click leaves it open and
        ' does not toggle it.
        n.mnuAddSampleSizesSequence.PerformClick()
        Assert.Equal("Hide", n.lnk2PanelSeq.Text)
        Assert.Equal(0, n.panelSeq.Parent.Controls.GetChildIndex(n.panelSeq))
        n.mnuAddSampleSizesSequence.PerformClick()
        Assert.Equal("Hide", n.lnk2PanelSeq.Text)
        n.Dispose()
    End Sub

    <Fact>
    Public Sub ResumeMessageOpensTheFileToResume()
        ' With resumeComplete the File2Resume link is used, and its text is a NewOpener script
        ' whose launch leaves a marker file.
        Dim f As New Msg With {.Verdict = SELLENOR.Action.resumeComplete}
        f.File2Resume.Text = NewOpener(NewFolder(), "old.html")
        f.Show()
        ClickLink(f.File2Resume)
        Assert.True(WasOpened(f.File2Resume.Text))
        f.Dispose()
    End Sub

End Class
