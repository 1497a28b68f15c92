' Maintains investments in the asset form. Investments.txt holds one record per investment: ID,
' name, date acquired and note, as quoted comma-separated fields. Each investment also has a
' history file of value-and-date pairs. Changes to existing records are written by copying the
' file record by record into a "- Buf" file, deleting the original and renaming the buffer over
' it. The save, update, delete and point-delete handlers all end by calling TotalAssetsDebt, which
' rereads the asset, investment and loan files to refresh the summary labels. All handlers share
' file numbers 1 and 2 and the same record variables such as intIDNum and sinTotalVal, so any call
' overwrites them.
Imports system.windows.forms.datavisualization
Imports system.io

Partial Public Class frmAssets
    Inherits Form

    ''' <summary>
    ''' Recomputes the summary labels from the files: net worth is asset values plus cash balance
    ''' plus investment values, minus asset debt and loan values. For example, assets of 1000 and
    ''' 500 with debt 200, one investment at 300, one loan at 100 and a balance of 50 give total
    ''' debt 300 and net worth 1500 + 50 + 300 - 300 = 1550.
    ''' </summary>
    Private Sub TotalAssetsDebt()

        Dim sinTotAsset, sinTotDebt, sinNetWorth As Single
        Dim sinTotLoanDebt, sinTotInvestmentVal As Single

        sinTotAsset = 0
        sinTotDebt = 0
        sinNetWorth = 0
        sinTotInvestmentVal = 0
        sinTotLoanDebt = 0

        FileClose(1)
        ' Asset records have six fields, read in this order; the Input calls must match the layout
        ' of Assets.txt or every later field shifts.
        FileOpen(1, CommonDirectory & "\Assets.txt", OpenMode.Input, OpenAccess.Default)
        While Not EOF(1)
            Input(1, intIDNum)
            Input(1, strAssetName)
            Input(1, sinEstVal)
            Input(1, sinDebt)
            Input(1, strDate)
            Input(1, strNote)

            sinTotAsset = sinTotAsset + sinEstVal
            sinTotDebt = sinTotDebt + sinDebt
        End While

        FileClose(1)
        FileOpen(1, CommonDirectory & "\Investments.txt", OpenMode.Input, OpenAccess.Default)
        While Not EOF(1)
            Input(1, intIDNum)
            Input(1, strAssetName)
            Input(1, strDateAquired)
            Input(1, strNote)
            ' The history file name is the numeric ID plus an "i" suffix, the same text
            ' lblInvestID holds, so it is the file the update handler writes. An investment
            ' without a history file adds nothing.
            If File.Exists(CommonDirectory & "\Investments - " & intIDNum & "i.txt") = True Then

                FileClose(2)
                FileOpen(2, CommonDirectory & "\Investments - " & intIDNum & "i.txt", OpenMode.Input, OpenAccess.Default)
                ' Reset so that an empty history file adds 0 rather than the previous investment's
                ' value.
                sinTotalVal = 0
                While Not EOF(2)
                    Input(2, sinTotalVal)
                    Input(2, strDateOf)
                    ' Stops at the first record dated in the current month and year. If none
                    ' matches, the loop runs to end of file and the last record in file order is
                    ' the one counted.
                    If CDate(strDateOf).Month = Today.Month And CDate(strDateOf).Year = Today.Year Then
                        Exit While
                    End If
                End While
                sinTotInvestmentVal = sinTotInvestmentVal + sinTotalVal
                FileClose(2)
            End If
        End While

        FileClose(1)
        FileOpen(1, CommonDirectory & "\Loans.txt", OpenMode.Input, OpenAccess.Default)
        While Not EOF(1)
            Input(1, intIDNum)
            Input(1, strAssetName)
            Input(1, strDateAquired)
            Input(1, strNote)
            ' Loans mirror investments with an "L" suffix, but the chosen value is added to debt
            ' rather than to assets.
            If File.Exists(CommonDirectory & "\Loans - " & intIDNum & "L.txt") = True Then

                FileClose(2)
                FileOpen(2, CommonDirectory & "\Loans - " & intIDNum & "L.txt", OpenMode.Input, OpenAccess.Default)
                sinTotalVal = 0
                While Not EOF(2)
                    Input(2, sinTotalVal)
                    Input(2, strDateOf)
                    If CDate(strDateOf).Month = Today.Month And CDate(strDateOf).Year = Today.Year Then
                        Exit While
                    End If
                End While
                sinTotLoanDebt = sinTotLoanDebt + sinTotalVal
                FileClose(2)
            End If
        End While

        FileClose(1)

        sinTotDebt = sinTotDebt + sinTotLoanDebt

        ' Must run before the sum because it sets sinBalance, the cash figure used here and shown
        ' in lblTotCash.
        CalcBalanceMainScreen()
        sinNetWorth = sinTotAsset + sinBalance + sinTotInvestmentVal - sinTotDebt

        lblNetWorth.Text = Format(sinNetWorth, "$  ###,###,##0.00")
        lblTotAssets.Text = Format(sinTotAsset, "$  ###,###,##0.00")
        lblTotDebt.Text = Format(sinTotDebt, "$  ###,###,##0.00")
        lblTotInvestments.Text = Format(sinTotInvestmentVal, "$  ###,###,##0.00")
        lblTotCash.Text = Format(sinBalance, "$  ###,###,##0.00")

    End Sub

    ''' <summary>
    ''' Prepares an empty entry and picks the next ID as one more than the largest three-character
    ''' prefix in lstAssets, counting from 100. Items "104 - Car" and "105i - Fund" give 106 and the
    ''' label "106i"; an empty list gives "100i".
    ''' </summary>
    Private Sub cmdAddNewInvestment_Click(sender As Object, e As EventArgs) Handles cmdAddNewInvestment.Click
        txtInvestName.Clear()
        txtInvestNotes.Clear()
        txtInvestTotVal.Clear()
        datDateOfInvestment.Value = Today.Date
        datInvestAquired.Value = Today.Date
        intIDNum = 100

        Dim intListIndex As Integer
        If lstAssets.Items.Count = 0 Then
            intIDNum = 100
        Else
            For intListIndex = 0 To lstAssets.Items.Count - 1
                ' Only the first three characters are read, so IDs are taken to have three digits.
                ' A non-numeric prefix gives Val 0 and never raises the maximum.
                If Val(Mid(lstAssets.Items(intListIndex), 1, 3)) > intIDNum Then intIDNum = Val(Mid(lstAssets.Items(intListIndex), 1, 3))
            Next
            intIDNum = intIDNum + 1
        End If
        ' Setting the label fires lblInvestID_TextChanged, which enables the investment buttons.
        lblInvestID.Text = intIDNum & "i"
        txtInvestName.Focus()
    End Sub

    ''' <summary>
    ''' Writes the entry shown in lblInvestID to Investments.txt. If lstAssets already lists that
    ''' ID, the matching record is rewritten in place; otherwise a new record is appended and
    ''' listed.
    ''' </summary>
    Private Sub cmdSaveInvestment_Click(sender As Object, e As EventArgs) Handles cmdSaveInvestment.Click

        Dim bolExists As Boolean = False
        If lstAssets.Items.Count = 0 Then lblInvestID.Text = "101i"
        Dim intListIndex As Integer

        For intListIndex = 0 To lstAssets.Items.Count - 1
            ' Matching the label plus " - " means an item with the same number but without the "i"
            ' suffix does not count.
            If lstAssets.Items(intListIndex).ToString.StartsWith(lblInvestID.Text & " - ") Then
                bolExists = True
                Exit For
            End If
        Next


        If bolExists = True Then
            If File.Exists(CommonDirectory & "\Investments.txt") Then
                FileClose(1, 2)
                FileOpen(1, CommonDirectory & "\Investments.txt", OpenMode.Input, OpenAccess.Default)
                FileOpen(2, CommonDirectory & "\Investments - Buf.txt", OpenMode.Append, OpenAccess.Default)
                While Not EOF(1)
                    Input(1, intIDNum)
                    Input(1, strAssetName)
                    Input(1, strDateAquired)
                    Input(1, strNote)
                    If intIDNum = Val(Mid(lblInvestID.Text, 1, 3)) Then
                        ' Double quotes become two single quotes because WriteLine wraps strings
                        ' in quotes, and an embedded quote would end the field early when Input
                        ' reads it back.
                        strAssetName = txtInvestName.Text.Replace(Chr(34), "''")
                        strNote = txtInvestNotes.Text.Replace(Chr(34), "''")
                        intIDNum = Val(Mid(lblInvestID.Text, 1, 3))
                        ' Dates are stored as dd-MMM-yy text and are turned back into dates with
                        ' CDate when read.
                        strDateAquired = Format(datInvestAquired.Value, "dd-MMM-yy")
                    End If
                    ' Every record, changed or not, is copied, so the buffer holds the whole file
                    ' when it replaces the original.
                    WriteLine(2, intIDNum, strAssetName, strDateAquired, strNote)
                End While
                FileClose(1, 2)
                ' The original is deleted first because RenameFile fails when the target name
                ' already exists.
                Kill(CommonDirectory & "\Investments.txt")
                My.Computer.FileSystem.RenameFile(CommonDirectory & "\Investments - Buf.txt", "Investments.txt")
            End If
        ElseIf bolExists = False Then
            strAssetName = txtInvestName.Text.Replace(Chr(34), "''")
            strNote = txtInvestNotes.Text.Replace(Chr(34), "''")
            intIDNum = Val(Mid(lblInvestID.Text, 1, 3))
            strDateAquired = Format(datInvestAquired.Value, "dd-MMM-yy")

            FileClose(1)
            FileOpen(1, CommonDirectory & "\Investments.txt", OpenMode.Append, OpenAccess.Default)
            WriteLine(1, intIDNum, strAssetName, strDateAquired, strNote)
            FileClose(1)
            ' Items.Add returns the new index, so the new entry becomes the selected item.
            lstAssets.SelectedIndex = lstAssets.Items.Add(intIDNum & "i - " & txtInvestName.Text)
        End If
        TotalAssetsDebt()
    End Sub

    ''' <summary>
    ''' Stores the value in txtInvestTotVal for the month of datDateOfInvestment in the history
    ''' file. A record with the same month and year is replaced; otherwise one is added. The grid
    ''' and chart are then rebuilt from the written records.
    ''' </summary>
    Private Sub cmdUpdateInvestment_Click(sender As Object, e As EventArgs) Handles cmdUpdateInvestment.Click
        Dim intRowIndex As Integer
        Dim bolFound As Boolean = False
        Dim strID As String = ""
        Dim strAsset As String = ""
        If File.Exists(CommonDirectory & "\Investments - " & lblInvestID.Text & ".txt") Then

            fxgInvestment.Rows.Clear()

            FileClose(1)
            FileOpen(1, CommonDirectory & "\Investments - " & lblInvestID.Text & ".txt", OpenMode.Input, OpenAccess.Default)
            FileOpen(2, CommonDirectory & "\Investments - " & lblInvestID.Text & " - Buf.txt", OpenMode.Append, OpenAccess.Default)
            While Not EOF(1)
                Input(1, sinTotalVal)
                Input(1, strDateOf)
                If CDate(strDateOf).Month = datDateOfInvestment.Value.Month And CDate(strDateOf).Year = datDateOfInvestment.Value.Year Then
                    sinTotalVal = Val(RemNonNums(txtInvestTotVal.Text))
                    strDateOf = Format(datDateOfInvestment.Value, "dd-MMM-yy")
                    bolFound = True
                End If
                WriteLine(2, sinTotalVal, strDateOf)

                fxgInvestment.Rows.Add()
                ' Column 0 first gets the month number and year, such as "3-2024". SortFlexGrid
                ' then turns the column into dates, sorts it and rewrites it as an abbreviated
                ' month name and year.
                fxgInvestment.Item(0, fxgInvestment.RowCount - 1).Value = Mid(CDate(strDateOf).Month.ToString(), 1, 3) & "-" & CDate(strDateOf).Year
                fxgInvestment.Item(1, fxgInvestment.RowCount - 1).Value = Format(sinTotalVal, "###,##0.00")

                ' Sorting inside the loop keeps the grid in date order as rows arrive, while the
                ' file keeps its own order.
                SortFlexGrid(fxgInvestment, 0)
            End While

            ' No record shared the month, so the new value goes at the end of the file, which also
            ' makes it the last record in file order for TotalAssetsDebt.
            If bolFound = False Then
                sinTotalVal = Val(RemNonNums(txtInvestTotVal.Text))
                strDateOf = Format(datDateOfInvestment.Value, "dd-MMM-yy")
                WriteLine(2, sinTotalVal, strDateOf)

                fxgInvestment.Rows.Add()
                fxgInvestment.Item(0, fxgInvestment.RowCount - 1).Value = Mid(CDate(strDateOf).Month.ToString(), 1, 3) & "-" & CDate(strDateOf).Year
                fxgInvestment.Item(1, fxgInvestment.RowCount - 1).Value = Format(sinTotalVal, "###,##0.00")

                SortFlexGrid(fxgInvestment, 0)
            End If

            FileClose(1, 2)
            Kill(CommonDirectory & "\Investments - " & lblInvestID.Text & ".txt")
            My.Computer.FileSystem.RenameFile(CommonDirectory & "\Investments - " & lblInvestID.Text & " - Buf.txt", "Investments - " & lblInvestID.Text & ".txt")
        Else
            ' With no history file yet, the file is created with this one record and the grid is
            ' reset to match.
            sinTotalVal = Val(RemNonNums(txtInvestTotVal.Text))
            strDateOf = Format(datDateOfInvestment.Value, "dd-MMM-yy")

            FileClose(2)
            FileOpen(2, CommonDirectory & "\Investments - " & lblInvestID.Text & ".txt", OpenMode.Append, OpenAccess.Default)
            WriteLine(2, sinTotalVal, strDateOf)
            FileClose(2)

            fxgInvestment.Rows.Clear()
            fxgInvestment.Rows.Add()
            fxgInvestment.Item(0, fxgInvestment.RowCount - 1).Value = Mid(CDate(strDateOf).Month.ToString(), 1, 3) & "-" & CDate(strDateOf).Year
            fxgInvestment.Item(1, fxgInvestment.RowCount - 1).Value = Format(sinTotalVal, "###,##0.00")

            SortFlexGrid(fxgInvestment, 0)

        End If


        ' The chart is refilled from the sorted grid, so its points run in date order.
        chtInvestmentChart.Series("Investment Value").Points.Clear()
        For intRowIndex = 0 To fxgInvestment.RowCount - 1
            chtInvestmentChart.Series("Investment Value").Points.AddXY(fxgInvestment.Item(0, intRowIndex).Value, fxgInvestment.Item(1, intRowIndex).Value)
        Next
        TotalAssetsDebt()
    End Sub
    ''' <summary>
    ''' Sorts by date although the column shows text. Each cell becomes a Date, the grid is sorted
    ''' ascending on those values, and the cells are turned back into text such as "Mar-2024".
    ''' Sorting the text directly would put "Apr" before "Jan".
    ''' </summary>
    Private Sub SortFlexGrid(ByRef DGV As DataGridView, ByRef SortColumnIndex As Integer)
        Dim ctr As Integer

        For ctr = 0 To DGV.RowCount - 1
            DGV.Item(SortColumnIndex, ctr).Value = CDate(DGV.Item(SortColumnIndex, ctr).Value)
        Next

        DGV.Sort(DGV.Columns(SortColumnIndex), System.ComponentModel.ListSortDirection.Ascending)

        For ctr = 0 To DGV.RowCount - 1
            DGV.Item(SortColumnIndex, ctr).Value = Mid(MonthName(CDate(DGV.Item(SortColumnIndex, ctr).Value).Month), 1, 3) & "-" & CDate(DGV.Item(SortColumnIndex, ctr).Value).Year
        Next

    End Sub

    Private Sub mnuDeleteInvestPoint_Click(sender As Object, e As EventArgs) Handles mnuDeleteInvestPoint.Click
        Dim intRowIndex As Integer
        ' Needs both a current grid row and a history file; the row's month text is parsed with
        ' CDate to find the records to drop.
        If Not fxgInvestment.CurrentRow Is Nothing And File.Exists(CommonDirectory & "\Investments - " & lblInvestID.Text & ".txt") Then

            FileClose(1)
            FileOpen(1, CommonDirectory & "\Investments - " & lblInvestID.Text & ".txt", OpenMode.Input, OpenAccess.Default)
            FileOpen(2, CommonDirectory & "\Investments - " & lblInvestID.Text & " - Buf.txt", OpenMode.Append, OpenAccess.Default)
            While Not EOF(1)
                Input(1, sinTotalVal)
                Input(1, strDateOf)

                ' Every record in the same month and year as the grid's current row is left out of
                ' the rewritten file, and that row is the one removed from the grid below.
                If CDate(strDateOf).Year = CDate(fxgInvestment.Item(0, fxgInvestment.CurrentRow.Index).Value).Year And
                CDate(strDateOf).Month = CDate(fxgInvestment.Item(0, fxgInvestment.CurrentRow.Index).Value).Month Then

                Else
                    WriteLine(2, sinTotalVal, strDateOf)
                End If
            End While

            FileClose(1, 2)
            Kill(CommonDirectory & "\Investments - " & lblInvestID.Text & ".txt")

            My.Computer.FileSystem.RenameFile(CommonDirectory & "\Investments - " & lblInvestID.Text & " - Buf.txt", "Investments - " & lblInvestID.Text & ".txt")

            ' The grid row is removed only after the file has been replaced, so the file and the
            ' grid hold the same months.
            fxgInvestment.Rows.RemoveAt(fxgInvestment.CurrentRow.Index)

            chtInvestmentChart.Series("Investment Value").Points.Clear()
            For intRowIndex = 0 To fxgInvestment.RowCount - 1
                chtInvestmentChart.Series("Investment Value").Points.AddXY(fxgInvestment.Item(0, intRowIndex).Value, fxgInvestment.Item(1, intRowIndex).Value)
            Next
            TotalAssetsDebt()
        End If
    End Sub

    Private Sub fxgInvestment_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles fxgInvestment.CellMouseMove
        ' Remembers the row under the pointer. The delete menu takes the grid's current row.
        intSelRow = e.RowIndex
    End Sub

    ''' <summary>
    ''' The investment buttons can be used only while an ID is shown, which cmdAddNewInvestment
    ''' sets.
    ''' </summary>
    Private Sub lblInvestID_TextChanged(sender As Object, e As EventArgs) Handles lblInvestID.TextChanged
        If lblInvestID.Text.Length > 0 Then
            cmdUpdateInvestment.Enabled = True
            cmdDeleteInvestment.Enabled = True
            cmdSaveInvestment.Enabled = True
        Else
            cmdUpdateInvestment.Enabled = False
            cmdDeleteInvestment.Enabled = False
            cmdSaveInvestment.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The asset buttons follow the same rule, keyed on lblIDNum.
    ''' </summary>
    Private Sub lblIDNum_TextChanged(sender As Object, e As EventArgs) Handles lblIDNum.TextChanged
        If lblIDNum.Text.Length > 0 Then
            cmdDeleteAsset.Enabled = True
            cmdSave.Enabled = True
        Else
            cmdDeleteAsset.Enabled = False
            cmdSave.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, removes the investment's record from Investments.txt through the buffer
    ''' file, deletes its history file, removes its list items and refreshes the totals.
    ''' </summary>
    Private Sub cmdDeleteInvestment_Click(sender As Object, e As EventArgs) Handles cmdDeleteInvestment.Click
        Dim intResponse As Integer

        If lblInvestID.Text.Length > 0 Then

            intResponse = MsgBox("Are you sure you want to delete this Investment?  This cannot be undone.", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Delete Investment")
            If intResponse = MsgBoxResult.Ok Then
                If File.Exists(CommonDirectory & "\Investments.txt") Then
                    FileClose(1, 2)
                    FileOpen(1, CommonDirectory & "\Investments.txt", OpenMode.Input, OpenAccess.Default)
                    FileOpen(2, CommonDirectory & "\Investments - Buf.txt", OpenMode.Append, OpenAccess.Default)

                    While Not EOF(1)
                        Input(1, intIDNum)
                        Input(1, strAssetName)
                        Input(1, strDateAquired)
                        Input(1, strNote)
                        ' The ID plus "i" is compared with the label text, and the matching record
                        ' is simply not copied.
                        If intIDNum & "i" = lblInvestID.Text Then
                        Else
                            WriteLine(2, intIDNum, strAssetName, strDateAquired, strNote)
                        End If
                    End While
                    FileClose(1, 2)
                    Kill(CommonDirectory & "\Investments.txt")
                    My.Computer.FileSystem.RenameFile(CommonDirectory & "\Investments - Buf.txt", "Investments.txt")

                    If File.Exists(CommonDirectory & "\Investments - " & lblInvestID.Text & ".txt") Then
                        Kill(CommonDirectory & "\Investments - " & lblInvestID.Text & ".txt")
                    End If

                    ' Runs from the last index down, so removing an item does not shift items
                    ' still to be checked.
                    For intListIndex As Integer = lstAssets.Items.Count - 1 To 0 Step -1
                        If lstAssets.Items(intListIndex).ToString.StartsWith(lblInvestID.Text & " - ") Then lstAssets.Items.RemoveAt(intListIndex)
                    Next
                    TotalAssetsDebt()
                End If
            End If
        End If
    End Sub
End Class
