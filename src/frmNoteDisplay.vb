Imports System.IO

Public Class frmNoteDisplay

    Private Sub frmNoteDisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        ' When Remind again is unchecked, the shown note is removed by copying every other record
        ' of Notes.txt into a buffer file, then putting that file in its place.
        If chkRemindAgain.Checked = False Then
            'Delete from file
            FileClose(1, 2)
            If File.Exists(CommonDirectory & "\Notes.txt") = True Then
                FileOpen(1, CommonDirectory & "\Notes.txt", OpenMode.Input)
                FileOpen(2, CommonDirectory & "\Notes - Buf.txt", OpenMode.Append)
                While Not EOF(1)
                    Input(1, strNote)
                    Input(1, booPinBudget)
                    Input(1, booPinTranLog)
                    Input(1, booPinBills)
                    Input(1, booPinAssets)
                    ' Each record is six fields, read in the same order that WriteLine below
                    ' writes them back.
                    Input(1, datConvertDate)

                    ' Matching is by note text alone, so every record with this text is dropped,
                    ' whatever its pins or date.
                    If strNote = Me.lblNote.Text Then
                        'do nothing
                    Else
                        WriteLine(2, strNote, booPinBudget, booPinTranLog, booPinBills, booPinAssets, datConvertDate)
                    End If
                End While
                ' Both files must be closed before the delete and the rename.
                FileClose(1, 2)
                Kill(CommonDirectory & "\Notes.txt")
                My.Computer.FileSystem.RenameFile(CommonDirectory & "\Notes - Buf.txt", "Notes.txt")
            End If
        End If

        Me.Close()
    End Sub
End Class
