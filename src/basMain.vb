' Starts the program by saving the TMP environment variable, ending in a backslash, as
' scoreFolderPath, then showing the main form modally.
Option Strict Off
Option Explicit On
Module basMain

    Public Const gVersion As String = "1.0i"
    Public scoreFolderPath As String

    Public Sub Main()

        Dim aEnvironmentVariable As clsEnvironmentVariable
        aEnvironmentVariable = New clsEnvironmentVariable()
        scoreFolderPath = aEnvironmentVariable.GetVariable("TMP")

        Dim frmMain As New frmMain
        frmMain.ShowDialog()

    End Sub

End Module
