Public Class frmKeyValidater

    Private Sub frmKeyValidater_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Owner = frmMain
    End Sub

    Private Sub cmdUnlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnlock.Click
        ' No key rule and no licence server are at hand here, so every key is refused and
        ' booFullVersActivated stays as it is.
        MsgBox("The unlock key entered is not valid.  Go to www.unlockkey.example and purchase a full version unlock key.", MsgBoxStyle.Critical, "Invalid Key")
        txtKey.Focus()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
