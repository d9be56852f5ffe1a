''' <summary>
''' Help dialog that shows "Version " followed by gVersion when it loads, and closes when OK is
''' clicked.
''' </summary>
Public Class frmHelp

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    Private Sub frmHelp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = "Version " & gVersion
    End Sub
End Class
