''' <summary>
''' Dialog owned by the main window that shows the application's product version and, from the saved
''' activation setting, a Full or Trial edition label; OK closes it.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Owner = frmMain
        lblVersion.Text = "Version " & Application.ProductVersion
        ' The edition follows the same setting as the main window's title.
        If My.Settings.booFullVersActivated = True Then
            lblEdition.Text = "Full Version"
        Else
            lblEdition.Text = "Trial Version"
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
