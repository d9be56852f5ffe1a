Option Strict Off
Option Explicit On
''' <summary>
''' Holds one pupil's result for a problem set. Values are stored as given with no checks, and Score
''' is not computed from TotalCorrect or TotalProblems.
''' </summary>
Public Class clsScore
    ''' <summary>
    ''' Each private field backs exactly one property below, and Init writes these fields directly
    ''' rather than through the setters, so any logic later added to a setter will not run when Init
    ''' is used.
    ''' </summary>
    Private strName As String
    ''' <summary>
    ''' Like the other Integer fields, this starts at zero, so a new instance reads as zero until
    ''' Init or a setter assigns it.
    ''' </summary>
    Private intScore As Integer
    ''' <summary>
    ''' Being a Date value type, this holds the type's minimum value until assigned, never Nothing.
    ''' </summary>
    Private dteDateStamp As Date
    Private intSeconds As Integer
    Private intProblemSet As Integer
    Private intTotalProblems As Integer
    ''' <summary>
    ''' Nothing stops this from exceeding intTotalProblems or from being negative.
    ''' </summary>
    Private intTotalCorrect As Integer

    Public Property TotalProblems() As Integer
        Get
            ' The getter returns by assigning to the property name, which Visual Basic treats as
            ' the return value.
            TotalProblems = intTotalProblems
        End Get
        Set(ByVal Value As Integer)
            intTotalProblems = Value
        End Set
    End Property
    Public Property TotalCorrect() As Integer
        Get
            TotalCorrect = intTotalCorrect
        End Get
        Set(ByVal Value As Integer)
            intTotalCorrect = Value
        End Set
    End Property
    Public Property ProblemSet() As Integer
        Get
            ProblemSet = intProblemSet
        End Get
        Set(ByVal Value As Integer)
            intProblemSet = Value
        End Set
    End Property
    Public Property Seconds() As Integer
        Get
            Seconds = intSeconds
        End Get
        Set(ByVal Value As Integer)
            intSeconds = Value
        End Set
    End Property
    Public Property DateStamp() As Date
        Get
            DateStamp = dteDateStamp
        End Get
        Set(ByVal Value As Date)
            dteDateStamp = Value
        End Set
    End Property
    ''' <summary>
    ''' Until assigned, this returns Nothing rather than an empty string.
    ''' </summary>
    Public Property Name() As String
        Get
            Name = strName
        End Get
        Set(ByVal Value As String)
            strName = Value
        End Set
    End Property
    Public Property Score() As Integer
        Get
            Score = intScore
        End Get
        Set(ByVal Value As Integer)
            intScore = Value
        End Set
    End Property
    ''' <summary>
    ''' Sets every field at once; pSeconds comes before pDateStamp, so positional callers must
    ''' follow this order.
    ''' </summary>
    Public Sub Init(ByVal pName As String, ByVal pScore As Integer, ByVal pProblemSet As Integer, _
        ByVal pTotalProblems As Integer, ByVal pTotalCorrect As Integer, ByVal pSeconds As Integer, _
        ByVal pDateStamp As Date)
        strName = pName
        intScore = pScore
        intProblemSet = pProblemSet
        intTotalProblems = pTotalProblems
        intTotalCorrect = pTotalCorrect
        ' These assignments are independent, so writing DateStamp before Seconds gives the same
        ' result as the parameter order.
        dteDateStamp = pDateStamp
        intSeconds = pSeconds
    End Sub
End Class
