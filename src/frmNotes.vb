''' <summary>
''' Appends a note with four pin flags and a not-before date to Notes.txt in CommonDirectory, then
''' shows every saved note in its own frmNoteDisplay window, with file number 1 shared by both the
''' writer and reader of the six-field records.
''' </summary>
Public Class frmNotes

    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        datConvertDate = datDontShowTill.Value

        ' Closing file number 1 first frees it if left open, since FileOpen fails on a number
        ' already in use.
        FileClose(1)
        ' Append mode creates Notes.txt when absent, so the first save makes the file that
        ' cmdShowAllNotes checks for.
        FileOpen(1, CommonDirectory & "\Notes.txt", OpenMode.Append)
        ' Field order must match the six Input calls in cmdShowAllNotes, or every later record
        ' reads misaligned.
        WriteLine(1, txtNote.Text.Replace(Chr(34), "''"), chkPinToBudget.Checked, chkPinToTranLog.Checked, chkPintoBills.Checked, chkPintoAssets.Checked, datConvertDate)
        FileClose(1)
        Me.Close()
    End Sub

    Private Sub cmdShowAllNotes_Click(sender As System.Object, e As System.EventArgs) Handles cmdShowAllNotes.Click
        If IO.File.Exists(CommonDirectory & "\Notes.txt") Then
            Dim frmND As frmNoteDisplay

            FileClose(1)
            FileOpen(1, CommonDirectory & "\Notes.txt", OpenMode.Input)

            ' One pop-up per record, whatever its pins and date.
            Do Until EOF(1)
                Input(1, strNote)
                Input(1, booPinBudget)
                Input(1, booPinTranLog)
                Input(1, booPinBills)
                Input(1, booPinAssets)
                Input(1, datConvertDate)

                frmND = New frmNoteDisplay
                frmND.Show()
                frmND.BringToFront()
                frmND.lblNote.Text = strNote
                ' The date is rebuilt as month name, day, comma and year.
                frmND.lblDate.Text = MonthName(datConvertDate.Month) & " " & datConvertDate.Day & ", " & datConvertDate.Year
            Loop
            FileClose(1)
        End If
    End Sub
    Private Sub frmNotes_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Owning the form to frmMain keeps it above the main window.
        Me.Owner = frmMain
    End Sub
End Class
