''' <summary>
''' Checks entries against the password stored in My.Settings and lets the user replace it. A match
''' re-enables frmMain and closes this dialog, while cancelling closes frmMain too.
''' </summary>
Public Class frmPassword

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If txtPassword.Text = My.Settings.strPassword Then
            frmMain.Enabled = True
            Me.Close()
        Else
            ' A wrong entry only clears the box, so the dialog stays open for another try.
            txtPassword.Text = ""
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        frmMain.Enabled = True
        frmMain.Close()
        Me.Close()
    End Sub

    Private Sub cmdChangePass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangePass.Click
        ' Both the current password must match and the two new entries must agree; otherwise all
        ' three fields are cleared.
        If My.Settings.strPassword = txtCurPass.Text And txtConfirmPass.Text = txtNewPass.Text Then
            My.Settings.strPassword = txtNewPass.Text
            Me.Close()
        Else
            txtConfirmPass.Text = ""
            txtNewPass.Text = ""
            txtCurPass.Text = ""
        End If
    End Sub

    Private Sub cmdCancelPassChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelPassChange.Click
        Me.Close()
    End Sub
End Class
