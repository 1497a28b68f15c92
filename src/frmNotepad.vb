Imports System.IO

Public Class frmNotepad
    Dim strNote As String
    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        Me.Close()
    End Sub
    Private Sub frmNotepad_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FileClose(1)
        strNote = txtNotes.Text
        FileOpen(1, CommonDirectory & "\Notepad.txt", OpenMode.Output)
        WriteLine(1, Split(strNote, Chr(34)))     'Each double quote ends one field and starts the next, as Input stops at a quote
        FileClose(1)
    End Sub

    Private Sub frmNotepad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strPart As String = ""
        Me.Owner = frmMain
        If File.Exists(CommonDirectory & "\Notepad.txt") = True Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\Notepad.txt", OpenMode.Input)
            Input(1, strNote)
            Do Until EOF(1)
                Input(1, strPart)
                strNote = strNote & Chr(34) & strPart
            Loop
            FileClose(1)
            txtNotes.Text = strNote
        End If
        frmNotepad_Resize(sender, e)    'Places the box and Done again, as Mono scales them after Resize has run
    End Sub

    Private Sub frmNotepad_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        txtNotes.Width = Me.Width - 23
        txtNotes.Height = Me.Height - 75
        cmdDone.Left = Me.Width - 95
        cmdDone.Top = Me.Height - 65
    End Sub
End Class
