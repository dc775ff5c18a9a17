''' <summary>The rules, branches and error paths that the jobs rest on.</summary>
Public Class RuleTests

    ''' <summary>
    ''' Started runs before each test, so each one starts from the keys set by main with the shared
    ''' flags cleared.
    ''' </summary>
    Public Sub New()
        Started()
    End Sub

    <Fact>
    Public Sub DecimalSymbolFollowsTheSystemStyle()
        ' ItalianStyle is module state shared with other tests, so it is saved here and put back
        ' in Finally, even when an assert fails.
        Dim italian = SELLENOR.ItalianStyle
        Try
            SELLENOR.ItalianStyle = False
            ' DecimalStr turns either mark into the style's own, so with points "0,5" becomes
            ' "0.5".
            Assert.Equal("0.5", DecimalStr("0,5"))
            ' ForbiddenDecimalCharacter is True when any of its arguments uses the other style's
            ' decimal mark.
            Assert.True(ForbiddenDecimalCharacter("1,5"))
            Assert.True(ForbiddenDecimalCharacter("1.5", "2,5"))
            Assert.False(ForbiddenDecimalCharacter("1.5", "2.5"))
            SELLENOR.ItalianStyle = True
            Assert.Equal("0,5", DecimalStr("0.5"))
            ' A False second argument gives the point form whatever the style.
            Assert.Equal("0.5", DecimalStr("0,5", False))
            Assert.True(ForbiddenDecimalCharacter("1.5"))
            Assert.True(ForbiddenDecimalCharacter("1,5", "2.5"))
            Assert.False(ForbiddenDecimalCharacter("1,5", "2,5"))
        Finally
            SELLENOR.ItalianStyle = italian
        End Try
    End Sub

    <Fact>
    Public Sub ParmValueTakesWhatFollowsTheFirstColon()
        ' ParmValue takes what follows the first colon and by default drops every space, so "1 2"
        ' becomes "12". With False it only trims the ends, keeping inner double spaces and later
        ' colons as in a Windows path. A line with no colon comes back whole and trimmed.
        Assert.Equal("0.1", ParmValue("HPD length: 0.1 "))
        Assert.Equal("12", ParmValue("Initial sample size: 1 2"))
        Assert.Equal("Pilot  study", ParmValue("Script label: Pilot  study", False))
        Assert.Equal("C:\out\a.html", ParmValue("Output file: C:\out\a.html", False))
        Assert.Equal("no key", ParmValue(" no key ", False))
    End Sub

    <Fact>
    Public Sub MySortOrdersAndDropsDuplicates()
        ' The count is the last index, not the length: 3 for four values. Each duplicate is
        ' dropped and the count lowered by one, so {3, 1, 3, 2} ends as 1, 2, 3 with last index 2.
        Dim z As Array = New Double() {3, 1, 3, 2}
        Dim lz = 3
        MySort(z, lz, True)
        Assert.Equal(2, lz)
        Assert.Equal({1.0, 2.0, 3.0}, z.Cast(Of Double).Take(3))
        ' A repeat at the start is removed too: {1, 1, 2} leaves 1, 2 with last index 1.
        Dim repeatFirst As Array = New Double() {1, 1, 2}
        Dim lr = 2
        MySort(repeatFirst, lr, True)
        Assert.Equal(1, lr)
        Assert.Equal({1.0, 2.0}, repeatFirst.Cast(Of Double).Take(2))
        ' The integer array goes the same way, with False as the third argument.
        Dim n As Array = New Integer() {500, 100, 500}
        Dim ln = 2
        MySort(n, ln, False)
        Assert.Equal(1, ln)
        Assert.Equal({100, 500}, n.Cast(Of Integer).Take(2))
    End Sub

    <Fact>
    Public Sub ListsAreSplitJoinedCountedAndHalved()
        ' NoSep turns semicolons into single spaces, and MySeparatedList does the reverse,
        ' trimming and collapsing spaces on the way.
        Assert.Equal("1 2 3", NoSep("1;2; 3"))
        Assert.Equal("1;2;3", MySeparatedList(" 1  2 3 "))
        ' nTokens returns one less than the number of values, 2 for three, and 0 for an empty
        ' string.
        Assert.Equal(2, nTokens(" 1  2 3 "))
        Assert.Equal(0, nTokens(""))
        ' MidPoint averages two neighbouring values: 10 and 20 for three values, 20 and 30 for
        ' four, 30 and 40 for five. For 10 and 21 the half-way value 15.5 comes back as 16.
        Assert.Equal(15, MidPoint("10 20 30"))
        Assert.Equal(25, MidPoint("10 20 30 40"))
        Assert.Equal(35, MidPoint("10 20 30 40 50"))
        Assert.Equal(16, MidPoint("10 21"))
    End Sub

    <Fact>
    Public Sub VersionsCompareByParts()
        ' Parts compare as numbers, so 1.10 is newer than 1.2. A version with the same leading
        ' parts and one more part counts as newer, even when that extra part is 0.
        SELLENOR.Pkg.CurrentVersion = "1.2"
        Assert.True(VersionOnTheWebIsMoreRecent("1.2.1"))
        Assert.True(VersionOnTheWebIsMoreRecent("1.2.0"))
        Assert.True(VersionOnTheWebIsMoreRecent("1.10"))
        Assert.False(VersionOnTheWebIsMoreRecent("1.2"))
        Assert.False(VersionOnTheWebIsMoreRecent("1.1.9"))
        SELLENOR.Pkg.CurrentVersion = "1.2.1"
        ' 1.2 is older than a running 1.2.1, so it is not reported.
        Assert.False(VersionOnTheWebIsMoreRecent("1.2"))

        ' VersionOk2Resume accepts a file version at or above MinVersion2Resume, with the parts
        ' compared the same way.
        SELLENOR.MinVersion2Resume = "1.0.2"
        For Each ok In {"1.0.3", "1.0.2", "1.0.2.5", "1.1"}
            SELLENOR.Output2ResumeVersion = ok
            ' The version string is passed as the assert message, so a failure names the entry.
            Assert.True(VersionOk2Resume(), ok)
        Next
        For Each early In {"1.0.1", "1.0", "0.9.9"}
            SELLENOR.Output2ResumeVersion = early
            Assert.False(VersionOk2Resume(), early)
        Next
    End Sub

    <Fact>
    Public Sub FileNamesGetTheForcedExtension()
        ' An .html or .htm ending is kept whatever its case. Other endings, such as .txt, get
        ' .html added after them.
        Assert.Equal("report.html", ForcedHtmlExtension("report"))
        Assert.Equal("a.HTM", ForcedHtmlExtension("a.HTM"))
        Assert.Equal("run.txt.html", ForcedHtmlExtension("run.txt"))
        ' The second argument picks odc instead; with pdf the test expects an empty result.
        Assert.Equal("g1.ODC", ForcedHtmlExtension("g1.ODC", "odc"))
        Assert.Equal("g1.odc", ForcedHtmlExtension("g1", "odc"))
        Assert.Equal("", ForcedHtmlExtension("g1", "pdf"))
    End Sub

    <Fact>
    Public Sub NumbersAreCheckedAndCompleted()
        ' WithLeadingZero puts a 0 only in front of a value that starts with the decimal point.
        Assert.Equal("0.5", WithLeadingZero(".5"))
        Assert.Equal("0.5", WithLeadingZero("0.5"))
        Assert.Equal("1.5", WithLeadingZero("1.5"))
        Assert.True(IsIntegerStr("3"))
        ' IsIntegerStr accepts 3.0, a whole value written with decimals, and refuses text.
        Assert.True(IsIntegerStr("3.0"))
        Assert.False(IsIntegerStr("3.5"))
        Assert.False(IsIntegerStr("three"))
    End Sub

    <Fact>
    Public Sub TemplateIsReadFromThePackageBlockOnly()
        Dim dir = NewFolder()
        ' The block is found by the package name, so Pkg.name is set first.
        SELLENOR.Pkg.name = "SELLENOR"
        Dim html = Function(lines As String())
                       Dim file = Path.Combine(dir, Guid.NewGuid().ToString("N") & ".html")
                       IO.File.WriteAllLines(file, lines)
                       Return file
                   End Function
        ' Only a line inside a "<!-- SELLENOR" block counts; the same line without the opener is
        ' ignored, and a missing file gives False, not an error.
        Assert.True(IsTemplate(html({"<html>", "<!-- SELLENOR /parms", "Run now: False", "As template (not started yet): True", "-->"})))
        Assert.False(IsTemplate(html({"<!-- SELLENOR", "As template (not started yet): False", "-->"})))
        Assert.False(IsTemplate(html({"As template (not started yet): True"})))
        Assert.False(IsTemplate(Path.Combine(dir, "missing.html")))
    End Sub

    <Fact>
    Public Sub CriterionRefusesMissingOrOutOfRangeEntries()
        Dim f As New Criterion
        f.Show()
        f.hpdlen.Text = "0.5"
        ' The checks run in a fixed order: criterion, MWOC gamma, coverage, then length. Each step
        ' fixes the fault found before it, and every refusal leaves DialogResult None.
        Assert.EndsWith("No criterion (ACC/ALC/MCC/MLC/MWOC) selected.", Closing(Sub() f.Compute.PerformClick()).Single())
        f.MWOC.Checked = True
        f.hpdgamma.Text = "1.5"
        Assert.EndsWith("MWOC coverage (1-gamma) must be between 0 and 1.", Closing(Sub() f.Compute.PerformClick()).Single())
        f.hpdgamma.Text = "0.9"
        f.hpdcovg.Text = "1.2"
        Assert.EndsWith("coverage must be between 0 and 1.", Closing(Sub() f.Compute.PerformClick()).Single())
        f.hpdlen.Text = "0"
        Assert.EndsWith("length must be positive.", Closing(Sub() f.Compute.PerformClick()).Single())
        Assert.Equal(DialogResult.None, f.DialogResult)
        f.hpdlen.Text = "0.5"
        f.hpdcovg.Text = "0.95"
        ' Once every check passes, the form stores the criterion and gamma and names the outcome
        ' from gamma as a percentage: 0.9 gives "90%-worst HPD length".
        f.Compute.PerformClick()
        Assert.Equal(DialogResult.OK, f.DialogResult)
        Assert.Equal("MWOC", SELLENOR.Problem.SSizeCriterion)
        Assert.Equal("0.9", SELLENOR.Problem.HPDGamma)
        Assert.Equal("90%-worst HPD length", SELLENOR.Outcome)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub TechnicalSettingsMustBeWholeNumbersInRange()
        SELLENOR.userSelection = SELLENOR.PgmOption.SSizeDetermination
        ' These stored values all pass, so each refusal below comes from the one box being
        ' changed.
        SELLENOR.Problem.n0 = "100" : SELLENOR.Problem.InitialStep = "50" : SELLENOR.Problem.MaxSSize = "5000"
        SELLENOR.Problem.XSize = "100" : SELLENOR.Problem.gibbs = "10000" : SELLENOR.Problem.BurnIn = "1000"
        Dim f As New TechSSize
        f.Show()
        ' refusal types one bad entry, records the single message and then puts the box back, so
        ' the other entries stay valid for the next check.
        Dim refusal = Function(box As TextBox, entry As String)
                          Dim kept = box.Text
                          box.Text = entry
                          Dim seen = Closing(Sub() f.Compute.PerformClick())
                          box.Text = kept
                          Return seen.Single()
                      End Function
        Assert.EndsWith("must not be left empty.", refusal(f.n0, ""))
        Assert.EndsWith("must be an integer.", refusal(f.InitialStep, "2.5"))
        Assert.EndsWith("must be a non-negative integer.", refusal(f.BurnIn, "-1"))
        Assert.EndsWith("must be a positive integer.", refusal(f.gibbs, "0"))
        Assert.EndsWith("must be numeric.", refusal(f.XSize, "many"))
        Assert.Equal(DialogResult.None, f.DialogResult)
        ' 0 is accepted for n0 and stored as given.
        f.n0.Text = "0"
        f.Compute.PerformClick()
        Assert.Equal(DialogResult.OK, f.DialogResult)
        Assert.Equal("0", SELLENOR.Problem.n0)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub BetaParametersMustBeNumericAndPositive()
        Dim p As New Prevalence With {.popno = 1}
        p.Show()
        ' Empty boxes draw the positive-parameters message, not the numeric one.
        Assert.EndsWith("must both be positive.", Closing(Sub() p.proceed.PerformClick()).Single())
        p.alpha.Text = "a" : p.beta.Text = "2"
        Assert.EndsWith("Both beta parameters must be numeric.", Closing(Sub() p.proceed.PerformClick()).Single())
        p.alpha.Text = "0"
        Assert.EndsWith("must both be positive.", Closing(Sub() p.proceed.PerformClick()).Single())
        Assert.Equal(DialogResult.None, p.DialogResult)
        p.Dispose()

        Dim s As New Surrogate With {.pop = 1}
        s.Show()
        Assert.EndsWith("Sensitivity beta parameters must both be positive.", Closing(Sub() s.NextTest.PerformClick()).Single())
        s.SensAlpha.Text = "18" : s.SensBeta.Text = "2" : s.SpecAlpha.Text = "x" : s.SpecBeta.Text = "1"
        ' In the surrogate form a non-numeric entry draws the same message as a negative one.
        Assert.EndsWith("Specificity beta parameters must both be positive.", Closing(Sub() s.NextTest.PerformClick()).Single())
        s.SpecAlpha.Text = "-19"
        Assert.EndsWith("Specificity beta parameters must both be positive.", Closing(Sub() s.NextTest.PerformClick()).Single())
        Assert.Equal(DialogResult.None, s.DialogResult)
        s.Dispose()
    End Sub

End Class
