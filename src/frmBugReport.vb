Imports System.Net
Imports System.Net.Mail

''' <summary>
''' Help > Make a suggestion/Report a bug...: mails the text the way the budget quick card is mailed.
''' </summary>
Public Class frmBugReport

    ''' <summary>
    ''' Trim makes a report of only spaces or tabs count as empty, so nothing is mailed and the form
    ''' stays open for typing.
    ''' </summary>
    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        If Trim(txtReport.Text) = "" Then
            MsgBox("Please type your suggestion or bug report before sending it.", MsgBoxStyle.Exclamation, "MoneyPlan")
            Exit Sub
        End If

        Dim message As New MailMessage()
        message.To.Add("noreply@sample-host.example")
        message.From = New MailAddress("noreply@sample-host.example")
        ' The option only picks the subject; the body is the typed text exactly as entered.
        If optBug.Checked = True Then
            message.Subject = "MoneyPlan Bug Report"
        Else
            message.Subject = "MoneyPlan Suggestion"
        End If
        message.Body = txtReport.Text

        ' Server, SSL, credentials and port match SendEmailQuickCard in frmMain, so a change to
        ' the mail account has to be made in both places.
        Dim client As New SmtpClient("smtp.gmail.com")
        client.EnableSsl = True
        client.Credentials = New NetworkCredential("<SMTP_USER>", "<SMTP_PASSWORD>")
        client.Port = "587"
        Try
            ' On a failed send the error is shown and the form stays open with the report kept, so
            ' the user can try again; the form closes only after a send that did not throw.
            client.Send(message)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Email Failed")
            Exit Sub
        End Try
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
