' Generates fractions for exercises. Init either takes a fixed numerator and denominator or draws
' them at random, and keeps redrawing until the pair passes each configured filter: inclusive
' range limits, proper or improper, a whole-number quotient, and reduced or reducible status.
' GreatestCommonFactor serves the reduced checks and returns 0 for a pair with no common factor
' above 1. Init reads the filter settings on every attempt, so they must be set before it is
' called. Reduce runs separately after Init, or after numerator and denominator are set, and
' writes the lowest-terms form.
Option Strict Off
Option Explicit On
Public Class clsEquation
    Private intNumerator As Integer
    Private intDenominator As Integer
    ''' <summary>
    ''' When True, Init accepts only pairs whose numerator is a whole multiple of the denominator,
    ''' so 12/4 passes and 12/5 is redrawn.
    ''' </summary>
    Private blnMustBeInteger As Boolean = False
    Private blnDenominatorMustExceedOrEqualNumerator As Boolean = False
    ''' <summary>
    ''' These are inclusive bounds enforced by Init. The two maxima also scale the random draws, so
    ''' each candidate falls between 0 and its maximum.
    ''' </summary>
    Private intNumeratorMax As Integer = 20
    Private intNumeratorMin As Integer = 1
    Private intDenominatorMin As Integer = 2
    Private intDenominatorMax As Integer = 20
    Private intNumeratorReduced As Integer
    Private intDenominatorReduced As Integer
    Private intReduced As enumReduced = enumReduced.All
    Private intProper As enumProper = enumProper.properAndImproper
    Private intGCF As Integer

    ''' <summary>
    ''' proper still admits a numerator equal to the denominator, such as 4/4, while improper needs
    ''' a strictly larger numerator.
    ''' </summary>
    Enum enumProper
        properAndImproper = 1
        improper = 2
        proper = 3
    End Enum
    ''' <summary>
    ''' OmitAlreadyReduced keeps only fractions that can be reduced, and OmitReduceable keeps only
    ''' those already in lowest terms.
    ''' </summary>
    Enum enumReduced
        All = 1
        OmitAlreadyReduced = 2
        OmitReduceable = 3
    End Enum

    Public Property Proper() As enumProper
        Get
            Proper = intProper
        End Get
        Set(ByVal Value As enumProper)
            intProper = Value
        End Set
    End Property
    Public Property Reduced() As enumReduced
        Get
            Reduced = intReduced
        End Get
        Set(ByVal Value As enumReduced)
            intReduced = Value
        End Set
    End Property
    Public Property MustBeInteger() As Boolean
        Get
            MustBeInteger = blnMustBeInteger
        End Get
        Set(ByVal Value As Boolean)
            blnMustBeInteger = Value
        End Set
    End Property
    Public Property DenominatorMustExceedOrEqualNumerator() As Boolean
        Get
            DenominatorMustExceedOrEqualNumerator = blnDenominatorMustExceedOrEqualNumerator
        End Get
        Set(ByVal Value As Boolean)
            blnDenominatorMustExceedOrEqualNumerator = Value
        End Set
    End Property
    Public Property numeratorMax() As Integer
        Get
            numeratorMax = intNumeratorMax
        End Get
        Set(ByVal Value As Integer)
            intNumeratorMax = Value
        End Set
    End Property
    Public Property denominatorMax() As Integer
        Get
            denominatorMax = intDenominatorMax
        End Get
        Set(ByVal Value As Integer)
            intDenominatorMax = Value
        End Set
    End Property
    Public Property numeratorMin() As Integer
        Get
            numeratorMin = intNumeratorMin
        End Get
        Set(ByVal Value As Integer)
            intNumeratorMin = Value
        End Set
    End Property
    Public Property denominatorMin() As Integer
        Get
            denominatorMin = intDenominatorMin
        End Get
        Set(ByVal Value As Integer)
            intDenominatorMin = Value
        End Set
    End Property
    Public Property DenominatorReduced() As Integer
        Get
            DenominatorReduced = intDenominatorReduced
        End Get
        Set(ByVal Value As Integer)
            intDenominatorReduced = Value
        End Set
    End Property
    Public Property NumeratorReduced() As Integer
        Get
            NumeratorReduced = intNumeratorReduced
        End Get
        Set(ByVal Value As Integer)
            intNumeratorReduced = Value
        End Set
    End Property
    ''' <summary>
    ''' Tries each divisor from the denominator down to 2 and divides both terms by the first one
    ''' that divides both evenly; no common factor can exceed the denominator. For example, 6/8
    ''' fails at 8 through 3 and succeeds at 2, giving 3/4. With no common factor, or with a
    ''' denominator below 2, the reduced terms stay equal to the originals.
    ''' </summary>
    Public Sub Reduce()

        Dim i, maxDenominator As Integer
        intDenominatorReduced = intDenominator
        intNumeratorReduced = intNumerator

        If intNumerator > intDenominator Then
            maxDenominator = intDenominator
        Else
            maxDenominator = intDenominator
        End If

        For i = maxDenominator To 2 Step -1
            If Int(intNumerator / i) = intNumerator / i And Int(intDenominator / i) = intDenominator / i Then
                intDenominatorReduced = intDenominator / i
                intNumeratorReduced = intNumerator / i
                Exit For
            End If
        Next
    End Sub
    Public Property numerator() As Integer
        Get
            numerator = intNumerator
        End Get
        Set(ByVal Value As Integer)
            intNumerator = Value
        End Set
    End Property
    Public Property denominator() As Integer
        Get
            denominator = intDenominator
        End Get
        Set(ByVal Value As Integer)
            intDenominator = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the attempts left out of 100000. That is 100000 when the first candidate passes, and
    ''' 0 after the message box once every attempt fails, leaving the last rejected pair in
    ''' numerator and denominator. A fixed pair that breaks a filter is retried unchanged, so it
    ''' uses up the counter.
    ''' </summary>
    Public Function Init(Optional ByVal pNumerator As Integer = -1, Optional ByVal pDenominator As Integer = -1) As Integer

        Dim runawayCounter As Integer = 100000
        Dim isOK As Boolean = True

        While 1 = 1

            isOK = True

            If pNumerator <> -1 Then
                numerator = pNumerator
            Else
                ' Rnd gives a value in [0, 1) and the assignment rounds it to an integer. With a
                ' maximum of 20, a draw of 0.98 gives 19.6, which is stored as 20.
                numerator = Rnd() * intNumeratorMax
            End If

            If pDenominator <> -1 Then
                denominator = pDenominator
            Else
                denominator = Rnd() * intDenominatorMax
            End If

            Select Case intProper
                Case enumProper.properAndImproper
                Case enumProper.proper
                    If numerator > denominator Then isOK = False
                Case enumProper.improper
                    If numerator <= denominator Then isOK = False
            End Select

            If numerator <= intNumeratorMax And numerator >= intNumeratorMin And denominator <= intDenominatorMax And denominator >= intDenominatorMin Then
                If blnMustBeInteger = True Then
                    If numerator / denominator <> Int(numerator / denominator) Then isOK = False
                End If
                intGCF = GreatestCommonFactor(numerator, denominator)
                Select Case intReduced
                    Case enumReduced.All
                    Case enumReduced.OmitAlreadyReduced
                        ' A GCF of 0 means the terms share no factor above 1, so the pair is
                        ' already in lowest terms and is rejected here: 3/4 is redrawn and 6/8 is
                        ' kept.
                        If intGCF <> 0 Then
                        Else
                            isOK = False
                        End If
                    Case enumReduced.OmitReduceable
                        If intGCF <> 0 Then
                            isOK = False
                        End If
                    Case Else
                End Select
            Else
                isOK = False
            End If

            If isOK = True Then
                Exit While
            End If

            runawayCounter -= 1

            If runawayCounter = 0 Then
                MsgBox("Unable to calculate a fraction." & vbCrLf & "This should never happen.", _
                    MsgBoxStyle.Critical, "Cannot continue")
                Exit While
            End If


        End While

        Init = runawayCounter
    End Function
    ''' <summary>
    ''' Counts down from the smaller argument to 2 and stops at the first common divisor, so 12 and
    ''' 18 stop at 6. If none is found, the For loop leaves i at 1, which becomes a result of 0. If
    ''' the smaller argument is 0 or 1, the loop never runs and the result is also 0.
    ''' </summary>
    Private Function GreatestCommonFactor(ByVal p1 As Integer, ByVal p2 As Integer) As Integer
        Dim i, maxDenominator As Integer
        If p2 > p1 Then
            maxDenominator = p1
        Else
            maxDenominator = p2
        End If
        For i = maxDenominator To 2 Step -1
            If p1 / i = CInt(p1 / i) And p2 / i = CInt(p2 / i) Then
                Exit For
            End If
        Next
        If i = 1 Then
            GreatestCommonFactor = 0
        Else
            GreatestCommonFactor = i
        End If
    End Function
End Class
