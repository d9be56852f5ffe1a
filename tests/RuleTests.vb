''' <summary>The rules the jobs rest on: clsEquation, clsEnvironmentVariable and the Set Up checks.</summary>
Public Class RuleTests

    ''' <summary>
    ''' Each case reduces by the greatest common divisor: 6/8 becomes 3/4, 7/13 has no common factor
    ''' and stays the same, and 12/4 becomes 3/1.
    ''' </summary>
    <Theory>
    <InlineData(6, 8, 3, 4)>
    <InlineData(7, 13, 7, 13)>
    <InlineData(12, 4, 3, 1)>
    Public Sub ReduceGivesLowestTerms(ByVal pNumerator As Integer, ByVal pDenominator As Integer, ByVal pNumeratorReduced As Integer, ByVal pDenominatorReduced As Integer)
        Dim e As New clsEquation With {.numerator = pNumerator, .denominator = pDenominator}
        e.Reduce()
        Assert.Equal({pNumeratorReduced, pDenominatorReduced}, {e.NumeratorReduced, e.DenominatorReduced})
    End Sub

    <Theory>
    <InlineData(clsEquation.enumProper.proper, clsEquation.enumReduced.All, False)>
    <InlineData(clsEquation.enumProper.improper, clsEquation.enumReduced.All, False)>
    <InlineData(clsEquation.enumProper.properAndImproper, clsEquation.enumReduced.OmitAlreadyReduced, False)>
    <InlineData(clsEquation.enumProper.properAndImproper, clsEquation.enumReduced.OmitReduceable, False)>
    <InlineData(clsEquation.enumProper.properAndImproper, clsEquation.enumReduced.All, True)>
    Public Sub InitDrawsOnlyFractionsThatKeepTheRules(ByVal pProper As clsEquation.enumProper, ByVal pReduced As clsEquation.enumReduced, ByVal pMustBeInteger As Boolean)
        ' Narrow ranges (numerator 3 to 12, denominator 2 to 6) make every rule cut out many
        ' candidates.
        Dim e As New clsEquation With {.Proper = pProper, .Reduced = pReduced, .MustBeInteger = pMustBeInteger,
            .numeratorMin = 3, .numeratorMax = 12, .denominatorMin = 2, .denominatorMax = 6}
        ' 300 draws make it likely that any draw breaking a rule would show up.
        For i As Integer = 1 To 300
            Assert.True(e.Init() > 0)
            Dim n = e.numerator, d = e.denominator
            Assert.InRange(n, 3, 12)
            Assert.InRange(d, 2, 6)
            e.Reduce()
            If pProper = clsEquation.enumProper.proper Then Assert.True(n <= d)
            If pProper = clsEquation.enumProper.improper Then Assert.True(n > d)
            ' A reduced numerator that differs from n means the fraction could be reduced. One
            ' that matches means it was already in lowest terms.
            If pReduced = clsEquation.enumReduced.OmitAlreadyReduced Then Assert.NotEqual(n, e.NumeratorReduced)
            If pReduced = clsEquation.enumReduced.OmitReduceable Then Assert.Equal(n, e.NumeratorReduced)
            ' With MustBeInteger, the numerator is a whole multiple of the denominator, such as
            ' 12/6 or 6/3.
            If pMustBeInteger Then Assert.Equal(0, n Mod d)
        Next
    End Sub

    <Fact>
    Public Sub InitDrawsEveryValueFromMinToMax()
        Dim e As New clsEquation With {.numeratorMin = 3, .numeratorMax = 5, .denominatorMin = 6, .denominatorMax = 9}
        ' Sorted sets compare in ascending order with the expected arrays. Five hundred draws over
        ' three and four values make it very unlikely that an end value is missed.
        Dim numerators As New SortedSet(Of Integer), denominators As New SortedSet(Of Integer)
        For i As Integer = 1 To 500
            e.Init()
            numerators.Add(e.numerator)
            denominators.Add(e.denominator)
        Next
        Assert.Equal({3, 4, 5}, numerators)
        Assert.Equal({6, 7, 8, 9}, denominators)
    End Sub

    <Fact>
    Public Sub InitKeepsFixedPartsAndGivesUpWhenNoneFit()
        ' Needed because Init(9, 3) opens a message box.
        Dim answerer As New Dialogs()
        Dim e As New clsEquation With {.Proper = clsEquation.enumProper.proper}
        ' With both parts given, the fraction is kept as it is (4/6 is not reduced) and Init
        ' returns 100000.
        Assert.Equal(100000, e.Init(4, 6))
        Assert.Equal("4/6", e.numerator & "/" & e.denominator)
        ' Only the numerator is fixed, so a proper fraction needs a denominator of at least 5. The
        ' upper bound checked is 20.
        e.Init(5)
        Assert.Equal(5, e.numerator)
        Assert.InRange(e.denominator, 5, 20)

        ' 9/3 cannot be proper, so Init returns 0 and shows one box.
        Assert.Equal(0, e.Init(9, 3))
        Assert.Equal("Cannot continue Unable to calculate a fraction." & vbCrLf & "This should never happen.", answerer.Seen.Single())
    End Sub

    <Fact>
    Public Sub GetVariableEndsTheValueInABackslashOrGivesEmpty()
        Dim env As New clsEnvironmentVariable
        ' SetVariable also clears Environ's cached list, so GetVariable sees the new value.
        Dialogs.SetVariable("FRACTIONS_FOLDER", "/scores")
        ' A value without a trailing backslash gets one added. A value that already ends in one is
        ' left as it is, and an unset variable gives an empty string.
        Assert.Equal("/scores\", env.GetVariable("FRACTIONS_FOLDER"))
        Dialogs.SetVariable("FRACTIONS_FOLDER", "C:\scores\")
        Assert.Equal("C:\scores\", env.GetVariable("FRACTIONS_FOLDER"))
        Dialogs.SetVariable("FRACTIONS_FOLDER", Nothing)
        Assert.Equal("", env.GetVariable("FRACTIONS_FOLDER"))
    End Sub

    <Theory>
    <InlineData("txtNumeratorMax", "0", "Cannot Start Please check max and min Numerator")>
    <InlineData("txtNumberOfProblems", "1001", "Game Cannot Start Please enter a number of problems between 1 and 1000")>
    <InlineData("txtSeed", "0", "Game Cannot Start Please enter a problem set # between 1 and 65000")>
    <InlineData("txtDenominatorMin", "two", "Cannot start Please check your game settings on the Set Up tab and try again.")>
    Public Sub GoRefusesEachBadSetting(ByVal pField As String, ByVal pValue As String, ByVal pMessage As String)
        ' Each bad value opens its own single message, and Go stays Go. "two" is not a number and
        ' gets the general Set Up message.
        Dim answerer As New Dialogs()
        Dim f = Dialogs.OpenMain(Dialogs.NewFolder())
        answerer.Seen.Clear()
        ' Find with True also searches nested containers, so fields on other tab pages are found.
        f.Controls.Find(pField, True)(0).Text = pValue
        f.cmdGo.PerformClick()
        Assert.Equal(pMessage, answerer.Seen.Single())
        Assert.Equal("Go", f.cmdGo.Text)
    End Sub
End Class
