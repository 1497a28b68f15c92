''' <summary>
''' Lets the user edit a comment for the current cell text in a small window that is dragged by its
''' body, and stores it in Comments.txt under CommonDirectory. Mouse down records the grab point,
''' mouse move follows the pointer while that flag is set, and mouse up ends the drag. Closing the
''' form, the form losing focus and the text box losing focus all call SaveComment. SaveComment
''' shares strCellText, strComment, strCurrentCellText, intCommentX and intCommentY with code
''' outside this class.
''' </summary>
Public Class frmComment

    Private Sub frmComment_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveComment()

    End Sub

    ''' <summary>
    ''' True only between a mouse down and a mouse up on the form or shpForm. intX and intY hold the
    ''' grab point inside the form.
    ''' </summary>
    Private booFormFrame As Boolean
    Private intX As Integer
    Private intY As Integer

    Private Sub frmComment_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove, shpForm.MouseMove
        If booFormFrame = True Then
            ' Subtracting the grab point keeps the pointer fixed on the window. A grab at (10,5)
            ' with the pointer at screen (300,200) places the form at (290,195).
            Me.Left = MousePosition.X - intX
            Me.Top = MousePosition.Y - intY
        End If

    End Sub

    Private Sub frmComment_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp, shpForm.MouseUp
        booFormFrame = False

    End Sub

    Private Sub frmComment_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown, shpForm.MouseDown
        booFormFrame = True
        intX = e.X
        intY = e.Y

    End Sub

    Private Sub frmComment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Owner = frmMain
        ' Under Mono the Done label is stacked under the shape container, where it can't be seen or clicked.
        lblClose.BringToFront()
    End Sub

    Private Sub lblClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblClose.Click
        Me.Close()

    End Sub

    Private Sub lblClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblClose.MouseLeave
        ' Together with the MouseMove handler, this gives a hover highlight: red while the pointer
        ' is over the label, salmon after it leaves.
        lblClose.BackColor = System.Drawing.Color.Salmon

    End Sub

    Private Sub lblClose_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblClose.MouseMove
        lblClose.BackColor = System.Drawing.Color.Red

    End Sub

    Private Sub txtComment_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtComment.LostFocus
        SaveComment()

    End Sub

    ''' <summary>
    ''' Can run several times for one edit, because several events call it. Each run rewrites the
    ''' whole file.
    ''' </summary>
    Private Sub SaveComment()

        Dim booEntryFound As Boolean = False
        Dim FileArray(1) As Integer

        If System.IO.File.Exists(CommonDirectory & "\" & "Comments.txt") Then

            FileArray(0) = 1
            FileArray(1) = 2
            ' Frees file numbers 1 and 2 in case they are still open, because the FileOpen calls
            ' below reuse them.
            FileClose(FileArray)

            FileOpen(1, CommonDirectory & "\" & "Comments.txt", OpenMode.Input)
            FileOpen(2, CommonDirectory & "\" & "Comments - Buf.txt", OpenMode.Output)

            While Not EOF(1)
                ' Each record is a pair of quoted fields, as written by WriteLine.
                Input(1, strCellText)
                Input(1, strComment)

                If strCellText = strCurrentCellText And strCurrentCellText <> "" Then
                    ' A double quote would end the quoted field early when Input reads it back.
                    strComment = txtComment.Text.Replace(Chr(34), "''")
                    booEntryFound = True

                    If strComment <> "" Then
                        WriteLine(2, strCellText, strComment)
                    End If

                Else
                    ' Pairs with blank comments are dropped, so clearing the text removes that
                    ' cell's entry.
                    If strComment = "" Then Continue While
                    WriteLine(2, strCellText, strComment)
                End If
            End While
            FileClose(FileArray)
            ' Deletes the old file so the buffer file can be renamed to Comments.txt.
            Kill(CommonDirectory & "\" & "Comments.txt")
            My.Computer.FileSystem.RenameFile(CommonDirectory & "\" & "Comments - Buf.txt", "Comments.txt")

        End If

        ' Reached when the file is missing or has no matching entry. An empty strCurrentCellText
        ' saves nothing.
        If booEntryFound = False And strCurrentCellText <> "" Then
            strComment = txtComment.Text.Replace(Chr(34), "''")
            strCellText = strCurrentCellText

            ReDim FileArray(0)
            FileArray(0) = 1
            FileClose(FileArray)

            FileOpen(1, CommonDirectory & "\" & "Comments.txt", OpenMode.Append)

            If strComment <> "" Then
                WriteLine(1, strCellText, strComment)
            End If

            FileClose(1)
        End If

        ' Stores the window position after every save.
        intCommentX = Me.Left
        intCommentY = Me.Top

    End Sub

    Private Sub frmComment_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        SaveComment()

    End Sub

    Private Sub cmdDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        Me.Close()

    End Sub
End Class
