' Looks up one environment variable by scanning the numbered environment entries in order, and
' returns its value as a folder path ending in a backslash.
Option Strict Off
Option Explicit On
Public Class clsEnvironmentVariable
    Public Function GetVariable(ByVal pVariable As String) As String

        Dim s As Integer = 1
        Dim l As Integer
        Dim result As String
        result = Environ(s)

        While result <> ""
            result = Environ(s)
            l = result.IndexOf("=")
            ' An entry with no "=", including the empty string returned after the last entry, ends
            ' the scan with an empty result, so an unknown name yields "".
            If l = -1 Then
                result = ""
                Exit While
            End If
            If pVariable & "=" = result.Substring(0, l + 1) Then
                result = result.Substring(l + 1)
                If result.EndsWith("\") = True Then Exit While
                result &= "\"
                Exit While
            End If
            s += 1
        End While

        GetVariable = result
    End Function
End Class
