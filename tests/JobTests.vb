''' <summary>One test for each job in JOBS.md, driving frmMain through its controls.</summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
''' <summary>
''' The tests share Application.OpenForms, the one live Dialogs timer, scoreFolderPath and process
''' environment variables, so the assembly attribute above makes them run one at a time.
''' </summary>
Public Class JobTests
    ''' <summary>
    ''' The scores file is read from, and written to, this name inside the scores folder, so the
    ''' tests build its path as folder &amp; ScoreFile.
    ''' </summary>
    Private Const ScoreFile As String = "ReducingFractionsScores.txt"

    ''' <summary>Every problem is 6/8 and the set has pProblems problems; Go starts it.</summary>
    Private Shared Sub StartSet(ByVal f As frmMain, ByVal pProblems As Integer)
        ' Min and max are equal, so every drawn problem is 6/8, whose lowest terms are 3/4. An
        ' answer of 3/4 is right, and any other answer is wrong.
        f.txtNumeratorMax.Text = "6"
        f.txtNumeratorMin.Text = "6"
        f.txtDenominatorMax.Text = "8"
        f.txtDenominatorMin.Text = "8"
        f.txtNumberOfProblems.Text = pProblems.ToString
        f.cmdGo.PerformClick()
    End Sub

    Private Shared Sub Answer(ByVal f As frmMain, ByVal pNumerator As String, ByVal pDenominator As String)
        f.txtNumeratorAnswer.Text = pNumerator
        f.txtDenominatorAnswer.Text = pDenominator
        f.cmdDone.PerformClick()
        ' Pumps waiting messages so the form has settled before the test reads its labels.
        Application.DoEvents()
    End Sub

    Private Shared Function Items(ByVal f As frmMain) As String()
        ' ToArray takes a copy, so a result kept before a set can later be compared with the table
        ' after it.
        Return f.lbScores.Items.Cast(Of String).ToArray()
    End Function

    <Fact>
    Public Sub StartReadsTmpShowsDefaultsAndFillsHighScores()
        Dim folder = Dialogs.NewFolder().TrimEnd("/"c)
        File.WriteAllText(folder & "/" & ScoreFile, "Zoe                 90    7       10        9       33   01/02/2020 10:30" & vbCrLf)
        ' TMP is restored in the Finally block so that later tests do not read scores from this
        ' temporary folder.
        Dim oldTmp = Environment.GetEnvironmentVariable("TMP")
        Dialogs.SetVariable("TMP", folder)
        Dim answerer As New Dialogs()
        Dim setUp As String = "", scores As String() = Nothing
        ' basMain.Main shows frmMain modally and does not return until it closes. This timer fires
        ' inside that modal loop, records the Set Up fields and table, then closes the form so
        ' Main can return.
        Dim tmrLook As New Timer With {.Interval = 50}
        AddHandler tmrLook.Tick, Sub()
                                     Dim f = Application.OpenForms.OfType(Of frmMain).FirstOrDefault(Function(m) m.Modal)
                                     If f Is Nothing Then Return
                                     tmrLook.Stop()
                                     setUp = String.Join(",", f.txtDenominatorMax.Text, f.txtDenominatorMin.Text, f.txtNumeratorMax.Text, f.txtNumeratorMin.Text, f.txtSeed.Text, f.txtNumberOfProblems.Text, f.rbReduced_all.Checked, f.rbProperAndImproper.Checked)
                                     scores = Items(f)
                                     f.Close()
                                 End Sub
        tmrLook.Start()
        Try
            basMain.Main()
        Finally
            Dialogs.SetVariable("TMP", oldTmp)
        End Try

        Assert.Equal(folder & "\", scoreFolderPath)
        Assert.Empty(answerer.Seen)
        Assert.Equal("20,2,20,1,42,10,True,True", setUp)
        ' The table has 10 rows even though the file holds one line.
        Assert.Equal(10, scores.Length)
        Assert.Equal({"Zoe", "90", "7", "10", "9", "33"}, scores(0).Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Take(6))
    End Sub

    <Fact>
    Public Sub StartWithoutScoresFileSaysErrorReading()
        ' The answerer is created before the form opens, so its timer can catch the error box that
        ' Load raises when the folder has no scores file.
        Dim answerer As New Dialogs()
        Dim folder = Dialogs.NewFolder()
        Dim f = Dialogs.OpenMain(folder)
        ' NewFolder ends in "/", so the path in the message is the folder and the file name joined
        ' directly.
        Assert.StartsWith("Error reading " & folder & ScoreFile & " ", answerer.Seen.Single())
        Assert.Equal(10, f.lbScores.Items.Count)
    End Sub

    <Fact>
    Public Sub GoChecksSetUpThenStartsASet()
        Dim answerer As New Dialogs()
        Dim f = Dialogs.OpenMain(Dialogs.NewFolder())
        ' Drops the "Error reading" box from Load, so only the Go check is counted.
        answerer.Seen.Clear()
        ' A denominator max of 1 is below the default min of 2, so Go must refuse to start.
        f.txtDenominatorMax.Text = "1"
        f.cmdGo.PerformClick()
        Assert.Equal("Cannot Start Please check max and min Demoninator", answerer.Seen.Single())
        Assert.Equal("Go", f.cmdGo.Text)
        Assert.True(f.txtDenominatorMax.Enabled)

        f.txtDenominatorMax.Text = "20"
        f.cmdGo.PerformClick()
        ' Still one box, so the second Go opened none.
        Assert.Single(answerer.Seen)
        Assert.Equal("Next", f.cmdGo.Text)
        Assert.False(f.txtDenominatorMax.Enabled)
        Assert.True(f.txtNumerator.Visible)
    End Sub

    <Fact>
    Public Sub OkChecksTheAnswerAndTimersCount()
        Dim answerer As New Dialogs()
        Dim f = Dialogs.OpenMain(Dialogs.NewFolder())
        StartSet(f, 3)
        Assert.Equal("6/8", f.txtNumerator.Text & "/" & f.txtDenominator.Text)
        Answer(f, "3", "4")
        Assert.Equal("Correct!", f.lblFeedback.Text)
        Assert.Equal("1 correct out of 1", f.lblScore.Text)

        ' After a problem, the Go button reads Next and gives the next problem with an empty
        ' answer box.
        f.cmdGo.PerformClick()
        Assert.Equal("", f.txtNumeratorAnswer.Text)
        ' Waits for the first tick of the problem timer, which then reads exactly 1.
        Dialogs.WaitFor(Function() f.lblProblemTimer.Text <> "0")
        Assert.Equal("1", f.lblProblemTimer.Text)
        Assert.NotEqual("0", f.lblGameTimer.Text)
        ' 6/8 is not in lowest terms, so it is marked wrong and the solution 3/4 is shown.
        Answer(f, "6", "8")
        Assert.StartsWith("Oops!", f.lblFeedback.Text)
        Assert.Equal("3/4", f.txtNumeratorSolution.Text & "/" & f.txtDenominatorSolution.Text)
        Assert.True(f.txtNumeratorSolution.Visible)
        Assert.Equal("1 correct out of 2", f.lblScore.Text)
    End Sub

    <Fact>
    Public Sub EndOfSetScoresAndCheersOnlyAPerfectSet()
        Dim answerer As New Dialogs()
        Dim f = Dialogs.OpenMain(Dialogs.NewFolder())
        ' A snapshot taken before the set, to prove that an empty name leaves the table unchanged.
        Dim before = Items(f)
        StartSet(f, 1)
        Answer(f, "3", "4")
        Assert.StartsWith("You scored 100%!", f.lblYay.Text)
        Assert.True(f.lblWooWoo.Visible And f.lblWooWoo1.Visible And f.lblWooWoo2.Visible)
        Assert.True(f.txtDenominatorMax.Enabled)
        Assert.False(f.txtNumeratorAnswer.Enabled)
        Assert.Equal("Go", f.cmdGo.Text)
        ' The name was left empty, so the table stays as it was.
        Assert.Equal(before, Items(f))

        f.txtNumberOfProblems.Text = "2"
        f.cmdGo.PerformClick()
        ' A blank answer counts as wrong, so the set ends 1 of 2, which is 50%, with no cheering
        ' labels.
        Answer(f, "", "")
        f.cmdGo.PerformClick()
        Answer(f, "3", "4")
        Assert.StartsWith("You scored 50%!", f.lblYay.Text)
        Assert.False(f.lblWooWoo.Visible)
    End Sub

    <Fact>
    Public Sub HighScoreGoesInAboveATieAndTheLastDropsOff()
        Dim folder = Dialogs.NewFolder()
        Dim names = "ABCDEFGHIJ"
        ' Rows A to J score 100 down to 10 in steps of 10, so F holds 50.
        File.WriteAllText(folder & ScoreFile, String.Concat(Enumerable.Range(0, 10).Select(
            Function(i) names(i) & "                   " & (100 - i * 10).ToString.PadRight(6) & "1       4         4       60   01/02/2020 10:30" & vbCrLf)))
        ' This name is typed into the InputBox that opens after the set.
        Dim answerer As New Dialogs("Ada")
        Dim f = Dialogs.OpenMain(folder)
        StartSet(f, 2)
        Answer(f, "3", "4")
        f.cmdGo.PerformClick()
        Answer(f, "1", "4")

        Dim scores = Items(f)
        ' One of two right gives 50%. Ada goes in at index 5, above F's equal 50. The next fields
        ' are the default seed 42, the 2 problems and the 1 correct answer.
        Assert.Equal({"Ada", "50", "42", "2", "1"}, scores(5).Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Take(5))
        ' In the fixed-width row, the date starts at character 57.
        Assert.Equal(Format(Now, "short date"), scores(5).Substring(57, Format(Now, "short date").Length))
        ' The other rows keep their order and J, the lowest, falls off the ten-row table.
        Assert.Equal("ABCDEFGHI", String.Concat(scores.Where(Function(s) Not s.StartsWith("Ada")).Select(Function(s) s(0))))
    End Sub

    <Fact>
    Public Sub ClosingSavesTheTableAndTheNextStartReadsItBack()
        Dim folder = Dialogs.NewFolder()
        ' A leading space and a comma test that the name survives saving and reading back
        ' unchanged.
        Dim answerer As New Dialogs(" Bo, Jr")
        Dim f = Dialogs.OpenMain(folder)
        StartSet(f, 1)
        Answer(f, "3", "4")
        Dim shown = Items(f)(0)
        ' Clicking MenuItem3 writes the scores file that the next lines read.
        f.MenuItem3.PerformClick()

        Dim saved = File.ReadAllLines(folder & ScoreFile)
        Assert.StartsWith(" Bo, Jr ", shown)
        Assert.Equal(shown, saved(0))
        answerer.Seen.Clear()
        Dim again = Dialogs.OpenMain(folder)
        ' The file now exists, so reopening the form shows no error box.
        Assert.Empty(answerer.Seen)
        Assert.Equal(saved, Items(again))
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndOkClosesIt()
        Dim answerer As New Dialogs()
        Dim f = Dialogs.OpenMain(Dialogs.NewFolder())
        f.MenuItem4.PerformClick()
        Dim help = Application.OpenForms.OfType(Of frmHelp).Single()
        Assert.Equal("Version " & gVersion, help.lblVersion.Text)
        ' OK must dispose the help form, not only hide it.
        help.cmdOK.PerformClick()
        Assert.True(help.IsDisposed)
    End Sub
End Class
