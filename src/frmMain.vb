''' <summary>
''' Runs a fraction-reduction drill in two phases held in intGameMode. In setup, cmdGo_Click
''' validates the range, count and problem-set boxes, then copies them into equation(0). In play,
''' each Go shows a new fraction, and cmdDone_Click grades the typed answer against equation(0)'s
''' reduced parts and keeps a running score until the requested count is reached. A ten-row high
''' score table in scores is loaded from a fixed-width text file when the form loads, updated after
''' each finished set and written back when the form closes. The column widths in padLen are shared
''' by FormatScore, LoadScores and name truncation, so they must be set before scores are parsed or
''' shown.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Both elements are created in frmMain_Load; the game reads and writes element 0.
    ''' </summary>
    Private equation(1) As clsEquation
    ''' <summary>
    ''' totalProblems counts answers graded in the current set and TotalCorrect the correct ones.
    ''' cmdDone_Click ends the set when totalProblems reaches totalProblemsRequested.
    ''' </summary>
    Private totalProblems As Integer
    Private TotalCorrect As Integer
    Private totalProblemsRequested As Integer
    ''' <summary>
    ''' The number of entries in the high score table; the scores array and the loops over it are
    ''' sized from this constant.
    ''' </summary>
    Private Const maxScores As Int16 = 10

    ''' <summary>
    ''' Slots 0 to 9. CheckForHighScore inserts above the first entry that is less than or equal to
    ''' the new score and shifts the rest down, so the table stays best-first if it started that
    ''' way. InitScores must fill every slot before LoadScores or FormatScore touch it.
    ''' </summary>
    Private scores(maxScores - 1) As clsScore
    ''' <summary>
    ''' The name is joined to basMain.scoreFolderPath by plain concatenation, so any folder
    ''' separator has to come from that path.
    ''' </summary>
    Private Const ScoreFile As String = "ReducingFractionsScores.txt"

    ''' <summary>
    ''' Widths of the six fixed columns: name, score, problem set, total problems, total correct and
    ''' seconds. The date and time follow the last column.
    ''' </summary>
    Private padLen(5) As Integer

    Private intTotalSeconds As Integer

    Public Enum enumGameMode
        GameModeSetup = 1
        GameModePlay = 2
    End Enum
    ''' <summary>
    ''' Starting in setup means the first Go click validates the settings and starts a set rather
    ''' than grading.
    ''' </summary>
    Private intGameMode As enumGameMode = enumGameMode.GameModeSetup

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' In setup a valid Go starts the set and shows the first problem before switching to play. An
    ''' invalid Go leaves the mode in setup. In play Go only advances to the next problem.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click

        Select Case intGameMode
            Case enumGameMode.GameModeSetup
                If ValidateInput() Then
                    InitGame()
                    ShowTimers(True)
                    NextProblem()
                    intGameMode = enumGameMode.GameModePlay
                Else
                    intGameMode = enumGameMode.GameModeSetup
                End If

            Case enumGameMode.GameModePlay
                lblProblemTimer.Text = "0"
                NextProblem()
        End Select
    End Sub

    ''' <summary>
    ''' Turned off for the whole set so the ranges and seed cannot change mid-set; cmdDone_Click
    ''' turns them back on when the set ends.
    ''' </summary>
    Private Sub EnableSetUpTab(ByVal pStatus As Boolean)
        gbProper.Enabled = pStatus
        gbReduced.Enabled = pStatus
        txtDenominatorMax.Enabled = pStatus
        txtNumeratorMax.Enabled = pStatus
        txtDenominatorMin.Enabled = pStatus
        txtNumeratorMin.Enabled = pStatus
        txtSeed.Enabled = pStatus
        txtNumberOfProblems.Enabled = pStatus
    End Sub
    ''' <summary>
    ''' Order matters. The equation objects must exist before InitProgram reads their default
    ''' ranges, InitProgram sets padLen before LoadScores parses lines, and InitScores creates the
    ''' score objects LoadScores fills.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowTimers(False)

        For i As Integer = 0 To equation.Length - 1
            equation(i) = New clsEquation
        Next

        txtSeed.Text = "42"
        Call InitProgram()
        InitScores()
        LoadScores()
        DisplayScores()
    End Sub

    ''' <summary>
    ''' Each line is cut at fixed offsets built from padLen. With widths 20,6,8,10,8,5, the name is
    ''' characters 0–19, and five-character fields start at 20, 26, 34, 44 and 52. The date runs
    ''' from 57 to the end of the line, matching the order FormatScore writes. A missing file, a
    ''' line shorter than 57 characters or more than ten lines raises an error that is shown in a
    ''' message box. Rows parsed before the error stay loaded.
    ''' </summary>
    Private Function LoadScores() As Boolean
        Try
            ' Open the file to read from.
            FileOpen(1, basMain.scoreFolderPath & ScoreFile, OpenMode.Input)
            Dim s As String = ""
            Dim cnt As Integer = 0
            ' Only Score is cleared. Slots with no line in the file keep a score of 0 and the rest
            ' of their InitScores values.
            For cnt = 0 To maxScores - 1
                scores(cnt).Score = 0
            Next cnt
            cnt = 0

            ' Read the rows of the file.
            Do While Not EOF(1)
                ' Read one whole line from the file, commas and leading spaces included.
                s = LineInput(1)
                ' A blank line stops reading, so any rows after it are ignored.
                If s.Length = 0 Then Exit Do
                scores(cnt).Init(s.Substring(0, padLen(0)), s.Substring(padLen(0), 5), s.Substring(padLen(0) + padLen(1), 5), s.Substring(padLen(0) + padLen(1) + padLen(2), 5), s.Substring(padLen(0) + padLen(1) + padLen(2) + padLen(3), 5), s.Substring(padLen(0) + padLen(1) + padLen(2) + padLen(3) + padLen(4), 5), s.Substring(padLen(0) + padLen(1) + padLen(2) + padLen(3) + padLen(4) + padLen(5)))
                cnt += 1
            Loop

            ' Close the file that was read.
            FileClose(1)
        Catch ex As Exception
            MsgBox(Err.Description & " : " & Err.Number, MsgBoxStyle.Information, "Error reading " & basMain.scoreFolderPath & ScoreFile)
        End Try

        ' Close the file that was read.
        FileClose(1)

    End Function

    ''' <summary>
    ''' Output mode replaces the whole file with all ten rows in FormatScore layout, which is what
    ''' LoadScores expects to read back.
    ''' </summary>
    Private Function SaveScores() As Boolean
        Try
            ' Open the file.
            FileOpen(1, basMain.scoreFolderPath & ScoreFile, OpenMode.Output)

            ' Save the data from the records.
            Dim cnt As Integer = 0
            Dim s As String
            For cnt = 0 To maxScores - 1
                ' A blank name is replaced before formatting, and the replacement is also kept in
                ' memory.
                If scores(cnt).Name.Length = 0 Then scores(cnt).Name = "???"
                s = FormatScore(cnt)
                ' Each record goes on its own line so LoadScores can read it back with LineInput.
                Print(1, s)
                Print(1, vbCrLf)
            Next

            ' Close the file.
            FileClose(1)
        Catch
            MsgBox("Unable to process scores file (" & basMain.scoreFolderPath & ScoreFile & "): " & Err.Description, MsgBoxStyle.Information, "oops")
        End Try

        ' Close the file.
        FileClose(1)
    End Function

    ''' <summary>
    ''' Rebuilds the list from scratch on every call, one FormatScore line per slot, so it reflects
    ''' the current array order.
    ''' </summary>
    Private Function DisplayScores() As Int16
        lbScores.Items.Clear()
        For cnt As Integer = 0 To maxScores - 1
            Dim s As String = FormatScore(cnt)
            lbScores.Items.Add(s)
        Next
    End Function

    ''' <summary>
    ''' The label text is the counter itself. Each tick adds one to both the per-problem and per-set
    ''' counts. If a label does not parse, the error is swallowed and that tick changes nothing
    ''' further.
    ''' </summary>
    Private Sub tmrProblemTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrProblemTimer.Tick

        Try
            lblProblemTimer.Text = (CInt(lblProblemTimer.Text) + 1).ToString
            lblGameTimer.Text = (CInt(lblGameTimer.Text) + 1).ToString

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A problem is counted before grading, so an empty or non-numeric answer still counts: CInt
    ''' throws and the answer is marked wrong. Both parts must match the reduced values. For
    ''' example, if NumeratorReduced is 2 and DenominatorReduced is 3, then 2/3 is correct but an
    ''' equivalent 4/6 is not.
    ''' </summary>
    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        Dim bolCorrect As Boolean = False

        tmrProblemTimer.Enabled = False
        totalProblems += 1

        Try
            equation(0).Reduce()

            If (CInt(txtDenominatorAnswer.Text) = equation(0).DenominatorReduced And CInt(txtNumeratorAnswer.Text) = equation(0).NumeratorReduced) Then
                bolCorrect = True
                TotalCorrect += 1
            End If
        Catch
            bolCorrect = False
        End Try

        cmdGo.Enabled = True
        cmdDone.Visible = False
        lblFeedback.Visible = True

        If bolCorrect Then
            lblFeedback.Text = "Correct!"
        Else
            lblFeedback.Text = "Oops!" & vbCrLf & "The correct answer is"
            txtDenominatorSolution.Text = equation(0).DenominatorReduced.ToString
            txtNumeratorSolution.Text = equation(0).NumeratorReduced.ToString
            txtNumeratorSolution.Visible = True
            txtDenominatorSolution.Visible = True
            lblLineSolution.Visible = True

        End If
        lblScore.Text = TotalCorrect & " correct out of " & totalProblems
        lblScore.Visible = True

        ' At the end of a set the settings open again, totalProblemsRequested is cleared and the
        ' mode returns to setup, so the next Go revalidates and starts a fresh set.
        If totalProblems = totalProblemsRequested Then
            EnableSetUpTab(True)
            tmrProblemTimer.Enabled = False
            cmdGo.Text = "Go"
            EnableAnswerFields(False)
            totalProblemsRequested = 0
            lblYay.Visible = True


            If TotalCorrect = totalProblems Then
                ShowWooWoo(True)
            End If

            ' For 2 correct out of 3, total is 66.67: the message shows Int(total) = 66, while
            ' CheckForHighScore receives CInt(total) = 67.
            Dim total As Double = TotalCorrect * 100 / totalProblems
            lblYay.Text = "You scored " & Int(total) & "%!" & vbCrLf & "Click Go when you are ready for a new set of problems."
            ShowTimers(True)
            ' The list is redrawn only when a slot qualified, even if no name was entered.
            If CheckForHighScore(CInt(total)) Then
                DisplayScores()
            End If
            intGameMode = enumGameMode.GameModeSetup
        Else
            cmdGo.Text = "Next"
            EnableAnswerFields(True)
        End If
    End Sub

    Private Sub ShowTimers(ByVal pStatus As Boolean)
        gbTimer.Visible = pStatus
        lblProblemTimer.Visible = pStatus
        lblGameTimer.Visible = pStatus
        lblGameTimerLabel.Visible = pStatus
        lblProblemTimerLabel.Visible = pStatus
    End Sub

    Private Sub ShowAnswerFields(ByVal pStatus As Boolean)
        lblLineAnswer.Visible = pStatus
        txtDenominatorAnswer.Visible = pStatus
        txtNumeratorAnswer.Visible = pStatus
        lblLineAnswer.Visible = pStatus

    End Sub

    ''' <summary>
    ''' Changes only whether the answer boxes accept input; ShowAnswerFields controls whether they
    ''' are visible.
    ''' </summary>
    Private Sub EnableAnswerFields(ByVal pStatus As Boolean)
        txtDenominatorAnswer.Enabled = pStatus
        txtNumeratorAnswer.Enabled = pStatus
    End Sub

    Private Sub txtSeed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Randomize(CInt(txtSeed.Text))
    End Sub

    Private Sub InitTest()
        totalProblems = 0
        TotalCorrect = 0
    End Sub

    Private Sub ShowWooWoo(ByVal pStatus As Boolean)
        lblWooWoo.Visible = pStatus
        lblWooWoo1.Visible = pStatus
        lblWooWoo2.Visible = pStatus
    End Sub

    ''' <summary>
    ''' equation(0) must already exist, because its default ranges are copied into the setup boxes.
    ''' The option buttons are reset to the all-fractions choices.
    ''' </summary>
    Private Function InitProgram() As Boolean

        ShowWooWoo(False)
        rbReduced_all.Checked = True
        rbReduced_OmitAlreadyReduced.Checked = False
        rbReduced_OmitReduceable.Checked = False
        rbProperAndImproper.Checked = True
        rbProper.Checked = False
        rbImproper.Checked = False


        txtDenominatorMax.Text = equation(0).denominatorMax.ToString
        txtNumeratorMax.Text = equation(0).numeratorMax.ToString
        txtDenominatorMin.Text = equation(0).denominatorMin.ToString
        txtNumeratorMin.Text = equation(0).numeratorMin.ToString

        ' The widths sum to 57, where the date column starts. FormatScore, LoadScores and the name
        ' limit all depend on them, so changing one shifts the file layout and makes existing
        ' files read misaligned.
        padLen(0) = 20
        padLen(1) = 6
        padLen(2) = 8
        padLen(3) = 10
        padLen(4) = 8
        padLen(5) = 5

        txtNumberOfProblems.Text = "10"

    End Function

    ''' <summary>
    ''' Runs only after ValidateInput has parsed every box, so these CInt calls are expected not to
    ''' throw. Each option group writes one of its enum values into equation(0) before the first
    ''' problem is drawn.
    ''' </summary>
    Private Function InitGame() As Boolean

        Randomize(CDbl(txtSeed.Text))
        ShowWooWoo(False)

        equation(0).denominatorMax = CInt(txtDenominatorMax.Text)
        equation(0).numeratorMax = CInt(txtNumeratorMax.Text)
        equation(0).denominatorMin = CInt(txtDenominatorMin.Text)
        equation(0).numeratorMin = CInt(txtNumeratorMin.Text)

        If rbReduced_all.Checked Then
            equation(0).Reduced = clsEquation.enumReduced.All
        End If

        If rbReduced_OmitAlreadyReduced.Checked Then
            equation(0).Reduced = clsEquation.enumReduced.OmitAlreadyReduced
        End If

        If rbReduced_OmitReduceable.Checked Then
            equation(0).Reduced = clsEquation.enumReduced.OmitReduceable
        End If

        If rbProperAndImproper.Checked Then
            equation(0).Proper = clsEquation.enumProper.properAndImproper
        End If

        If rbProper.Checked Then
            equation(0).Proper = clsEquation.enumProper.proper
        End If

        If rbImproper.Checked Then
            equation(0).Proper = clsEquation.enumProper.improper
        End If


        lblReduce.Visible = True
        lblLineEquation.Visible = True
        lblEqualSign.Visible = True
        lblYay.Visible = False
        lblScore.Visible = True

        ' ValidateInput has already limited this to 1–1000.
        totalProblemsRequested = CInt(txtNumberOfProblems.Text)

        totalProblems = 0
        TotalCorrect = 0
        lblGameTimer.Text = "0"
        lblProblemTimer.Text = "0"
        EnableSetUpTab(False)
        lblScore.Text = TotalCorrect & " correct out of " & totalProblems

    End Function

    ''' <summary>
    ''' Every slot gets a fresh object with an empty name, zero counts and a fixed placeholder date,
    ''' so formatting works before any file is read.
    ''' </summary>
    Private Function InitScores() As Boolean

        For cnt As Integer = 0 To maxScores - 1
            scores(cnt) = New clsScore
            scores(cnt).Init("", 0, 0, 0, 0, 0, CType("1/1/81", Date))
        Next
    End Function

    ''' <summary>
    ''' The only call to SaveScores in the form, so scores reach the file only when the form closes.
    ''' </summary>
    Private Sub frmMain_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        SaveScores()
    End Sub

    ''' <summary>
    ''' Returns True as soon as a slot qualifies, even if the name prompt is left empty; in that
    ''' case the table is unchanged. For example, with scores 90, 80, 70 and a new score of 80, i is
    ''' 1. Entries 1–8 move to 2–9, the old last entry is dropped, and the new 80 sits above the old
    ''' one.
    ''' </summary>
    Private Function CheckForHighScore(ByVal pScore As Integer) As Boolean
        Dim s As String

        CheckForHighScore = False

        For i As Integer = 0 To maxScores - 1
            If scores(i).Score <= pScore Then
                s = InputBox("It's a High Score!" & vbCrLf & "Enter your name.", "High Score", "")
                If s <> "" Then
                    ' Entries shift down one place from the second-last slot up to i, so the old
                    ' last entry is dropped.
                    For j As Integer = maxScores - 2 To i Step -1
                        scores(j + 1).Score = scores(j).Score
                        scores(j + 1).DateStamp = scores(j).DateStamp
                        scores(j + 1).Name = scores(j).Name
                        scores(j + 1).Seconds = scores(j).Seconds
                        scores(j + 1).ProblemSet = scores(j).ProblemSet
                        scores(j + 1).TotalCorrect = scores(j).TotalCorrect
                        scores(j + 1).TotalProblems = scores(j).TotalProblems
                    Next j
                    scores(i).Score = pScore
                    scores(i).DateStamp = Now
                    ' Names are cut to fit the name column, padLen(0).
                    If s.Length > padLen(0) Then
                        scores(i).Name = s.Substring(0, padLen(0))
                    Else
                        scores(i).Name = s
                    End If

                    ' Seconds come from the game timer label and ProblemSet from the seed box, as
                    ' they stand when the set ends.
                    scores(i).Seconds = CInt(lblGameTimer.Text)
                    scores(i).ProblemSet = CInt(txtSeed.Text)
                    scores(i).TotalCorrect = TotalCorrect
                    scores(i).TotalProblems = totalProblems
                End If
                CheckForHighScore = True
                Exit For
            End If
        Next i
    End Function

    ''' <summary>
    ''' Each step pads the text so far to the next cumulative column boundary before appending the
    ''' next field. For example, "Ann" is padded to 20 characters, then the score is appended and
    ''' the result is padded to 26. PadRight never truncates, so a field wider than its column
    ''' pushes the later columns right. The date and time use the short formats of the current
    ''' culture.
    ''' </summary>
    Private Function FormatScore(ByVal pIdx As Integer) As String
        Dim s As String

        s = scores(pIdx).Name
        s = s.PadRight(padLen(0)) & scores(pIdx).Score.ToString
        s = s.PadRight(padLen(0) + padLen(1)) & scores(pIdx).ProblemSet.ToString
        s = s.PadRight(padLen(0) + padLen(1) + padLen(2)) & scores(pIdx).TotalProblems.ToString
        s = s.PadRight(padLen(0) + padLen(1) + padLen(2) + padLen(3)) & scores(pIdx).TotalCorrect.ToString
        s = s.PadRight(padLen(0) + padLen(1) + padLen(2) + padLen(3) + padLen(4)) & scores(pIdx).Seconds.ToString
        s = s.PadRight(padLen(0) + padLen(1) + padLen(2) + padLen(3) + padLen(4) + padLen(5)) & Format$(scores(pIdx).DateStamp, "short date")

        s &= " " & Format$(scores(pIdx).DateStamp, "short time")

        Return s
    End Function

    ''' <summary>
    ''' Every rule is checked and each failure shows its own message, so the box focused last
    ''' belongs to the last failed rule. Any non-numeric box makes CInt throw, and the single
    ''' general message replaces the specific ones. The minimum values are only compared with the
    ''' maximums, not range-checked.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Dim bln As Boolean

        bln = True

        Try
            If CInt(txtDenominatorMax.Text) < CInt(txtDenominatorMin.Text) Then
                bln = False
                MsgBox("Please check max and min Demoninator", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cannot Start")
                txtDenominatorMax.Focus()
            End If
            If CInt(txtNumeratorMax.Text) < CInt(txtNumeratorMin.Text) Then
                bln = False
                MsgBox("Please check max and min Numerator", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cannot Start")
                txtNumeratorMax.Focus()
            End If
            If CInt(txtNumberOfProblems.Text) <= 0 Or CInt(txtNumberOfProblems.Text) > 1000 Then
                MsgBox("Please enter a number of problems between 1 and 1000", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Game Cannot Start")
                bln = False
                txtNumberOfProblems.Focus()
            End If
            If CInt(txtSeed.Text) <= 0 Or CInt(txtSeed.Text) > 65000 Then
                MsgBox("Please enter a problem set # between 1 and 65000", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Game Cannot Start")
                txtSeed.Focus()
                bln = False
            End If
        Catch ex As Exception
            MsgBox("Please check your game settings on the Set Up tab and try again.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cannot start")
            txtDenominatorMax.Focus()
            bln = False
        End Try
        Return bln
    End Function

    ''' <summary>
    ''' The new problem comes from equation(0).Init(-1, -1), and its numerator and denominator are
    ''' then shown. The problem timer restarts from 0, the answer boxes are cleared and re-enabled,
    ''' and the previous feedback and solution are hidden.
    ''' </summary>
    Private Sub NextProblem()
        equation(0).Init(-1, -1)
        txtDenominator.Text = equation(0).denominator.ToString
        txtNumerator.Text = equation(0).numerator.ToString
        lblProblemTimer.Text = "0"
        tmrProblemTimer.Enabled = True
        cmdDone.Visible = True
        lblYay.Visible = False
        txtNumerator.Visible = True
        txtDenominator.Visible = True
        txtNumeratorAnswer.Text = ""
        txtDenominatorAnswer.Text = ""

        EnableAnswerFields(True)
        ShowAnswerFields(True)

        txtNumeratorAnswer.Focus()
        lblFeedback.Visible = False
        txtNumeratorSolution.Visible = False
        txtDenominatorSolution.Visible = False
        lblLineSolution.Visible = False
        cmdGo.Text = "Next"
    End Sub

    ''' <summary>
    ''' Closing the form raises Closed, which saves the scores.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each click opens a separate, non-modal help window.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim nFrmHelp As New frmHelp
        nFrmHelp.Show()
    End Sub

End Class
