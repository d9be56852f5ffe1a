''' <summary>
''' Answers each MsgBox and InputBox that the program opens, from a Windows Forms timer on the
''' test's thread: an InputBox gets the answer typed in, then OK is pressed. Seen keeps each dialog's
''' caption and message. A new one stops the one before it.
''' </summary>
Friend Class Dialogs
    Private WithEvents tmrAnswer As New Timer With {.Interval = 20}
    Private ReadOnly answer As String
    Public ReadOnly Seen As New List(Of String)
    Private Shared current As Dialogs

    Public Sub New(Optional ByVal pAnswer As String = "")
        answer = pAnswer
        If current IsNot Nothing Then current.tmrAnswer.Stop()
        current = Me
        tmrAnswer.Start()
    End Sub

    Private Sub tmrAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrAnswer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf f Is frmMain OrElse TypeOf f Is frmHelp OrElse Not f.Visible Then Continue For
            ' Mono's message box draws its text itself and keeps it in this field.
            Dim message = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Seen.Add(f.Text & " " & If(message Is Nothing, "", message.GetValue(f)))
            For Each box In f.Controls.OfType(Of TextBox)()
                box.Text = answer
            Next
            f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' Opens frmMain on the scores folder as basMain does, once its Load is done, and first closes
    ''' what an earlier test left open.
    ''' </summary>
    Public Shared Function OpenMain(ByVal pFolder As String) As frmMain
        For Each openForm As Form In Application.OpenForms.Cast(Of Form).ToList()
            openForm.Dispose()
        Next
        scoreFolderPath = pFolder
        Dim f As New frmMain
        f.Show()
        Return f
    End Function

    ''' <summary>A new empty folder, ending in a separator like the one basMain makes.</summary>
    Public Shared Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder & "/"
    End Function

    ''' <summary>
    ''' Sets a variable as a new process would see it: Environ keeps the list that it read first.
    ''' </summary>
    Public Shared Sub SetVariable(ByVal pName As String, ByVal pValue As String)
        Environment.SetEnvironmentVariable(pName, pValue)
        GetType(Interaction).GetField("m_SortedEnvList", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
    End Sub

    ''' <summary>Pumps the form's events until the condition holds, at most five seconds.</summary>
    Public Shared Sub WaitFor(ByVal pCondition As Func(Of Boolean))
        Dim until = Now.AddSeconds(5)
        While Not pCondition() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub
End Class
