' Drives a sample-size program for exposure studies whose exposure is measured through a surrogate
' test, working through positional command-line arguments, modal forms and keyed text files. main
' reads a fixed block of arguments, then takes a numeric action code that picks one dialog flow,
' and most flows end by writing their result lines to the file named in Outfile.VB. For a new
' problem, the forms fill the module-level Problem structure, a review loop lets any part be
' reopened, and the settings are then written as "label: value" lines built from the key labels.
' ReadPreviousSELLENOROutputFile, IsTemplate and ReadScriptsList read the same labels back from
' earlier HTML output or script files. DefineKeys, InitializePgmOptions and InitializeActionCodes
' must run before any of this, and ItalianStyle decides how decimals are shown and checked.
Option Explicit On
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.FileIO
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Security.Principal

''' <summary>
''' All state is module-level and shared by every routine here. The form instances below are created
''' once, so MyShow and the review loop reopen the same object, and values entered earlier are still
''' in it when a form is shown again.
''' </summary>
Module SELLENOR

    ''' <summary>
    ''' needed comes from the seventh argument. lmax is the eighth argument minus one, set only when
    ''' that argument is numeric. location is written as a TEMPDIR line only when needed is True and
    ''' location is non-empty.
    ''' </summary>
    Public Structure AltTempDirStructure
        Dim lmax As Integer
        Dim location As String
        Dim needed As Boolean
    End Structure
    Public AltTempDir As AltTempDirStructure
    ''' <summary>
    ''' max.g.len, max.n.len and max.n.previous are read from the command line in the
    ''' getProblemDescription flow.
    ''' </summary>
    Public Structure MaxStructure
        Dim g As ngStructure
        Dim n As ngStructure
    End Structure
    Public max As MaxStructure
    Public Structure ngStructure
        Dim len As Integer ' number of element of gList or nList
        Dim previous As Integer ' number of upper bounds set by user
    End Structure

    ''' <summary>
    ''' The values match ReviewParms.changeparm. The review loop in main reopens the form that
    ''' matches the value, and treats a negative changeparm together with an OK result as "nothing
    ''' left to change".
    ''' </summary>
    Public Enum change
        Criterion = 0
        exposurePrevInCases = 1
        exposurePrevInControls = 2
        gvalues = 3
        MySampleSizes = 4
        Nvalues = 5
        SurrogateInCases = 6
        SurrogateInControls = 7
        TechSSize = 8
    End Enum

    Public Enum MyView
        Hide = 0
        Show = 1
    End Enum

    ''' <summary>
    ''' Filled from the first four command-line arguments. name is used in prompts and as the HTML
    ''' comment marker that opens the parameter block of an output file, and ChangeLog is the
    ''' address downloaded by the version check.
    ''' </summary>
    Public Structure pkgStructure
        Dim ChangeLog As String
        Dim CurrentVersion As String
        Dim name As String
        Dim Title As String
        Dim webpage As String
    End Structure
    Public Pkg As pkgStructure

    ''' <summary>
    ''' These texts are compared with userSelection, and RunWhatWhen writes the selected one
    ''' verbatim to the settings file, so any change in wording changes that output.
    ''' </summary>
    Public Structure PgmOptionStructure
        Dim SSizeDetermination As String
        Dim MySSizes As String
        Dim ResumePreviousProblem As String
    End Structure
    Public PgmOption As PgmOptionStructure
    Public Outcome As String

    Public Time0 As Date
    ''' <summary>
    ''' Filled in main from the locale: the comma wording is used with a decimal point and the
    ''' period wording with a decimal comma. PopUpErrorMsg shows one of them.
    ''' </summary>
    Public AnyCommaInNumericEntryMsg, AnyCommaInNumericEntryMsg4Integers As String

    ''' <summary>
    ''' Used as a regular-expression pattern by NoSep and as replacement text by MySeparatedList, so
    ''' a regex metacharacter placed here would be treated as a pattern.
    ''' </summary>
    Public ValuesSeparator As String = ";"
    Public ScriptsTmpdir As String
    Public scriptindex() As Integer
    Public Structure ScriptStructure
        Dim lbl As String
        Dim fname As String
        Dim HtmlOutfile As String
        Dim age As Integer
        Dim selected As Boolean
        Dim AskOverwritePermission As Boolean
    End Structure
    ''' <summary>
    ''' Starts with eleven slots (0 to 10). ReadScriptsList adds five more slots each time nScripts
    ''' passes the upper bound.
    ''' </summary>
    Public script(10) As ScriptStructure
    Public Outfile As OutfileStructure
    Public IsSELLENOROutput As Boolean

    ''' <summary>
    ''' Index 1 holds the cases value and index 0 the controls value. This follows the argument
    ''' order in main, where the cases value is read first.
    ''' </summary>
    Public PreviousSurrogates(1) As String
    Public Structure OutfileStructure
        Dim DoNotAskMeAgain As String
        Dim main As String
        Dim VB As String
    End Structure

    Public ReviewingParms As Boolean = False
    Public RunFromScripts As Boolean = False
    Public nScripts As Integer = 0
    Public CovgIsFixed As Boolean
    Public RevisitingProblem As Boolean = False

    ''' <summary>
    ''' Each label is both written as the key of an output line and matched when files are read
    ''' back. The readers take everything up to the first colon as the keyword, so every label must
    ''' end with its only colon. Changing a label's text also stops older files from matching it.
    ''' </summary>
    Public Structure keyStructure
        Dim ASTEMPLATE As String
        Dim BISECTIONAL As String
        Dim BURNIN As String
        Dim CRITERION As String
        Dim DELETESCRIPTSAFTER As String
        Dim GIBBS As String
        Dim GLIST As String
        Dim HPDCOVG As String
        Dim HPDLEN As String
        Dim INITIALSS As String
        Dim INITIALSTEP As String
        Dim INTERNATIONAL As String
        Dim MAXSS As String
        Dim MINPROMPTWHENDONE As String
        Dim NLIST As String
        Dim OPTSSIZE As String
        Dim OPTSSIZERANGE As String
        Dim OUTFILE As String
        Dim OUTPUTPKGVERSION As String
        Dim OUTQUANTILE As String
        Dim PREVGRP() As String
        Dim PREVLABEL() As String
        Dim RUNFROMSCRIPTS As String
        Dim RUNNOW As String
        Dim RUNTIME As String
        Dim SAMESENSSPECINBOTHGROUPS As String
        Dim SAVEODC As String
        Dim SAVESETTINGSASDEFAULT As String
        Dim SCRIPTLABEL As String
        Dim SURROGATELABEL() As String
        Dim SURROGATESENSSPEC() As String
        Dim TEMPDIR As String
        Dim XSIZE As String
    End Structure
    Public key As keyStructure

    ''' <summary>
    ''' This label is still recognised when a previous output is read, but its value is ignored.
    ''' </summary>
    Public Structure oldKeyStructure
        Dim XSIZEINCREMENT As String
    End Structure
    Public deprecatedKey As oldKeyStructure

    ''' <summary>
    ''' The numeric codes are compared with the ninth command-line argument in main. They are
    ''' assigned in InitializeActionCodes rather than declared as constants.
    ''' </summary>
    Public Structure ActionStructure
        Dim getProblemDescription As Integer
        Dim promptErrorMsg As Integer
        Dim setPaths As Integer
        Dim viewOutputFiles As Integer
        Dim WBImmortalityKey As Integer
        Dim resumeComplete As Integer
        Dim resumeInvalid As Integer
        Dim resumeTooEarly As Integer
    End Structure
    Public Action As ActionStructure

    ''' <summary>
    ''' Index convention used throughout: population 1 is cases and 0 is controls, as main sets
    ''' through popno and pop.
    ''' </summary>
    Private ExposurePrevInCases As New Prevalence
    Private ExposurePrevInCtrls As New Prevalence
    Private SurrogateInCases As New Surrogate
    Private SurrogateInControls As New Surrogate
    Public Problem As ProblemStructure

    ''' <summary>
    ''' Only one pair is meaningful. When DefinedThroughMoments is True, mu and sigma hold the mean
    ''' and standard deviation; otherwise alpha and beta hold the Beta parameters. VBOutBetaParms
    ''' writes whichever pair is flagged.
    ''' </summary>
    Public Structure BetaParms
        Dim alpha As String
        Dim beta As String
        Dim mu As String
        Dim sigma As String
        Dim DefinedThroughMoments As Boolean
    End Structure

    Public Structure DiagnosticTest
        Dim sens As BetaParms
        Dim spec As BetaParms
        Dim label As String
    End Structure

    Public Structure Exposure
        Dim alpha As String
        Dim beta As String
        Dim mu As String
        Dim sigma As String
        Dim DefinedThroughMoments As Boolean
        Dim label As String
    End Structure

    Public Structure Exposures
        Dim pop() As Exposure
    End Structure

    ''' <summary>
    ''' Numeric values are kept as strings. Values read back from files go through DecimalStr in
    ''' local style, and values are converted back to period form when the settings file is written.
    ''' For Surrogate and prev.pop, index 1 is cases and 0 is controls.
    ''' </summary>
    Public Structure ProblemStructure
        Dim HPDCovg As String
        Dim HPDGamma As String
        Dim HPDLen As String
        Dim SSizeCriterion As String
        Dim gList As String ' list of g-values, wanted or achieved
        Dim nSelectedg As Integer ' we keep track of a change in gList
        Dim NList As String ' list of wanted or achieved sample sizes
        Dim nGivenN As Integer ' we keep track of a change in NList
        Dim Surrogate() As DiagnosticTest
        Dim SameSensSpecInBothGroups As Boolean
        Dim BurnIn As String
        Dim gibbs As String
        Dim InitialStep As String
        Dim MaxSSize As String
        Dim n0 As String
        Dim XSize As String
        Dim BisectionalSearch As Boolean
        Dim SaveTechAsDefault As Boolean
        Dim MinPromptWhenDone As Boolean
        Dim SaveODC As Boolean
        Dim prev As Exposures
        Dim File2Resume As String
        Dim Outfile As String
        Dim ScriptLabel As String
        Dim OptSSizeRangeMidpoint As Integer
    End Structure

    Public Const ALPHA As Integer = 0
    Public Const ENTRY As Integer = 1
    Public userSelection, previousUserSelection As String
    ''' <summary>
    ''' Formats 0.1 with the current culture when the module is initialised. A comma in the result
    ''' means the decimal symbol is a comma, which switches DecimalStr, ForbiddenDecimalCharacter
    ''' and the error messages to that convention.
    ''' </summary>
    Public ItalianStyle As Boolean = CStr(0.1).IndexOf(",") >= 0
    Private Msg As New Msg
    Public MoreRecentVersion As String = String.Empty
    Public MoreRecentVersionAvailable As Boolean = False
    Public AnyHistogram, AnyScatterPlot As Boolean

    Public DeleteScriptsAfterSubmission As Boolean
    Public gCard As Integer
    ''' <summary>
    ''' g, ssize and ODCFile are sized to gCard + 1 in the viewOutputFiles flow, one entry per
    ''' triple of arguments.
    ''' </summary>
    Public g(), ssize(), ODCFile(), OptSSize As String
    Private criterion As New Criterion
    Private sorry As New Sorry
    Public IsAdmin As Boolean
    Private nvalues As New nvalues
    Private gvalues As New gvalues
    Private MySampleSizes As New MySampleSizes
    Private TechSSize As New TechSSize
    Private DownloadWinBUGSImmortalityKey As New DownloadWinBUGSImmortalityKey
    Private ErrorMsg As New ErrorMsg
    Private ViewOutputFiles As New ViewOutputFiles
    Private SettingPaths As New SettingPaths
    Private NeedAlternateTempDir As New NeedAlternateTempDir
    Private NewVersionAvailable As New NewVersionAvailable
    Private Menu As New Menu
    Public moments2parms As New Moments2Parms
    ''' <summary>
    ''' AnyODC is True when the count argument gCard is zero or more, meaning at least one triple of
    ''' arguments follows it.
    ''' </summary>
    Public File2ResumeIsOk, AnyODC As Boolean
    Public InstructionsManual As String
    Public MinVersion2Resume As String
    Public Output2ResumeVersion As String = String.Empty
    Public PreviousGValues, PreviousNValues, PreviousPrevInCases, PreviousPrevInCtrls As String
    Public ScriptLabel As String
    Public RunNow As Boolean = True
    Private ReviewParms As New ReviewParms
    Private Flag As New flag
    ''' <summary>
    ''' The sign of ScriptsOrder(1) picks the order in SortByEntryDate: a negative value lists the
    ''' oldest scripts first. main sets both entries to 1 before reading scripts.
    ''' </summary>
    Public ScriptsOrder(1) As Integer
    ''' <summary>
    ''' Element 0 is the program path, which is why main increments its index to 1 before reading
    ''' the first argument.
    ''' </summary>
    Dim args() As String = System.Environment.GetCommandLineArgs

    ''' <summary>
    ''' main must call this before comparing the action argument, because the codes are zero until
    ''' assigned.
    ''' </summary>
    Public Sub InitializeActionCodes()
        Action.getProblemDescription = 1
        Action.promptErrorMsg = 3
        Action.setPaths = 4
        Action.viewOutputFiles = 7
        Action.WBImmortalityKey = 8
        Action.resumeComplete = 90
        Action.resumeInvalid = 91
        Action.resumeTooEarly = 92
    End Sub

    ''' <summary>
    ''' Fixed arguments 1 to 9 are always read first: name, version, web page, changelog address,
    ''' the do-not-ask file, Outfile.VB, the alternate-temp flag, a limit or temp directory, and the
    ''' action code. The remaining arguments depend on the action. Several branches stop the process
    ''' with End; the others fall through to the end of the sub.
    ''' </summary>
    <STAThread()> _
    Public Sub main()
        Dim i As Integer = 0
        Dim nn, test As Integer
        Dim principal As WindowsPrincipal = _
            New WindowsPrincipal(WindowsIdentity.GetCurrent)

        InitializeActionCodes()

        ' The wording depends on the locale: with a decimal comma the period is the forbidden
        ' character, and with a decimal point the comma is.
        If ItalianStyle Then
            AnyCommaInNumericEntryMsg = "To remove ambiguity, we do not allow periods in numeric input." + vbNewLine + "Please remove or replace with comma as needed."
            AnyCommaInNumericEntryMsg4Integers = "To remove ambiguity, we do not allow periods in numeric input." + vbNewLine + "Please remove."
        Else
            AnyCommaInNumericEntryMsg = "To remove ambiguity, we do not allow commas in numeric input." + vbNewLine + "Please remove or replace with decimal point as needed."
            AnyCommaInNumericEntryMsg4Integers = "To remove ambiguity, we do not allow commas in numeric input." + vbNewLine + "Please remove."
        End If

        ' The result is kept in IsAdmin for the forms; nothing in this module reads it.
        IsAdmin = principal.IsInRole(WindowsBuiltInRole.Administrator)

        Time0 = Now
        ' Two slots each, indexed 0 for controls and 1 for cases. DefineKeys assigns
        ' SURROGATELABEL and SURROGATESENSSPEC by index without resizing them, so these ReDims
        ' must come before it.
        ReDim Problem.Surrogate(1)
        ReDim key.SURROGATELABEL(1)
        ReDim key.SURROGATESENSSPEC(1)

        SurrogateInCases.pop = 1
        SurrogateInControls.pop = 0
        DefineKeys()

        InitializePgmOptions()
        AltTempDir.location = String.Empty
        AltTempDir.needed = False

        ReDim Problem.prev.pop(1)
        Problem.HPDGamma = String.Empty
        Problem.Outfile = String.Empty
        Problem.SaveTechAsDefault = False

        ExposurePrevInCases.popno = 1
        ExposurePrevInCtrls.popno = 0

        ' The arguments are read strictly by position, so inserting or removing one shifts every
        ' later value.
        i += 1 '1
        Pkg.name = args(i)
        i += 1 '2
        Pkg.CurrentVersion = args(i)
        i += 1 '3
        Pkg.webpage = args(i)
        i += 1 '4
        Pkg.ChangeLog = args(i)
        i += 1 '5
        Outfile.DoNotAskMeAgain = args(i)
        i += 1 '6
        Outfile.VB = args(i)
        i += 1 '7
        ' CType on the string accepts "True" or "False"; any other text throws here.
        AltTempDir.needed = CType(args(i), Boolean)
        i += 1 '8
        ' The meaning of the eighth argument depends on the seventh. When an alternate directory
        ' is needed, a numeric value gives lmax minus one (for example "8" gives 7) and a
        ' non-numeric value is ignored. Otherwise the argument is taken as TmpDir.
        If AltTempDir.needed Then
            If Microsoft.VisualBasic.IsNumeric(args(i)) Then
                AltTempDir.lmax = CType(args(i), Integer) - 1
            End If
        Else
            TmpDir = args(i)
        End If
        i += 1
        ' The ninth argument picks the flow. It must be an integer string, and an unknown code
        ' matches no branch, so the process ends without writing anything.
        test = CType(args(i), Integer)

        If test = Action.WBImmortalityKey Then
            DownloadWinBUGSImmortalityKey.ShowDialog()
            End
        ElseIf test = Action.promptErrorMsg Then

            ' Takes a log file path, then an optional main output path. When the second one is
            ' absent, its label and text box are hidden.
            i += 1
            ErrorMsg.logfile.Text = args(i)
            i += 1
            If i < args.Length Then
                ErrorMsg.MainOutputFile.Text = args(i)
            Else
                ErrorMsg.Label2.Visible = False
                ErrorMsg.MainOutputFile.Visible = False
            End If
            ErrorMsg.ShowDialog()
            End
        ElseIf test = Action.setPaths Then

            ' Two paths are placed in the form. Once MyShow returns with OK, the possibly edited
            ' values are written as two lines to Outfile.VB.
            i += 1
            SettingPaths.R.Text = args(i)
            i += 1
            SettingPaths.WinBugs.Text = args(i)
            MyShow(SettingPaths)
            ' Restores the directory recorded in CWD, so a relative Outfile.VB resolves the same
            ' way whatever directory the dialog left current.
            ChDir(CWD)
            FileOpen(1, Outfile.VB, OpenMode.Output)
            PrintLine(1, SettingPaths.R.Text)
            PrintLine(1, SettingPaths.WinBugs.Text)
            FileClose(1)
        ElseIf test = Action.resumeComplete Then
            ' Takes the file to resume and the path for the reply. The reply's first line is
            ' Msg.Restart, and a second line with Msg.outfile is written only when Restart is
            ' True.
            CWD = CurDir()
            i += 1
            Msg.File2Resume.Text = args(i)
            i += 1
            Outfile.main = args(i)
            Msg.Verdict = test
            Msg.ShowDialog()
            ChDir(CWD)
            FileOpen(1, Outfile.main, OpenMode.Output)
            PrintLine(1, Msg.Restart)
            If Msg.Restart Then PrintLine(1, Msg.outfile)
            FileClose(1)
        ElseIf (test = Action.resumeTooEarly) Or (test = Action.resumeInvalid) Then
            Msg.Verdict = test
            i += 1
            Msg.File2Resume.Text = args(i)
            Msg.ShowDialog()
        ElseIf test = Action.viewOutputFiles Then
            ' A variable-length layout: each Boolean decides whether a path follows it. For
            ' example, with AnyHistogram False no histogram path is read. gCard = 1 means two
            ' triples (g value, sample size, ODC file), so six more arguments; gCard = -1 means
            ' none.
            i += 1
            ViewOutputFiles.ShowTrap060Msg = CType(args(i), Boolean)
            i += 1
            Dim tobeHidden As Boolean = CType(args(i), Boolean)
            i += 1
            ViewOutputFiles.MainOutputFile.Text = args(i)
            i += 1
            Dim templateprefix As String = args(i)
            i += 1
            AnyHistogram = CType(args(i), Boolean)
            If AnyHistogram Then
                i += 1
                ViewOutputFiles.OutcomeHist.Text = args(i)
            End If
            i += 1
            AnyScatterPlot = CType(args(i), Boolean)
            If AnyScatterPlot Then
                i += 1
                ViewOutputFiles.scatterplot.Text = args(i)
            End If
            i += 1
            gCard = CType(args(i), Integer)
            AnyODC = gCard >= 0
            ViewOutputFiles.lblscatterplot.Text = "Scatter plot of " & templateprefix & " vs Sample Size:"
            ViewOutputFiles.lblHist.Text = "Histogram(s) of HPD " & templateprefix & ":"
            If AnyODC Then
                ReDim g(gCard), ODCFile(gCard), ssize(gCard)
                For nn = 0 To gCard
                    i += 1
                    g(nn) = args(i)
                    i += 1
                    ssize(nn) = args(i)
                    i += 1
                    ODCFile(nn) = args(i)
                Next nn
            End If

            ' When the window is to stay hidden it opens minimised and beeps instead of being
            ' shown normally.
            If tobeHidden Then
                ViewOutputFiles.WindowState = FormWindowState.Minimized
                Beep()
            End If

            ViewOutputFiles.ShowDialog()
            End
        ElseIf test = Action.getProblemDescription Then
            ' Runs before any problem arguments are read. If a newer version is reported and the
            ' dialog closes with any result other than Ignore, Cancel writes CANCELLED and ends
            ' the process.
            CheckPackageMoreRecentVersionAvailability(Pkg.name)
            If MoreRecentVersionAvailable Then
                NewVersionAvailable.ShowDialog()
                If NewVersionAvailable.DialogResult <> DialogResult.Ignore Then
                    Cancel("CANCELLED")
                End If
            End If
            ' The remaining arguments supply default technical settings, the list limits, the
            ' files of previous values and the directories used below, again in fixed order.
            i += 1
            Problem.n0 = args(i)
            i += 1
            Problem.InitialStep = args(i)
            i += 1
            Problem.MaxSSize = args(i)
            i += 1
            Problem.BurnIn = args(i)
            i += 1
            Problem.gibbs = args(i)
            i += 1
            Problem.XSize = args(i)
            i += 1
            Problem.BisectionalSearch = CType(args(i), Boolean)
            i += 1
            max.g.len = CType(args(i), Integer)
            i += 1
            max.n.len = CType(args(i), Integer)
            i += 1
            max.n.previous = CType(args(i), Integer)
            i += 1
            PreviousGValues = args(i)
            i += 1
            PreviousNValues = args(i)
            i += 1
            PreviousSurrogates(1) = args(i)
            i += 1
            PreviousSurrogates(0) = args(i)
            i += 1
            PreviousPrevInCases = args(i)
            i += 1
            PreviousPrevInCtrls = args(i)
            i += 1
            InstructionsManual = args(i)
            i += 1
            ScriptsTmpdir = args(i)
            i += 1
            MinVersion2Resume = args(i)
            ' Both counters are reset to -1 before any form that uses them is shown.
            gvalues.nSelectedg = -1
            nvalues.nGivenN = -1
            ScriptsOrder(0) = 1
            ScriptsOrder(1) = 1
            ' CWD is recaptured here so the scripts and settings written later go to the directory
            ' that was current before the Menu opened. If the Menu leaves RunFromScripts set, only
            ' the script selection is written and the process ends.
            CWD = CurDir()
            ReadScriptsList()
            MyShow(Menu)
            ChDir(CWD)
            If RunFromScripts Then
                SaveScriptsList()
                End
            End If

            ' Both problem types go through the forms and the review loop. The resume option skips
            ' them and only writes the file path further down.
            If userSelection = PgmOption.SSizeDetermination Or userSelection = PgmOption.MySSizes Then


                ' RevisitingProblem is set when a completed previous output was read and Problem
                ' was loaded from it. In that case the first pass through the forms is skipped and
                ' only the review loop runs.
                If Not RevisitingProblem Then
                    ExposurePrevInCases.headerLbl.Text = "Prevalence of exposure in cases"
                    ExposurePrevInCases.PrevFile = PreviousPrevInCases
                    ' The shared moments-to-parameters converter gets the group name just before
                    ' each prevalence form opens, so it always shows the group being edited.
                    moments2parms.parmLabel.Text = "prevalence of exposure in cases"
                    MyShow(ExposurePrevInCases)

                    ExposurePrevInCtrls.headerLbl.Text = "Prevalence of exposure in controls"
                    ExposurePrevInCtrls.PrevFile = PreviousPrevInCtrls
                    moments2parms.parmLabel.Text = "prevalence of exposure in controls"
                    MyShow(ExposurePrevInCtrls)

                    MyShow(SurrogateInCases)
                    MyShow(SurrogateInControls)
                    ' Sample size determination asks for a criterion, while user-specified sizes
                    ' ask for the sizes themselves and the n values. Both then go on to the g
                    ' values and the technical settings.
                    If userSelection = PgmOption.SSizeDetermination Then
                        MyShow(criterion)
                    Else ' "USER-Specified Sample Sizes"
                        MyShow(MySampleSizes)
                        MyShow(nvalues)

                    End If
                    MyShow(gvalues)
                    MyShow(TechSSize)
                End If
                If AltTempDir.needed Then
                    MyShow(NeedAlternateTempDir)
                End If
                ' The drop control on the g-value form is made visible only from here on, for the
                ' review stage.
                ReviewingParms = True
                gvalues.drop.Visible = True
                ' The loop ends only when the review closes with OK and no parameter is picked
                ' (changeparm < 0). Picking a parameter reopens its form, then the review is shown
                ' again. A non-OK close asks for confirmation, and declining it also loops back.
                Do
                    ReviewParms.ShowDialog()
                    If ReviewParms.DialogResult <> DialogResult.OK Then
                        Dim answer As MsgBoxResult = MsgBox("Are you sure you want to end " & Pkg.name & " session?", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "Warning")
                        If answer = MsgBoxResult.Ok Then
                            Cancel("CANCELLED")
                        End If
                    End If
                    If ReviewParms.changeparm = change.gvalues Then
                        MyShow(gvalues)
                    ElseIf ReviewParms.changeparm = change.Criterion Then
                        MyShow(criterion)
                    ElseIf ReviewParms.changeparm = change.exposurePrevInCases Then
                        moments2parms.parmLabel.Text = "prevalence of exposure in cases"
                        MyShow(ExposurePrevInCases)
                    ElseIf ReviewParms.changeparm = change.exposurePrevInControls Then
                        moments2parms.parmLabel.Text = "prevalence of exposure in controls"
                        MyShow(ExposurePrevInCtrls)
                    ElseIf ReviewParms.changeparm = change.TechSSize Then
                        MyShow(TechSSize)
                    ElseIf ReviewParms.changeparm = change.Nvalues Then
                        MyShow(nvalues)
                    ElseIf ReviewParms.changeparm = change.MySampleSizes Then
                        MyShow(MySampleSizes)
                    ElseIf ReviewParms.changeparm = change.SurrogateInCases Then
                        MyShow(SurrogateInCases)
                    ElseIf ReviewParms.changeparm = change.SurrogateInControls Then
                        MyShow(SurrogateInControls)
                    End If

                Loop Until ReviewParms.DialogResult = DialogResult.OK And ReviewParms.changeparm < 0

            End If
            ' The settings file starts with the lines from RunWhatWhen. Each later line is a key
            ' followed by its value in the next print zone. Readers strip the padding through
            ' ParmValue, and numbers are written with a period whatever the locale.
            ChDir(CWD)
            FileOpen(1, Outfile.VB, OpenMode.Output)
            PrintLine(1, RunWhatWhen)

            If userSelection = PgmOption.SSizeDetermination Or userSelection = PgmOption.MySSizes Then
                ' A script label is written only when the run is deferred, that is, kept as a
                ' script instead of run at once.
                If Not RunNow Then
                    PrintLine(1, key.SCRIPTLABEL, Problem.ScriptLabel)
                End If
                PrintLine(1, key.SAVESETTINGSASDEFAULT, Problem.SaveTechAsDefault)
                PrintLine(1, key.INTERNATIONAL, ItalianStyle)
                PrintLine(1, key.XSIZE, Problem.XSize)
                PrintLine(1, key.BURNIN, Problem.BurnIn)
                PrintLine(1, key.GIBBS, Problem.gibbs)
                PrintLine(1, key.GLIST, DecimalStr(Problem.gList, False))
                If userSelection = PgmOption.SSizeDetermination Then
                    PrintLine(1, key.CRITERION, Problem.SSizeCriterion)
                    PrintLine(1, key.HPDCOVG, DecimalStr(Problem.HPDCovg, False))
                    PrintLine(1, key.HPDLEN, DecimalStr(Problem.HPDLen, False))
                Else ' User-Specified Sample Sizes
                    ' With user-specified sizes only one target is fixed, so only one line is
                    ' written: coverage when CovgIsFixed is True, otherwise length.
                    If CovgIsFixed Then
                        PrintLine(1, key.HPDCOVG, DecimalStr(Problem.HPDCovg, False))
                    Else
                        PrintLine(1, key.HPDLEN, DecimalStr(Problem.HPDLen, False))
                    End If
                End If
                If DefinedStr(Problem.HPDGamma) Then
                    PrintLine(1, key.OUTQUANTILE, DecimalStr(Problem.HPDGamma, False))
                End If
                ' Each prevalence line reads "True mu sigma" or "False alpha beta", the layout
                ' that ReadPreviousSELLENOROutputFile splits back into three tokens. Index 0 is
                ' controls and 1 is cases.
                For nn = 0 To 1
                    If DefinedStr(Problem.prev.pop(nn).label) Then
                        PrintLine(1, key.PREVLABEL(nn), Problem.prev.pop(nn).label)
                    End If
                    PrintLine(1, key.PREVGRP(nn), VBOutBetaParms(Problem.prev.pop(nn).DefinedThroughMoments, _
                    Problem.prev.pop(nn).alpha, Problem.prev.pop(nn).beta, Problem.prev.pop(nn).mu, Problem.prev.pop(nn).sigma))
                Next nn

                If DefinedStr(Problem.Surrogate(1).label) Then
                    PrintLine(1, key.SURROGATELABEL(1), Problem.Surrogate(1).label)
                End If
                Dim index As Integer
                index = 1
                Dim line As String
                ' The cases line holds six tokens: the sensitivity flag with its two values, then
                ' the specificity flag with its two values.
                line = VBOutBetaParms(Problem.Surrogate(index).sens.DefinedThroughMoments, _
                Problem.Surrogate(index).sens.alpha, Problem.Surrogate(index).sens.beta, Problem.Surrogate(index).sens.mu, Problem.Surrogate(index).sens.sigma)
                line = line & " " & VBOutBetaParms(Problem.Surrogate(index).spec.DefinedThroughMoments, _
                Problem.Surrogate(index).spec.alpha, Problem.Surrogate(index).spec.beta, Problem.Surrogate(index).spec.mu, Problem.Surrogate(index).spec.sigma)
                PrintLine(1, key.SURROGATESENSSPEC(index), line)
                ' When both groups share the same test, only the cases line and the flag are
                ' written. The controls line and label are written only when the groups differ.
                If Problem.SameSensSpecInBothGroups Then
                    PrintLine(1, key.SAMESENSSPECINBOTHGROUPS, True)
                Else
                    index = 0
                    line = VBOutBetaParms(Problem.Surrogate(index).sens.DefinedThroughMoments, _
                    Problem.Surrogate(index).sens.alpha, Problem.Surrogate(index).sens.beta, Problem.Surrogate(index).sens.mu, Problem.Surrogate(index).sens.sigma)
                    line = line & " " & VBOutBetaParms(Problem.Surrogate(index).spec.DefinedThroughMoments, _
                    Problem.Surrogate(index).spec.alpha, Problem.Surrogate(index).spec.beta, Problem.Surrogate(index).spec.mu, Problem.Surrogate(index).spec.sigma)
                    PrintLine(1, key.SURROGATESENSSPEC(index), line)
                    If DefinedStr(Problem.Surrogate(0).label) Then
                        PrintLine(1, key.SURROGATELABEL(0), Problem.Surrogate(0).label)
                    End If
                End If

                ' Search settings are written only for sample size determination. User-specified
                ' runs write the n list and the ODC flag instead.
                If userSelection = PgmOption.SSizeDetermination Then
                    PrintLine(1, key.INITIALSS, Problem.n0)
                    PrintLine(1, key.MAXSS, Problem.MaxSSize)
                    PrintLine(1, key.BISECTIONAL, Problem.BisectionalSearch)
                    PrintLine(1, key.INITIALSTEP, Problem.InitialStep)
                Else
                    PrintLine(1, key.NLIST, DecimalStr(Problem.NList, False))
                    PrintLine(1, key.SAVEODC, Problem.SaveODC)
                End If
                PrintLine(1, key.OUTFILE, Problem.Outfile)
                PrintLine(1, key.MINPROMPTWHENDONE, Problem.MinPromptWhenDone)
            ElseIf userSelection = PgmOption.ResumePreviousProblem Then
                PrintLine(1, Problem.File2Resume)
            End If
            If AltTempDir.needed And AltTempDir.location.Length > 0 Then
                PrintLine(1, key.TEMPDIR & " " & AltTempDir.location)
            End If
            FileClose(1)
        End If
    End Sub

    ''' <summary>
    ''' Writes the message as the only content of Outfile.VB, in the directory recorded in CWD, and
    ''' stops the process. Code after a call to Cancel does not run.
    ''' </summary>
    Public Sub Cancel(Optional ByVal msg As String = "CANCELLED")
        ChDir(CWD)
        FileOpen(1, Outfile.VB, OpenMode.Output)
        PrintLine(1, msg)
        FileClose(1)
        End
    End Sub

    ''' <summary>
    ''' Method of moments for a Beta distribution: a = m²(1−m)/s² − m and b = a(1/m − 1). For
    ''' example m = 0.2 and s = 0.1 give 0.032/0.01 − 0.2 = 3, then b = 3·4 = 12, whose mean 3/15 is
    ''' 0.2. mu must lie strictly between 0 and 1, sigma must be non-zero, and CDbl reads both
    ''' strings in the current locale.
    ''' </summary>
    Public Sub ComputeBetaParms(ByRef a As String, ByRef b As String, ByVal mu As String, ByVal sigma As String)

        Dim MeanValue, StdDev, af, bf, TheProduct As Double
        MeanValue = CDbl(mu)
        StdDev = CDbl(sigma)
        TheProduct = MeanValue * MeanValue * (1 - MeanValue)
        af = TheProduct / StdDev / StdDev - MeanValue
        bf = af * (1 / MeanValue - 1)
        a = CStr(af)
        b = CStr(bf)
    End Sub

    ''' <summary>
    ''' With local True and a decimal-comma locale, periods become commas for display ("0.5" becomes
    ''' "0,5"). In every other case commas become periods, which is the form written to files ("0,5"
    ''' becomes "0.5").
    ''' </summary>
    Public Function DecimalStr(ByVal x As String, Optional ByVal local As Boolean = True) As String
        Return CStr(IIf(local And ItalianStyle, Replace(x, ".", ","), Replace(x, ",", ".")))
    End Function

    ''' <summary>
    ''' Concatenating with &amp; turns Nothing into an empty string, so both Nothing and empty input
    ''' return False without an exception.
    ''' </summary>
    Public Function DefinedStr(ByVal str As String) As Boolean
        Dim t As String = String.Empty & str
        Return t.Length > 0
    End Function
    ''' <summary>
    ''' Must run before any file is written or read. PREVGRP and PREVLABEL are resized here, but the
    ''' surrogate arrays are indexed directly and rely on main having sized them first.
    ''' </summary>
    Private Sub DefineKeys()
        ReDim key.PREVGRP(1)
        ReDim key.PREVLABEL(1)
        With key
            .ASTEMPLATE = "As template (not started yet):"
            .BISECTIONAL = "Bisectional search:"
            .BURNIN = "Number of burn-in iterations:"
            .CRITERION = "Criterion:"
            .DELETESCRIPTSAFTER = "Delete script(s) afterwards:"
            .GIBBS = "Number of Gibbs iterations to monitor:"
            .GLIST = "List of values for g = n(controls)/n(cases)<br>to be considered:"
            .HPDCOVG = "HPD coverage:"
            .HPDLEN = "HPD length:"
            .INITIALSS = "Initial sample size:"
            .INITIALSTEP = "Initial step:"
            .INTERNATIONAL = "Decimal symbol is comma:"
            .MAXSS = "Maximum feasible sample size:"
            .MINPROMPTWHENDONE = "Minimize prompt when done:"
            .NLIST = "List of sample sizes to estimate:"
            .OPTSSIZE = "Optimal sample size:"
            .OPTSSIZERANGE = "Range for optimal sample size:"
            .OUTFILE = "Output file:"
            .OUTPUTPKGVERSION = "Pkg version:"
            .OUTQUANTILE = "Outcome quantile:"
            .PREVGRP(0) = "Prevalence of exposure in controls:"
            .PREVGRP(1) = "Prevalence of exposure in cases:"
            .PREVLABEL(0) = "Label for prevalence in controls:"
            .PREVLABEL(1) = "Label for prevalence in cases:"
            .RUNFROMSCRIPTS = "Run from scripts:"
            .RUNNOW = "Run now:"
            .RUNTIME = "Run time:"
            .SAVEODC = "Save ODC:"
            .SAVESETTINGSASDEFAULT = "Save settings as default:"
            .SAMESENSSPECINBOTHGROUPS = "Same sens/spec in cases and controls:"
            .SCRIPTLABEL = "Script label:"
            .SURROGATELABEL(1) = "Surrogate label in cases:"
            .SURROGATELABEL(0) = "Surrogate label in controls:"
            .SURROGATESENSSPEC(1) = "Surrogate sensitivity/specificity in cases:"
            .SURROGATESENSSPEC(0) = "Surrogate sensitivity/specificity in controls:"
            .TEMPDIR = "Temp Directory:"
            .XSIZE = "Number of values sampled<br>from preposterior:"
        End With
        deprecatedKey.XSIZEINCREMENT = "Number of additional samples taken from preposterior for each re-estimation:"
    End Sub

    ''' <summary>
    ''' Returns True when x, or y if y is given, contains the separator that is not the locale's
    ''' decimal symbol. For example, with a decimal point "1,5" returns True and "1.5" returns
    ''' False.
    ''' </summary>
    Public Function ForbiddenDecimalCharacter(ByVal x As String, Optional ByVal y As String = "") As Boolean
        Dim OK2Pursue As Boolean = True
        If ((Not ItalianStyle) And Regex.IsMatch(x, ",")) Or ((ItalianStyle) And Regex.IsMatch(x, "\.")) Then OK2Pursue = False
        If OK2Pursue And DefinedStr(y) Then
            If ((Not ItalianStyle) And Regex.IsMatch(y, ",")) Or ((ItalianStyle) And Regex.IsMatch(y, "\.")) Then OK2Pursue = False
        End If
        Return Not OK2Pursue
    End Function

    ''' <summary>
    ''' Non-numeric text gives False. Numeric text is converted to Double and tested for a zero
    ''' remainder, so "3.0" gives True and "3.5" gives False in a decimal-point locale.
    ''' </summary>
    Public Function IsIntegerStr(ByVal xtxt As String) As Boolean
        IsIntegerStr = False
        If IsNumeric(xtxt) Then IsIntegerStr = (CDbl(xtxt) Mod 1 = 0)
    End Function

    ''' <summary>
    ''' Reads x in the current locale and returns the product as a locale-formatted string.
    ''' </summary>
    Public Function Multiplied(ByVal x As String, ByVal y As Double) As String
        Return CStr(CDbl(x) * y)
    End Function

    ''' <summary>
    ''' Works on the inclusive upper index lz, not on a count. Once a value is flagged as a
    ''' duplicate it is never compared again, and the distinct values then close up over the
    ''' flagged slots. Example: {1,1,2} with lz = 2 becomes {1,2,2} with lz = 1. When asdouble is
    ''' False, the swapped-out value goes through CInt, so the elements must already be whole
    ''' numbers.
    ''' </summary>
    Public Sub MySort(ByRef z As Array, ByRef lz As Integer, ByVal asdouble As Boolean)
        'this function sorts the elements of z from the smallest to the largest
        'and skips the duplicates; lz is decreased to the distinct number of elements
        Dim zj As Double, zi As Integer
        ' One flag per element from 0 to lz, so the array has lz + 1 slots.
        Dim Duplicated(lz) As Boolean
        Dim duplicates As Integer = 0
        Dim j, k As Integer
        For j = 0 To lz
            Duplicated(j) = False
        Next
        For j = 0 To lz - 1
            If Not Duplicated(j) Then
                For k = j + 1 To lz
                    If Not Duplicated(k) Then
                        If z(j) > z(k) Then
                            If asdouble Then
                                zj = CDbl(z(j))
                            Else
                                zi = CInt(z(j))
                            End If
                            z(j) = z(k)
                            z(k) = IIf(asdouble, zj, zi)
                        ElseIf z(j) = z(k) Then
                            Duplicated(k) = True
                            duplicates += 1
                        End If
                    End If
                Next
            End If
        Next
        k = 0
        For j = 0 To lz
            If Not Duplicated(j) Then
                z(k) = z(j)
                k += 1
            End If
        Next
        lz = lz - duplicates
    End Sub

    ''' <summary>
    ''' Turns a separated list into a single-spaced one. For example "1;2; 3" becomes "1 2  3" and
    ''' then "1 2 3".
    ''' </summary>
    Public Function NoSep(ByVal strlist As String) As String
        Dim work As String = Regex.Replace(strlist, ValuesSeparator, " ").Trim
        Return Regex.Replace(work, "\s+", " ")
    End Function

    ''' <summary>
    ''' Returns the text after the first colon, trimmed. With compress, all inner whitespace is
    ''' removed as well, so "HPD length: 0. 2" gives "0.2". Without a colon, IndexOfAny returns -1
    ''' and the whole text is used.
    ''' </summary>
    Public Function ParmValue(ByVal txt As String, Optional ByVal compress As Boolean = True) As String
        Dim pos As Integer = txt.IndexOfAny(":")
        Dim str As String = txt.Substring(pos + 1).Trim
        If compress Then str = Regex.Replace(str, "\s+", "")
        Return str
    End Function

    ''' <summary>
    ''' The comma flag wins over everything else and picks the integer or decimal wording. Otherwise
    ''' altmsg is shown, with bartitle as the title only when bartitle is non-empty.
    ''' </summary>
    Public Sub PopUpErrorMsg(ByVal AnyCommaInNumEntry As Boolean, ByVal altmsg As String, Optional ByVal bartitle As String = "Invalid entry", Optional ByVal OnlyIntegers As Boolean = False)

        If AnyCommaInNumEntry Then
            If OnlyIntegers Then
                MsgBox(AnyCommaInNumericEntryMsg4Integers, MsgBoxStyle.Exclamation, "Ambiguous values")
            Else
                MsgBox(AnyCommaInNumericEntryMsg, MsgBoxStyle.Exclamation, "Ambiguous values")
            End If
        ElseIf DefinedStr(bartitle) Then
            MsgBox(altmsg, MsgBoxStyle.Exclamation, bartitle)
        Else
            MsgBox(altmsg)
        End If
    End Sub

    ''' <summary>
    ''' Unlike ReadPreviousSELLENOROutputFile, the marker is matched as a pattern anywhere in the
    ''' line, not as the whole trimmed line. Keys before the marker are ignored. The scan stops at
    ''' the template key or at the first "--&gt;" after the marker, and the result is False when the
    ''' file is missing or the key is absent.
    ''' </summary>
    Public Function IsTemplate(ByVal htmlfilename As String) As Boolean
        Dim r As New Regex("[^:]*:") ' this extracts the key, up to the colon, from the input line
        Dim match As Match
        Dim keyword As String
        Dim readyForParms As Boolean = False
        Dim aline As String
        IsTemplate = False
        If File.Exists(htmlfilename) Then
            FileOpen(1, htmlfilename, OpenMode.Input)
            Do While Not EOF(1)
                aline = LineInput(1)
                If Regex.IsMatch(aline, "<!-- " & Pkg.name) Then
                    readyForParms = True
                ElseIf readyForParms Then
                    match = r.Match(aline)
                    If match.Success Then
                        keyword = match.Value
                        If keyword = key.ASTEMPLATE Then
                            IsTemplate = CType(ParmValue(aline), Boolean)
                            Exit Do
                        End If
                    ElseIf aline = "-->" Then
                        Exit Do
                    End If
                End If
            Loop
            FileClose(1)
        End If
    End Function
    ''' <summary>
    ''' Fields are parsed into TempProblem, and Problem is replaced only when the file holds
    ''' "Complete: 1" and passes the version check. The file is read only between a marker line and
    ''' "--&gt;", with every keyword taken up to its first colon.
    ''' </summary>
    Public Sub ReadPreviousSELLENOROutputFile(ByVal htmlfilename As String)
        Dim TempProblem As ProblemStructure
        Dim aline As String
        Dim readyForParms As Boolean = False
        Dim titleline As String
        Dim str(5) As String
        Dim msg As New Msg
        Dim comparison As Boolean
        Dim keyword As String
        Dim index As Integer
        Dim Complete As Integer
        Dim pkgIdentifiers(1) As String
        Dim r As New Regex("[^:]*:") ' this extracts the key, up to the colon, from the input line
        Dim match As Match

        ' The flags are reset first, so a missing file leaves IsSELLENOROutput False and shows no
        ' message at all.
        IsSELLENOROutput = False

        ReDim TempProblem.prev.pop(1)
        ReDim TempProblem.Surrogate(1)
        TempProblem.HPDCovg = String.Empty
        TempProblem.HPDGamma = String.Empty
        TempProblem.HPDLen = String.Empty
        TempProblem.OptSSizeRangeMidpoint = -1
        TempProblem.SaveODC = False
        TempProblem.SaveTechAsDefault = False
        For index = 0 To 1
            TempProblem.Surrogate(index).label = String.Empty
        Next index

        previousUserSelection = String.Empty

        ' Either marker must be the entire trimmed line, so the package name alone or with "
        ' /parms" is accepted.
        pkgIdentifiers(0) = "<!-- " & Pkg.name
        pkgIdentifiers(1) = "<!-- " & Pkg.name & " /parms"

        If File.Exists(htmlfilename) Then
            FileOpen(1, htmlfilename, OpenMode.Input)
            'This code ensures "<!-- {package name}" is the "key" for the parms to follow,
            'so that parms are not read from other sources e.g. manuals,
            'part of output from other programs, etc.
            Do While Not EOF(1)
                aline = LineInput(1).Trim
                If (aline = pkgIdentifiers(0)) Or (aline = pkgIdentifiers(1)) Then
                    IsSELLENOROutput = True
                    readyForParms = True
                ElseIf readyForParms Then
                    match = r.Match(aline)
                    If match.Success Then
                        keyword = match.Value
                        ' Only the value 1 sets RevisitingProblem. Any other value leaves it as it
                        ' was, and a non-numeric value throws in CInt.
                        If keyword = "Complete:" Then
                            Complete = CInt(ParmValue(aline, True))
                            If Complete = 1 Then RevisitingProblem = True

                        ElseIf keyword = key.BISECTIONAL Then
                            TempProblem.BisectionalSearch = CType(ParmValue(aline), Boolean)
                        ElseIf keyword = key.BURNIN Then
                            TempProblem.BurnIn = ParmValue(aline)
                        ElseIf keyword = key.CRITERION Then
                            ' Criteria starting from a fixed length (ACC, MCC and their UPP forms)
                            ' set CovgIsFixed to False. The fixed-coverage ones (ALC, MLC, MWOC
                            ' and their UPP forms) set it to True, and any other criterion leaves
                            ' it unchanged.
                            aline = ParmValue(aline, False)
                            TempProblem.SSizeCriterion = aline.ToUpper
                            Select Case TempProblem.SSizeCriterion
                                Case "ACC", "MCC", "UPPACC", "UPPMCC"
                                    CovgIsFixed = False
                                Case "ALC", "MLC", "MWOC", "UPPALC", "UPPMLC", "UPPMWOC"
                                    CovgIsFixed = True
                            End Select
                        ElseIf keyword = key.GIBBS Then
                            TempProblem.gibbs = ParmValue(aline)
                        ElseIf keyword = key.GLIST Then
                            ' The g list keeps its inner spaces and is converted to the local
                            ' decimal style for display.
                            TempProblem.gList = DecimalStr(ParmValue(aline, False))

                        ElseIf keyword = key.HPDCOVG Then
                            TempProblem.HPDCovg = DecimalStr(ParmValue(aline))
                        ElseIf keyword = key.HPDLEN Then
                            TempProblem.HPDLen = DecimalStr(ParmValue(aline))
                        ElseIf keyword = key.INITIALSS Then
                            TempProblem.n0 = ParmValue(aline)
                        ElseIf keyword = key.INITIALSTEP Then
                            TempProblem.InitialStep = ParmValue(aline)
                        ElseIf keyword = key.MAXSS Then
                            TempProblem.MaxSSize = ParmValue(aline)
                        ElseIf keyword = key.MINPROMPTWHENDONE Then
                            TempProblem.MinPromptWhenDone = CType(ParmValue(aline), Boolean)
                        ElseIf keyword = key.NLIST Then
                            ' The presence of an n list is what marks the previous run as one with
                            ' user-specified sizes. nGivenN takes the nTokens count of the list.
                            previousUserSelection = PgmOption.MySSizes
                            TempProblem.NList = ParmValue(aline, False)
                            TempProblem.nGivenN = nTokens(TempProblem.NList)

                        ElseIf Regex.IsMatch(aline, key.OPTSSIZE) Then
                            OptSSize = ParmValue(aline)
                        ElseIf keyword = key.OPTSSIZERANGE Then
                        ElseIf keyword = key.OUTQUANTILE Then
                            TempProblem.HPDGamma = DecimalStr(ParmValue(aline))
                        ElseIf keyword = key.OUTPUTPKGVERSION Then
                            Output2ResumeVersion = ParmValue(aline)
                        ElseIf keyword = key.PREVGRP(0) Then
                            ' Expects "flag value value", as written by VBOutBetaParms. The flag
                            ' decides whether the pair is stored as mu/sigma or as alpha/beta.
                            aline = ParmValue(aline, False)
                            str = MySplit(aline)
                            TempProblem.prev.pop(0).DefinedThroughMoments = CType(str(0), Boolean)
                            If TempProblem.prev.pop(0).DefinedThroughMoments Then
                                TempProblem.prev.pop(0).mu = DecimalStr(str(1))
                                TempProblem.prev.pop(0).sigma = DecimalStr(str(2))
                            Else
                                TempProblem.prev.pop(0).alpha = DecimalStr(str(1))
                                TempProblem.prev.pop(0).beta = DecimalStr(str(2))
                            End If
                        ElseIf keyword = key.PREVGRP(1) Then
                            aline = ParmValue(aline, False)
                            str = MySplit(aline)
                            TempProblem.prev.pop(1).DefinedThroughMoments = CType(str(0), Boolean)
                            If TempProblem.prev.pop(1).DefinedThroughMoments Then
                                TempProblem.prev.pop(1).mu = DecimalStr(str(1))
                                TempProblem.prev.pop(1).sigma = DecimalStr(str(2))
                            Else
                                TempProblem.prev.pop(1).alpha = DecimalStr(str(1))
                                TempProblem.prev.pop(1).beta = DecimalStr(str(2))
                            End If
                        ElseIf keyword = key.PREVLABEL(0) Then
                            TempProblem.prev.pop(0).label = ParmValue(aline, False)
                        ElseIf keyword = key.PREVLABEL(1) Then
                            TempProblem.prev.pop(1).label = ParmValue(aline, False)
                        ElseIf keyword = key.SAMESENSSPECINBOTHGROUPS Then
                            TempProblem.SameSensSpecInBothGroups = CType(ParmValue(aline), Boolean)
                        ElseIf keyword = key.SAVEODC Then
                            TempProblem.SaveODC = CType(ParmValue(aline), Boolean)
                        ElseIf keyword = key.SURROGATELABEL(1) Then
                            TempProblem.Surrogate(1).label = ParmValue(aline, False)
                        ElseIf keyword = key.SURROGATELABEL(0) Then
                            TempProblem.Surrogate(0).label = ParmValue(aline, False)
                        ElseIf keyword = key.SURROGATESENSSPEC(1) Then
                            ' Expects six tokens: the sensitivity flag and its pair, then the
                            ' specificity flag and its pair. Fewer tokens throw an index
                            ' exception.
                            aline = ParmValue(aline, False)
                            str = MySplit(aline)
                            index = 1
                            TempProblem.Surrogate(index).sens.DefinedThroughMoments = CType(str(0), Boolean)
                            If TempProblem.Surrogate(index).sens.DefinedThroughMoments Then
                                TempProblem.Surrogate(index).sens.mu = DecimalStr(str(1))
                                TempProblem.Surrogate(index).sens.sigma = DecimalStr(str(2))
                            Else
                                TempProblem.Surrogate(index).sens.alpha = DecimalStr(str(1))
                                TempProblem.Surrogate(index).sens.beta = DecimalStr(str(2))
                            End If

                            TempProblem.Surrogate(index).spec.DefinedThroughMoments = CType(str(3), Boolean)
                            If TempProblem.Surrogate(index).spec.DefinedThroughMoments Then
                                TempProblem.Surrogate(index).spec.mu = DecimalStr(str(4))
                                TempProblem.Surrogate(index).spec.sigma = DecimalStr(str(5))
                            Else
                                TempProblem.Surrogate(index).spec.alpha = DecimalStr(str(4))
                                TempProblem.Surrogate(index).spec.beta = DecimalStr(str(5))
                            End If
                        ElseIf keyword = key.SURROGATESENSSPEC(0) Then
                            aline = ParmValue(aline, False)
                            str = MySplit(aline)
                            index = 0
                            TempProblem.Surrogate(index).sens.DefinedThroughMoments = CType(str(0), Boolean)
                            If TempProblem.Surrogate(index).sens.DefinedThroughMoments Then
                                TempProblem.Surrogate(index).sens.mu = DecimalStr(str(1))
                                TempProblem.Surrogate(index).sens.sigma = DecimalStr(str(2))
                            Else
                                TempProblem.Surrogate(index).sens.alpha = DecimalStr(str(1))
                                TempProblem.Surrogate(index).sens.beta = DecimalStr(str(2))
                            End If

                            TempProblem.Surrogate(index).spec.DefinedThroughMoments = CType(str(3), Boolean)
                            If TempProblem.Surrogate(index).spec.DefinedThroughMoments Then
                                TempProblem.Surrogate(index).spec.mu = DecimalStr(str(4))
                                TempProblem.Surrogate(index).spec.sigma = DecimalStr(str(5))
                            Else
                                TempProblem.Surrogate(index).spec.alpha = DecimalStr(str(4))
                                TempProblem.Surrogate(index).spec.beta = DecimalStr(str(5))
                            End If
                        ElseIf keyword = key.XSIZE Then
                            TempProblem.XSize = ParmValue(aline)
                        ElseIf keyword = deprecatedKey.XSIZEINCREMENT Then
                            'not used anymore
                        End If
                    ElseIf aline = "-->" Then
                        Exit Do
                    End If
                End If
            Loop
            FileClose(1)
            If IsSELLENOROutput Then
                File2ResumeIsOk = True
                ' Compares the version found in the file with MinVersion2Resume. A file that is
                ' too old shows the too-early dialog and clears both the revisit flag and the OK
                ' flag.
                comparison = VersionOk2Resume()
                If Not comparison Then
                    msg.Verdict = Action.resumeTooEarly
                    msg.File2Resume.Text = htmlfilename
                    msg.ShowDialog()
                    RevisitingProblem = False
                    File2ResumeIsOk = False
                Else
                    RunNow = True
                End If
                If RevisitingProblem Then
                    'this replaces exemptGvalues := whatWhich="MySampleSizes"
                    If previousUserSelection.Length = 0 Then
                        previousUserSelection = PgmOption.SSizeDetermination
                    End If
                    'this replaces exemptNvalues := RerunNow="Yes" + (RerunProblemType="(paper) solve for n" or RerunProblemType="MySampleSize")
                    If previousUserSelection = PgmOption.MySSizes Then
                        If TempProblem.HPDLen.Length > 0 Then
                            CovgIsFixed = False
                        ElseIf TempProblem.HPDCovg.Length > 0 Then
                            CovgIsFixed = True
                        End If
                        If TempProblem.HPDGamma.Length > 0 Then
                            If CDbl(TempProblem.HPDGamma) = 0.5 Then
                                Outcome = "median"
                            Else
                                Outcome = RTrim(Mid(DecimalStr(Multiplied(TempProblem.HPDGamma, 100)), 1, 4)) + "%-worst"
                            End If
                        Else
                            Outcome = "average"
                        End If
                        Outcome += " HPD "
                        Outcome = Outcome & IIf(CovgIsFixed, "length", "coverage")
                    End If
                    ' The only place Problem is overwritten, so an incomplete or too-old file
                    ' leaves the current problem untouched.
                    Problem = TempProblem
                End If
            Else
                ' A readable file with no marker line is rejected with a message, and
                ' File2ResumeIsOk is cleared.
                File2ResumeIsOk = False
                titleline = _
                     "Not a SELLENOR output file." + vbNewLine + _
                     "Sorry."
                MsgBox(titleline, , "Invalid  file")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Collects one entry per .txt file in ScriptsTmpdir, then builds scriptindex in display order.
    ''' nScripts is reset each call, but NamelessScripts is not.
    ''' </summary>
    Public Sub ReadScriptsList()
        'reads the script files in ScriptsTmpdir to collect their labels and output files
        Dim di As New System.IO.DirectoryInfo(ScriptsTmpdir)
        Dim fi As System.IO.FileSystemInfo
        Dim aline As String
        Dim r As New Regex("[^:]*:") ' this extracts the key, up to the colon, from the input line
        Dim match As Match

        nScripts = 0
        For Each fi In di.GetFileSystemInfos("*.txt")
            Dim keyword As String
            If nScripts > UBound(script) Then
                ReDim Preserve script(UBound(script) + 5)
            End If
            FileOpen(1, fi.FullName, OpenMode.Input)
            ' The first line of each script is skipped. Only the output-file and script-label keys
            ' are taken from the remaining lines.
            aline = LineInput(1)
            script(nScripts).lbl = String.Empty
            Do While Not EOF(1)
                aline = LineInput(1)
                match = r.Match(aline)
                If match.Success Then
                    keyword = match.Value
                    If keyword = key.OUTFILE Then
                        script(nScripts).HtmlOutfile = ParmValue(aline, False)
                    ElseIf keyword = key.SCRIPTLABEL Then
                        script(nScripts).lbl = ParmValue(aline, False)
                    End If
                End If
            Loop
            FileClose(1)
            script(nScripts).fname = fi.FullName
            ' Age in seconds between the file's last write and Time0, so a larger value means an
            ' older script.
            script(nScripts).age = DateDiff(DateInterval.Second, fi.LastWriteTime, Time0)
            script(nScripts).selected = False
            ' Scripts without a label get a numbered name. The counter is module-level and keeps
            ' counting across calls.
            If script(nScripts).lbl.Length = 0 Then
                NamelessScripts += 1
                script(nScripts).lbl = "Nameless script (" & NamelessScripts & ")"
            End If
            nScripts += 1
        Next fi
        ' Sized to the count, so with no scripts the upper bound is -1 and the array is empty.
        ReDim scriptindex(nScripts - 1)
        SortByEntryDate()
    End Sub
    Public NamelessScripts As Integer = 0
    ''' <summary>
    ''' Writes the RunWhatWhen lines and the delete flag, then the script path and HTML output of
    ''' each selected entry. A list-box position i is mapped through scriptindex(i), so the list box
    ''' must be filled in scriptindex order.
    ''' </summary>
    Private Sub SaveScriptsList()
        FileOpen(1, Outfile.VB, OpenMode.Output)
        PrintLine(1, RunWhatWhen)
        PrintLine(1, key.DELETESCRIPTSAFTER, DeleteScriptsAfterSubmission)

        Dim i As Integer
        For Each i In Menu.ScriptsList.ScriptsListBox.SelectedIndices
            PrintLine(1, script(scriptindex(i)).fname)
            PrintLine(1, script(scriptindex(i)).HtmlOutfile)
        Next i

        FileClose(1)
    End Sub
    ''' <summary>
    ''' Sorts the ages, then takes the first unused script with each age, so equal ages keep their
    ''' file order. For example ages {30, 10, 30} sort to {10, 30, 30} and give scriptindex {1, 0,
    ''' 2}, newest first.
    ''' </summary>
    Public Sub SortByEntryDate()
        Dim i, j As Integer
        Dim indexed(nScripts - 1) As Boolean
        Dim EntryDate(nScripts - 1) As Integer
        For j = 0 To nScripts - 1
            EntryDate(j) = script(j).age
            indexed(j) = False
        Next j
        Array.Sort(EntryDate)
        For i = 0 To nScripts - 1
            For j = 0 To nScripts - 1
                If script(j).age = EntryDate(i) And Not indexed(j) Then
                    scriptindex(i) = j
                    indexed(j) = True
                    Exit For
                End If
            Next j
        Next i
        ' A negative ScriptsOrder(1) reverses the index so the oldest scripts come first.
        If ScriptsOrder(1) < 0 Then
            Array.Reverse(scriptindex)
        End If
    End Sub
    ''' <summary>
    ''' For example (True, a, b, "0,2", "0,1") gives "True 0.2 0.1". The pair not selected by the
    ''' flag is ignored, and both values are converted to period form.
    ''' </summary>
    Public Function VBOutBetaParms(ByVal DefinedThroughMoments As Boolean, ByVal a As String, ByVal b As String, ByVal m As String, ByVal s As String) As String
        Return CStr(DefinedThroughMoments) & " " & IIf(DefinedThroughMoments, DecimalStr(m, False) & " " & DecimalStr(s, False), DecimalStr(a, False) & " " & DecimalStr(b, False))
    End Function

    Public Function VersionOk2Resume() As Boolean
        ' SELLENOR Ver. 1.0.0624.30853
        Dim tmpVersion(), tmpMinVersion() As String
        Dim Comparison As Boolean
        Dim PartsDiffer As Boolean = False
        Dim i1, minPart, versionPart, pos, pos1, upbound As Integer

        tmpMinVersion = MinVersion2Resume.Split(".")
        tmpVersion = Output2ResumeVersion.Split(".")
        pos1 = UBound(tmpMinVersion)
        upbound = UBound(tmpVersion)
        pos = CInt(IIf((pos1 <= upbound), pos1, upbound))
        For i1 = 0 To pos
            minPart = CInt(tmpMinVersion(i1))
            versionPart = CInt(tmpVersion(i1))
            If versionPart > minPart Then
                Comparison = True
                PartsDiffer = True
                Exit For
            ElseIf versionPart < minPart Then
                Comparison = False
                PartsDiffer = True
                Exit For
            End If
        Next i1
        If Not PartsDiffer Then
            Comparison = upbound >= pos1
        End If
        Return Comparison
    End Function

    ''' <summary>
    ''' Only values from 0 up to but not including 1 are changed, and only when the text does not
    ''' start with "0". For example ".5" gives "0.5", while "0.5", "-.5" and "2" come back
    ''' unchanged.
    ''' </summary>
    Public Function WithLeadingZero(ByVal strnumber As String) As String
        Dim value As Double = CDbl(strnumber)
        If value < 1 And value >= 0 Then
            If strnumber.Substring(0, 1) <> "0" Then Return "0" & strnumber
            Return strnumber
        End If
        Return strnumber
    End Function

    ''' <summary>
    ''' main calls this before the Menu, so userSelection can be compared with these texts.
    ''' </summary>
    Private Sub InitializePgmOptions()
        PgmOption.MySSizes = "User-specified sample sizes"
        PgmOption.ResumePreviousProblem = "Resume previous problem"
        PgmOption.SSizeDetermination = "Sample size determination"
    End Sub

    ''' <summary>
    ''' Also forces RunNow to True when running from scripts. For example, with RunFromScripts True
    ''' the result is two lines, both ending in True, and no selection line. Otherwise a third line
    ''' holds userSelection.
    ''' </summary>
    Private Function RunWhatWhen() As String
        RunNow = RunFromScripts Or RunNow
        RunWhatWhen = key.RUNFROMSCRIPTS & " " & CStr(RunFromScripts)
        RunWhatWhen = RunWhatWhen & vbNewLine & key.RUNNOW & " " & CStr(RunNow)
        If Not RunFromScripts Then
            RunWhatWhen = RunWhatWhen & vbNewLine & userSelection
        End If
    End Function

    Public CWD As String = CurDir()

    ''' <summary>
    ''' Downloads the changelog as ASCII and leaves it empty on any failure. It then looks for an
    ''' HTML comment giving the current version and compares that with the local version.
    ''' </summary>
    Public Sub CheckPackageMoreRecentVersionAvailability(ByVal pkgname As String)
        Dim match As Match
        Dim wwwVersion As String = String.Empty, changelogentry As String
        Dim client As WebClient = New WebClient
        Dim changelog As String = String.Empty
        Try
            changelog = System.Text.Encoding.ASCII.GetString(client.DownloadData(Pkg.ChangeLog))
        Catch ex As Exception
            MoreRecentVersionAvailable = False

        End Try

        If changelog.Length > 0 Then
            ' Captures only digits and dots, so a comment such as "<!-- Current version: 1.2.3
            ' -->" gives "1.2.3".
            match = Regex.Match(changelog, "<!--\s*Current version:\s*([\d\.]+)\s*-->")
            If match.Success Then
                wwwVersion = match.Groups(1).Value
            Else
                MoreRecentVersionAvailable = False
            End If
        Else
            MoreRecentVersionAvailable = False
        End If

        ' When the web version is newer, the do-not-ask file is searched line by line. A line
        ' equal to that version suppresses the notice. If the version is not listed, the file is
        ' deleted, so the notice appears again on later runs.
        If wwwVersion.Length And VersionOnTheWebIsMoreRecent(wwwVersion) Then
            If File.Exists(Outfile.DoNotAskMeAgain) Then
                MoreRecentVersionAvailable = True
                FileOpen(1, Outfile.DoNotAskMeAgain, OpenMode.Input)
                Do
                    changelogentry = LineInput(1)
                    If changelogentry = wwwVersion Then
                        MoreRecentVersionAvailable = False
                        Exit Do
                    End If
                Loop While Not EOF(1)
                FileClose(1)

                If MoreRecentVersionAvailable Then
                    File.Delete(Outfile.DoNotAskMeAgain)
                End If
            Else
                MoreRecentVersionAvailable = True
            End If

            If MoreRecentVersionAvailable Then
                MoreRecentVersion = wwwVersion
            End If
        End If
    End Sub

    ''' <summary>
    ''' Compares part by part from the left, and a part missing on one side counts as -1. For
    ''' example 1.3 against local 1.2.9 gives True at the second part. 1.2 against 1.2.1 compares -1
    ''' with 1 and gives False. Identical strings return False without any comparison.
    ''' </summary>
    Public Function VersionOnTheWebIsMoreRecent(ByVal wwwVersion As String) As Boolean
        Dim IsMoreRecent As Boolean = False
        Dim done As Boolean = False
        Dim match As Match
        Dim localVersion As String = Pkg.CurrentVersion
        If wwwVersion <> localVersion Then
            Do While Not done
                match = Regex.Match(wwwVersion, "\.")
                Dim wwwPart As Integer
                If match.Success Then
                    wwwPart = CInt(wwwVersion.Substring(0, match.Index))
                    wwwVersion = wwwVersion.Substring(match.Index + 1)
                ElseIf wwwVersion.Length > 0 Then
                    wwwPart = CInt(wwwVersion)
                    wwwVersion = String.Empty
                Else
                    wwwPart = -1
                End If
                match = Regex.Match(localVersion, "\.")
                Dim localPart As Integer
                If match.Success Then
                    localPart = CInt(localVersion.Substring(0, match.Index))
                    localVersion = localVersion.Substring(match.Index + 1)
                ElseIf localVersion.Length > 0 Then
                    localPart = CInt(localVersion)
                    localVersion = String.Empty
                Else
                    localPart = -1
                End If
                If wwwPart <> localPart Then
                    IsMoreRecent = wwwPart > localPart
                    done = True
                ElseIf wwwPart < 0 Then
                    done = True
                End If
            Loop
        End If
        Return IsMoreRecent
    End Function

    ''' <summary>
    ''' The greedy pattern reaches the last dot, and with no dot the whole name counts as the
    ''' extension. For example "report.HTM" is kept, "results" becomes "results.html", and "run.odc"
    ''' with "odc" is kept. Any forced extension other than html, odc or rdata returns an empty
    ''' string.
    ''' </summary>
    Public Function ForcedHtmlExtension(ByVal fname As String, Optional ByVal forcedExtension As String = "html") As String
        Dim tmp As String
        Dim ext As String
        Dim lext As String = forcedExtension.ToLower
        Dim r As New Regex(".*\.") ' this matches everything up to the last dot
        Dim match As Match
        match = r.Match(fname)
        tmp = fname.Substring(match.Length)
        ext = tmp.ToLower
        If lext = "html" Then
            If ext = "html" Or ext = "htm" Then
                Return fname
            Else
                Return fname & "." & forcedExtension
            End If
        ElseIf lext = "odc" Or lext = "rdata" Then
            If ext = lext Then
                Return fname
            Else
                Return fname & "." & forcedExtension
            End If
        Else
            Return String.Empty
        End If
    End Function
    ''' <summary>
    ''' Shows the shared flag form modally with the given text.
    ''' </summary>
    Public Sub MyFlag(ByVal msg As String)
        Flag.lbl.Text = msg
        Flag.ShowDialog()
    End Sub

    ''' <summary>
    ''' Trims the text, then replaces each run of whitespace with the separator. For example " 1  2
    ''' 3 " gives "1;2;3".
    ''' </summary>
    Public Function MySeparatedList(ByVal str As String) As String
        Dim work As String = str.Trim
        Return Regex.Replace(work, "\s+", ValuesSeparator)
    End Function

    ''' <summary>
    ''' Shows the form again until it closes with OK. A non-OK close asks whether to end the
    ''' session, and confirming calls Cancel, which stops the process.
    ''' </summary>
    Public Sub MyShow(ByRef f As System.Windows.Forms.Form)
        Dim explanation As String
        Dim DecisionIsMade As DialogResult
        Do
            f.ShowDialog()
            If f.DialogResult <> DialogResult.OK Then
                explanation = "Are you sure you want to end " & Pkg.name & " session?"
                Dim answer As MsgBoxResult = MsgBox(explanation, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "Incomplete problem description")
                If answer = MsgBoxResult.Ok Then
                    Cancel("CANCELLED")
                End If
            End If
            DecisionIsMade = f.DialogResult
        Loop While DecisionIsMade <> DialogResult.OK
    End Sub
    ''' <summary>
    ''' Collapses the whitespace, then splits on single spaces. Empty input gives one empty token.
    ''' </summary>
    Public Function MySplit(ByVal x As String) As String()
        Dim work As String = x.Trim
        Return Regex.Replace(work, "\s+", " ").Split()
    End Function

    ''' <summary>
    ''' Counts the single spaces after collapsing, which is one less than the number of tokens. For
    ''' example "10 20 30" gives 2.
    ''' </summary>
    Public Function nTokens(ByVal str As String) As Integer

        Dim work As String = str.Trim
        work = Regex.Replace(work, "\s+", " ")
        Return work.Length - Regex.Replace(work, " ", "").Length

    End Function

    ''' <summary>
    ''' Skips about half of the values, then averages the next two and rounds up. For "10 20 30 40",
    ''' n = 3 and the offset is 1, so 20 and 30 give 25. For "10 20 30", CInt(0.5) rounds to 0, so
    ''' 10 and 20 give 15. At least two integer values are needed.
    ''' </summary>
    Public Function MidPoint(ByVal tmp As String) As Integer
        Dim i, n, offset, pos As Integer
        Dim array(1) As Integer
        tmp = Regex.Replace(tmp.Trim, "\s+", " ")
        n = Regex.Matches(tmp, " ").Count
        offset = CInt((n - 1) / 2)
        Dim match As Match
        For i = 1 To offset
            pos = Regex.Match(tmp, " ").Index
            tmp = tmp.Substring(pos + 1)
        Next i
        match = Regex.Match(tmp, "(\S+)\s+(\S+)")
        array(0) = CInt(match.Groups(1).Value)
        array(1) = CInt(match.Groups(2).Value)
        Return CInt(Math.Ceiling((array(0) + array(1)) / 2))
    End Function

    ''' <summary>
    ''' Set from the eighth command-line argument when no alternate temp directory is needed.
    ''' </summary>
    Public TmpDir As String = String.Empty

End Module
