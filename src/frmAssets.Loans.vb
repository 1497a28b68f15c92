Option Explicit On
Imports System
Imports System.Math
Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class frmAssets
    Inherits System.Windows.Forms.Form

    Private intSelRow As Integer 'store the row last under the pointer

    Friend WithEvents datDateOfLoan As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtLoanOwing As System.Windows.Forms.TextBox

#Region "Loan Data"
    Private Sub cmdAddNewLoan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddNewLoan.Click
        txtLoanName.Clear()
        txtLoanNotes.Clear()
        txtLoanOwing.Clear()
        datDateOfLoan.Value = Today.Date
        datLoanAquired.Value = Today.Date
        intIDNum = 100
        If lstAssets.Items.Count = 0 Then 'if empty then set value
            intIDNum = 100
        Else
            For i As Integer = 0 To lstAssets.Items.Count - 1
                ' The ID is read from the first three characters of each list entry, so "104L -
                ' Car" gives 104. The new ID is the highest found plus one, and never less than
                ' 101 once the list has entries.
                If Val(Mid(CStr(lstAssets.Items(i)), 1, 3)) > intIDNum Then
                    intIDNum = Val(Mid(CStr(lstAssets.Items(i)), 1, 3))
                End If
            Next i
            intIDNum = intIDNum + 1
        End If
        lblLoanID.Text = CStr(intIDNum) & "L"
        txtLoanName.Focus()
    End Sub

    Private Sub cmdSaveLoan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveLoan.Click
        Dim blnFound As Boolean = False
        If lstAssets.Items.Count = 0 Then 'no Loans so define IDs
            lblLoanID.Text = "101L"
        End If
        For inti As Integer = 0 To lstAssets.Items.Count - 1
            ' A match needs a list entry to start with the ID, as in "104L - Car".
            If lstAssets.Items(inti).ToString.StartsWith(lblLoanID.Text & " - ") Then 'if a match is found then replace all data
                blnFound = True
                Exit For
            End If
        Next inti
        If blnFound = True Then  'the entry already exists and must be replaced
            If File.Exists(CommonDirectory & "\Loans.txt") = True Then 'file exists
                FileSystem.FileClose(1, 2)
                FileSystem.FileOpen(1, CommonDirectory & "\Loans.txt", OpenMode.Input)  'read
                FileSystem.FileOpen(2, CommonDirectory & "\Loans - Buf.txt", OpenMode.Append)
                ' Each Loans.txt record is four fields in this order: ID, name, date acquired,
                ' note. The reads here must match the WriteLine order.
                Do Until EOF(1)
                    Input(1, intIDNum)
                    Input(1, strAssetName)
                    Input(1, strDateAquired)
                    Input(1, strNote)
                    ' Records are compared on the numeric ID only, so 104 matches the label
                    ' "104L".
                    If intIDNum = Val(Mid(lblLoanID.Text, 1, 3)) Then 'overwrite this entry by changing incoming data
                        strAssetName = txtLoanName.Text.Replace(Chr(34), "''")
                        strNote = txtLoanNotes.Text.Replace(Chr(34), "''")
                        intIDNum = Val(Mid(lblLoanID.Text, 1, 3))
                        strDateAquired = Format(datLoanAquired.Value, "dd-MMM-yy")
                    End If
                    WriteLine(2, intIDNum, strAssetName, strDateAquired, strNote) 'write the data
                Loop
                FileSystem.FileClose(1, 2)
                Kill(CommonDirectory & "\Loans.txt")   'kill old file
                My.Computer.FileSystem.RenameFile(CommonDirectory & "\Loans - Buf.txt", "Loans.txt")   'rename it
            End If
        ElseIf blnFound = False Then 'the entry does not exist and must be created
            strAssetName = txtLoanName.Text.Replace(Chr(34), "''")
            strNote = txtLoanNotes.Text.Replace(Chr(34), "''")
            intIDNum = Val(Mid(lblLoanID.Text, 1, 3))
            strDateAquired = Format(datLoanAquired.Value, "dd-MMM-yy")
            FileSystem.FileClose(1)
            FileSystem.FileOpen(1, CommonDirectory & "\Loans.txt", OpenMode.Append) 'open for writing
            WriteLine(1, intIDNum, strAssetName, strDateAquired, strNote)
            FileSystem.FileClose(1)
            ' The entry format must stay "ID L - name", because the ID parsing and the match above
            ' depend on it.
            lstAssets.SelectedIndex = lstAssets.Items.Add(CStr(intIDNum) & "L" & " - " & txtLoanName.Text) 'add the new entry
        End If
    End Sub
    Private Sub cmdDeleteLoan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteLoan.Click
        If lblLoanID.Text.Length > 0 Then  'Only allow deleting of asset if there is information in the lblIDBox
            Dim intAns As Integer
            intAns = (MsgBox("Are you sure you want to delete this Loan?  This cannot be undone.", vbOKCancel + vbQuestion, "Delete Loan"))
            If intAns = MsgBoxResult.Ok Then
                If File.Exists(CommonDirectory & "\Loans.txt") = True Then 'file exists
                    FileSystem.FileClose(1, 2)
                    FileSystem.FileOpen(1, CommonDirectory & "\Loans.txt", OpenMode.Input)  'read
                    FileSystem.FileOpen(2, CommonDirectory & "\Loans - Buf.txt", OpenMode.Append)
                    Do Until EOF(1)
                        Input(1, intIDNum)
                        Input(1, strAssetName)
                        Input(1, strDateAquired)
                        Input(1, strNote)
                        ' The record ID is compared with the "L" added back, so it matches the
                        ' label text.
                        If CStr(intIDNum) & "L" = lblLoanID.Text Then
                        Else
                            WriteLine(2, intIDNum, strAssetName, strDateAquired, strNote) 'write the data
                        End If
                    Loop
                    FileSystem.FileClose(1, 2)
                    Kill(CommonDirectory & "\Loans.txt") 'kill old file
                    My.Computer.FileSystem.RenameFile(CommonDirectory & "\Loans - Buf.txt", "Loans.txt")   'rename it
                    ' Each loan's monthly amounts live in a separate file named from its label,
                    ' for example "Loans - 104L.txt".
                    If File.Exists(CommonDirectory & "\Loans - " & lblLoanID.Text & ".txt") Then Kill(CommonDirectory & "\Loans - " & lblLoanID.Text & ".txt")
                    For inti As Integer = lstAssets.Items.Count - 1 To 0 Step -1 'delete the loan from the list
                        If lstAssets.Items(inti).ToString.StartsWith(lblLoanID.Text & " - ") Then lstAssets.Items.RemoveAt(inti)
                    Next inti
                    TotalAssetsDebt()
                End If
            End If
        End If
    End Sub

    Private Sub cmdUpdateLoan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdateLoan.Click
        Dim blnProperDate As Boolean = False
        Dim strTotal As String = ""
        Dim strDateFirst As String = ""
        If File.Exists(CommonDirectory & "\Loans - " & lblLoanID.Text & ".txt") = True Then
            fxgLoan.Rows.Clear()
            FileSystem.FileClose(1)
            FileSystem.FileOpen(1, CommonDirectory & "\Loans - " & lblLoanID.Text & ".txt", OpenMode.Input)  'read
            FileSystem.FileOpen(2, CommonDirectory & "\Loans - " & lblLoanID.Text & " - Buf.txt", OpenMode.Append)
            Do Until EOF(1)
                ' Each monthly file record is two fields: the amount, then the date.
                Input(1, sinTotalVal)
                Input(1, strDateOf)  'date of the amount owing
                ' Only one amount is kept per month. An existing entry in the same month and year
                ' is overwritten with the new amount and date, and blnProperDate stops the block
                ' below from adding a second one.
                If CDate(strDateOf).Month = datDateOfLoan.Value.Month And CDate(strDateOf).Year = datDateOfLoan.Value.Year Then
                    sinTotalVal = Val(RemNonNums(txtLoanOwing.Text))
                    strDateOf = Format(datDateOfLoan.Value, "dd-MMM-yy")
                    blnProperDate = True
                End If
                WriteLine(2, sinTotalVal, strDateOf)
                fxgLoan.Rows.Add() 'add a new blank row
                fxgLoan.Item(0, fxgLoan.RowCount - 1).Value = (Mid(CDate(strDateOf).Month.ToString, 1, 3) & "-" & CDate(strDateOf).Year) 'populate date of loan with the month and year
                fxgLoan.Item(1, fxgLoan.RowCount - 1).Value = Format(sinTotalVal, "###,##0.00")
                SortFlexGrid(fxgLoan, 0) 'sort list by date
            Loop
            If blnProperDate = False Then
                sinTotalVal = Val(RemNonNums(txtLoanOwing.Text))
                strDateOf = Format(datDateOfLoan.Value, "dd-MMM-yy")
                WriteLine(2, sinTotalVal, strDateOf)
                fxgLoan.Rows.Add()
                fxgLoan.Item(0, fxgLoan.RowCount - 1).Value = (Mid(CDate(strDateOf).Month.ToString, 1, 3) & "-" & CDate(strDateOf).Year)
                fxgLoan.Item(1, fxgLoan.RowCount - 1).Value = Format(sinTotalVal, "###,##0.00")
                SortFlexGrid(fxgLoan, 0)
            End If
            FileSystem.FileClose(1, 2)
            Kill(CommonDirectory & "\Loans - " & lblLoanID.Text & ".txt") 'kill old file
            My.Computer.FileSystem.RenameFile(CommonDirectory & "\Loans - " & lblLoanID.Text & " - Buf.txt", "Loans - " & lblLoanID.Text & ".txt")
            'if the file doesn't exist
        Else
            ' The first amount saved for a loan creates its monthly file.
            sinTotalVal = Val(RemNonNums(txtLoanOwing.Text))
            strDateOf = Format(datDateOfLoan.Value, "dd-MMM-yy")
            FileSystem.FileClose(2)
            FileSystem.FileOpen(2, CommonDirectory & "\Loans - " & lblLoanID.Text & ".txt", OpenMode.Append) 'open output file
            WriteLine(2, sinTotalVal, strDateOf) 'write the values to file
            FileSystem.FileClose(2)
            fxgLoan.Rows.Clear() 'clear out all data from grid
            fxgLoan.Rows.Add()
            fxgLoan.Item(0, fxgLoan.RowCount - 1).Value = (Mid(CDate(strDateOf).Month.ToString, 1, 3) & "-" & CDate(strDateOf).Year)
            fxgLoan.Item(1, fxgLoan.RowCount - 1).Value = Format(sinTotalVal, "###,##0.00")
            SortFlexGrid(fxgLoan, 0)
        End If
        'update the graph
        chtLoanChart.Series("Amount Owing").Points.Clear()
        ' The chart is rebuilt from the grid, so its points follow the grid's sorted order and its
        ' text values.
        For i As Integer = 0 To fxgLoan.RowCount - 1
            chtLoanChart.Series("Amount Owing").Points.AddXY(fxgLoan.Item(0, i).Value, fxgLoan.Item(1, i).Value)
        Next i
        ' Totals are recomputed because this loan's amount owing may have changed.
        TotalAssetsDebt()
    End Sub

    Private Sub mnuDeleteLoanPt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteLoanPt.Click
        If Not fxgLoan.CurrentRow Is Nothing And File.Exists(CommonDirectory & "\Loans - " & lblLoanID.Text & ".txt") = True Then
            FileSystem.FileClose(1)
            FileSystem.FileOpen(1, CommonDirectory & "\Loans - " & lblLoanID.Text & ".txt", OpenMode.Input)  'read
            FileSystem.FileOpen(2, CommonDirectory & "\Loans - " & lblLoanID.Text & " - Buf.txt", OpenMode.Append)
            Do Until EOF(1)
                Input(1, sinTotalVal)
                Input(1, strDateOf)
                ' This drops every entry in the same month and year as the grid's current row,
                ' the row that is removed from the grid below.
                If CDate(strDateOf).Year = CDate(fxgLoan.Item(0, fxgLoan.CurrentRow.Index).Value).Year And CDate(strDateOf).Month = CDate(fxgLoan.Item(0, fxgLoan.CurrentRow.Index).Value).Month Then
                Else
                    WriteLine(2, sinTotalVal, strDateOf)
                End If
            Loop
            FileSystem.FileClose(1, 2)
            Kill(CommonDirectory & "\Loans - " & lblLoanID.Text & ".txt") 'kill old file
            My.Computer.FileSystem.RenameFile(CommonDirectory & "\Loans - " & lblLoanID.Text & " - Buf.txt", "Loans - " & lblLoanID.Text & ".txt")
            'remove the row from the flexgrid
            fxgLoan.Rows.RemoveAt(fxgLoan.CurrentRow.Index)
            'update the graph
            chtLoanChart.Series("Amount Owing").Points.Clear()
            For i As Integer = 0 To fxgLoan.RowCount - 1
                chtLoanChart.Series("Amount Owing").Points.AddXY(fxgLoan.Item(0, i).Value, fxgLoan.Item(1, i).Value)
            Next i
            TotalAssetsDebt()
        End If
    End Sub

    Private Sub fxgLoan_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles fxgLoan.CellMouseMove
        ' Remembers the row under the pointer. A DataGridView reports -1 here for the header row.
        intSelRow = e.RowIndex
    End Sub
#End Region

End Class
