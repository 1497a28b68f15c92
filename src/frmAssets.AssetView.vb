' Shows and removes the assets, investments and loans listed in lstAssets, whose entries begin
' with a three-character ID followed by a type letter ("A", "i" or "L"). The selection handler
' reads that letter, looks up the matching record in a comma-delimited file in CommonDirectory and
' fills the matching tab. For assets it also totals and charts the linked transactions, and for
' investments and loans it loads a per-item history file and charts that. All file access goes
' through VB file number 1, plus number 2 when rewriting, and each FileOpen is preceded by a
' FileClose. Deletion depends on lblIDNum having been filled by an earlier asset selection,
' rewrites Assets.txt and Transactions.txt through buffer files, then updates the list and totals.
Partial Public Class frmAssets
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Page 0 holds asset details, page 1 investments and page 2 loans; the selection handler
    ''' switches to the page that matches the chosen entry's type letter.
    ''' </summary>
    Friend WithEvents tabAssetsInvestDebt As System.Windows.Forms.TabControl
    Friend WithEvents Cost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chtAssetChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents datInvestAquired As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtInvestName As System.Windows.Forms.TextBox
    Friend WithEvents lblInvestID As System.Windows.Forms.Label
    Friend WithEvents txtInvestNotes As System.Windows.Forms.TextBox
    Friend WithEvents chtInvestmentChart As System.Windows.Forms.DataVisualization.Charting.Chart
    ''' <summary>
    ''' Column 0 holds a month-year label and column 1 the formatted value; the investment chart is
    ''' filled from these cells after sorting.
    ''' </summary>
    Friend WithEvents fxgInvestment As System.Windows.Forms.DataGridView
    Friend WithEvents fxgLoan As System.Windows.Forms.DataGridView
    Friend WithEvents chtLoanChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents datLoanAquired As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtLoanName As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Branches on the fourth character of the selected text, while the first three characters, run
    ''' through Val, give the numeric ID to match. A letter other than "A", "i" or "L" changes no
    ''' tab. Many variables written here, such as intIDNum, strAssetName and strDate, are declared
    ''' outside this method and are shared with cmdDeleteAsset_Click.
    ''' </summary>
    Private Sub lstAssets_SelectionIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAssets.SelectedIndexChanged

        Dim datCalcDate As Date
        Dim intMonth As Integer
        Dim intCounter As Integer
        Dim intCounter2 As Integer
        Dim sinAverage As Single
        Dim sinTotalCost As Single
        Dim sinTotalCostLastYr As Single
        Dim sinAvgByDateActual() As Single
        Dim sinAvgForecast() As Single
        Dim sinAvgByDateForecast() As Single
        Dim strMonths() As String
        Dim intInvestmentCounter As Integer
        Dim intLoanCounter As Integer
        Dim intDateDiff As Integer

        If Mid(lstAssets.Text, 4, 1) = "A" Then

            ' If Assets.txt is missing, the text boxes and lblIDNum keep whatever the previous
            ' selection left in them.
            If System.IO.File.Exists(CommonDirectory & "\Assets.txt") Then
                ' Releases file number 1 in case an earlier read left it open, so FileOpen does
                ' not fail on a number already in use.
                FileClose(1)
                FileOpen(1, (CommonDirectory & "\Assets.txt"), OpenMode.Input)
                'Reads the file to check for matching ID.
                Do While Not EOF(1) = True
                    ' Each asset record is six fields: ID, name, estimated value, debt, date and
                    ' note. The Input calls must follow the order WriteLine used, or every later
                    ' field shifts.
                    Input(1, intIDNum)
                    Input(1, strAssetName)
                    Input(1, sinEstVal)
                    Input(1, sinDebt)
                    Input(1, strDate)
                    Input(1, strNote)
                    If intIDNum = Val(Mid(lstAssets.Text, 1, 3)) Then
                        'If the ID matches the current selection, the data is populated into the 
                        'appropriate text boxes.
                        txtName.Text = strAssetName
                        ' The pattern adds group separators and two decimals, so 1234.5 shows as
                        ' 1,234.50.
                        txtAssoDebt.Text = Format(sinDebt, "###,###,##0.00")
                        txtEstValue.Text = Format(sinEstVal, "###,###,##0.00")
                        txtNotes.Text = strNote
                        datConvertDate = CDate(strDate)
                        datAquired.Value = datConvertDate
                        ' The type letter is appended to the ID, and Val later reads only the
                        ' leading digits, so "12A" still compares as 12 against transaction asset
                        ' numbers.
                        lblIDNum.Text = intIDNum & "A"
                        Exit Do
                    End If
                Loop
                FileClose(1)
            End If

            ' Cleared first so the grid holds only this asset's transactions; the cost totals
            ' below are read from the grid, not from the file.
            fxgEventRecord.Rows.Clear()
            If System.IO.File.Exists(CommonDirectory & "\Transactions.txt") Then
                FileClose(1)
                FileOpen(1, (CommonDirectory & "\Transactions.txt"), OpenMode.Input)
                'Reads the file to check for matching ID.
                Do While Not EOF(1) = True
                    Input(1, strDate)
                    Input(1, strCategory)
                    Input(1, strDescript)
                    Input(1, sinAmount)
                    ' The fifth field of each transaction is the asset number it is linked to,
                    ' which cmdDeleteAsset_Click sets to 0 when that asset is removed.
                    Input(1, intAssetNum)
                    Input(1, intTransNum)
                    datConvertDate = CDate(strDate)
                    If intAssetNum = Val(lblIDNum.Text) Then
                        'If the transaction belongs to the current selection, it is added
                        'to the event record.
                        fxgEventRecord.Rows.Add()
                        fxgEventRecord.Item(0, (fxgEventRecord.Rows.Count - 1)).Value = intTransNum
                        ' Column 1 keeps the raw date string and column 3 the formatted amount,
                        ' and the totals loop converts both back, so these cells must stay
                        ' parseable as a date and a number.
                        fxgEventRecord.Item(1, (fxgEventRecord.Rows.Count - 1)).Value = strDate
                        fxgEventRecord.Item(2, (fxgEventRecord.Rows.Count - 1)).Value = strDescript
                        fxgEventRecord.Item(3, (fxgEventRecord.Rows.Count - 1)).Value = Format(sinAmount, "###,##0.00")
                        fxgEventRecord.Item(4, (fxgEventRecord.Rows.Count - 1)).Value = strCategory

                    End If
                Loop
                FileClose(1)
            End If

            sinTotalCost = 0
            sinAverage = 0
            sinTotalCostLastYr = 0

            ' DateDiff by month counts calendar month boundaries crossed and ignores the day:
            ' acquired on the 28th of one month and viewed on the 2nd of the next gives 1.
            intDateDiff = DateDiff(DateInterval.Month, datAquired.Value, Today)

            For intCounter = 0 To (fxgEventRecord.Rows.Count - 1)
                sinTotalCost = sinTotalCost + CSng(fxgEventRecord.Item(3, intCounter).Value)
                datConvertDate = fxgEventRecord.Item(1, intCounter).Value
                ' Counts transactions dated strictly after the same day one year ago, a rolling
                ' twelve months rather than a calendar year.
                If datConvertDate > Today.AddYears(-1) Then
                    sinTotalCostLastYr = sinTotalCostLastYr + CSng(fxgEventRecord.Item(3, intCounter).Value)
                End If
            Next

            ' A zero month count, which happens when the asset was acquired in the current
            ' calendar month, counts as one month, so the average is never Infinity or NaN.
            sinAverage = sinTotalCost / Math.Max(intDateDiff, 1)

            lblTotalCostSinceAqu.Text = Format(sinTotalCost, "$  ###,###,##0.00")
            lblAvgSinceAqu.Text = Format(sinAverage, "$  ###,###,##0.00")
            lblTotCostLastYr.Text = Format(sinTotalCostLastYr, "$  ###,###,##0.00")
            ' The last-year total is always divided by 12, even for an asset held less than a
            ' year.
            sinTotalCostLastYr = sinTotalCostLastYr / 12
            lblAvgCostLastYr.Text = Format(sinTotalCostLastYr, "$  ###,###,##0.00")

            ReDim sinAvgForecast(11)
            ReDim sinAvgByDateForecast(11)
            ReDim strMonths(11)
            ReDim sinAvgByDateActual(11)

            datConvertDate = (Today.Date)

            intDateDiff = 0


            ' Builds twelve labels ending with the current month: if today is in March, index 0 is
            ' the April eleven months back and index 11 is this March. Each label is the
            ' abbreviated month name, a space, and the year.
            For intCounter = 0 To 11
                datCalcDate = datConvertDate.AddMonths(-11 + intCounter)
                intMonth = Month(datCalcDate)
                strMonths(intCounter) = MonthName(intMonth, True) & " " & Year(datCalcDate)
            Next

            For intCounter = 0 To 11
                ' Months from acquisition to the first day of this chart month, plus one so the
                ' chart month itself counts: acquired in January and charting March gives 2 + 1 =
                ' 3. The "01-" prefix turns the label into a parseable first-of-month date.
                intDateDiff = DateDiff(DateInterval.Month, datAquired.Value, CDate("01-" & strMonths(intCounter)).Date) + 1
                For intCounter2 = 0 To (fxgEventRecord.RowCount - 1)
                    datConvertDate = fxgEventRecord.Item(1, intCounter2).Value
                    ' Adds only transactions dated within this calendar month; these monthly
                    ' totals feed the "Actual Cost" series.
                    If Month(datConvertDate) = Month(Today.AddMonths(-11 + intCounter)) And Year(datConvertDate) = Year(Today.AddMonths(-11 + intCounter)) Then
                        sinAvgForecast(intCounter) = sinAvgForecast(intCounter) + CSng(fxgEventRecord.Item(3, intCounter2).Value)
                    End If
                    'For Average Since Aquisition Values
                    If datConvertDate.Date < CDate("01-" & strMonths(intCounter)).Date.AddMonths(1) Then
                        sinAvgByDateActual(intCounter) = sinAvgByDateActual(intCounter) + CSng(fxgEventRecord.Item(3, intCounter2).Value)
                    End If
                Next
                ' This is the running average monthly cost since acquisition as it stood at the
                ' end of this chart month. Months before the acquisition month count as one month.
                sinAvgByDateForecast(intCounter) = sinAvgByDateActual(intCounter) / Math.Max(intDateDiff, 1)
            Next
            'Clears the graph data of existing values.
            chtAssetChart.Series("Actual Cost").Points.Clear()
            'Adds the new points.
            For intCounter = 0 To 11
                ' X values are the month labels, so the series plots twelve points in label order,
                ' oldest month first.
                chtAssetChart.Series("Actual Cost").Points.AddXY(strMonths(intCounter), sinAvgForecast(intCounter))
            Next
            ' Leaves no grid row highlighted after the reload.
            fxgEventRecord.ClearSelection()

            'Clears the graph data of existing values.
            chtAssetChart.Series("Average Cost Since Aquisition").Points.Clear()
            For intCounter = 0 To 11
                chtAssetChart.Series("Average Cost Since Aquisition").Points.AddXY(strMonths(intCounter), sinAvgByDateForecast(intCounter))
            Next
            fxgEventRecord.ClearSelection()

            tabAssetsInvestDebt.SelectTab(0)

        ElseIf Mid(lstAssets.Text, 4, 1) = "i" Then

            ' Investment records are four fields (ID, name, acquired date, note); values over time
            ' come from the separate per-investment history file instead.
            If System.IO.File.Exists(CommonDirectory & "\Investments.txt") Then
                FileClose(1)
                FileOpen(1, (CommonDirectory & "\Investments.txt"), OpenMode.Input)
                'Reads the file to check for matching ID.
                Do While Not EOF(1) = True
                    Input(1, intIDNum)
                    Input(1, strAssetName)
                    Input(1, strDateAquired)
                    Input(1, strNote)
                    If intIDNum = Val(Mid(lstAssets.Text, 1, 3)) Then
                        'If the ID matches the current selection, the data is populated into the 
                        'appropriate text boxes.
                        txtInvestName.Text = strAssetName
                        txtInvestNotes.Text = strNote
                        datInvestAquired.Value = CDate(strDateAquired).Date
                        lblInvestID.Text = intIDNum & "i"
                        Exit Do
                    End If
                Loop
                FileClose(1)
            End If

            'Populates the investment history and related graph
            If System.IO.File.Exists(CommonDirectory & "\Investments - " & lblInvestID.Text & ".txt") Then
                'Clears existing values from the flex grid.
                fxgInvestment.Rows.Clear()
                ' The history file name is built from lblInvestID, such as "Investments - 5i.txt"
                ' for ID 5.
                FileClose(1)
                'Opens the specified investment file for reading.
                FileOpen(1, (CommonDirectory & "\Investments - " & lblInvestID.Text & ".txt"), OpenMode.Input)
                'Adds values to the investment history.
                Do While Not EOF(1) = True
                    ' Each history record is a value followed by its date and becomes one grid
                    ' row.
                    Input(1, sinTotalVal)
                    Input(1, strDateOf)
                    fxgInvestment.Rows.Add()
                    ' The label uses the month number, not its name: Mid takes at most three
                    ' characters of "3" or "12", so March shows as "3-" followed by the year.
                    fxgInvestment.Item(0, fxgInvestment.RowCount - 1).Value = Mid(CDate(strDateOf).Month.ToString, 1, 3) & "-" & CDate(strDateOf).Year
                    fxgInvestment.Item(1, fxgInvestment.RowCount - 1).Value = Format(sinTotalVal, "###,##0.00")
                Loop
                FileClose(1)
                ' Sorted on column 0 before charting, so the chart points follow the grid's row
                ' order as it stands after this call.
                SortFlexGrid(fxgInvestment, 0)
                'Clears the graph data of existing values.
                chtInvestmentChart.Series("Investment Value").Points.Clear()
                'Adds the new points.
                For intInvestmentCounter = 0 To fxgInvestment.RowCount - 1
                    ' Both X and Y are taken from the grid cells, so the Y value is the formatted
                    ' text from column 1.
                    chtInvestmentChart.Series("Investment Value").Points.AddXY(fxgInvestment.Item(0, intInvestmentCounter).Value, fxgInvestment.Item(1, intInvestmentCounter).Value)
                Next
            Else
                ' With no history file, the grid and chart are emptied so the previous selection's
                ' history does not remain on screen.
                fxgInvestment.Rows.Clear()
                chtInvestmentChart.Series("Investment Value").Points.Clear()
            End If

            tabAssetsInvestDebt.SelectTab(1)

        ElseIf Mid(lstAssets.Text, 4, 1) = "L" Then

            If System.IO.File.Exists(CommonDirectory & "\Loans.txt") Then
                FileClose(1)
                FileOpen(1, (CommonDirectory & "\Loans.txt"), OpenMode.Input)
                'Reads the file to check for matching ID.
                Do While Not EOF(1) = True
                    ' Loan records use the same four-field layout as investment records.
                    Input(1, intIDNum)
                    Input(1, strAssetName)
                    Input(1, strDateAquired)
                    Input(1, strNote)
                    If intIDNum = Val(Mid(lstAssets.Text, 1, 3)) Then
                        'If the ID matches the current selection, the data is populated into the 
                        'appropriate text boxes.
                        txtLoanName.Text = strAssetName
                        txtLoanNotes.Text = strNote
                        datLoanAquired.Value = CDate(strDateAquired).Date
                        ' The "L" suffix also forms the history file name, such as "Loans -
                        ' 7L.txt" for ID 7.
                        lblLoanID.Text = intIDNum & "L"
                        Exit Do
                    End If
                Loop
                FileClose(1)
            End If

            'Populates the loan history and related graph
            If System.IO.File.Exists(CommonDirectory & "\Loans - " & lblLoanID.Text & ".txt") Then
                'Clears existing values from the flex grid.
                fxgLoan.Rows.Clear()
                FileClose(1)
                'Opens the specified loan file for reading.
                FileOpen(1, (CommonDirectory & "\Loans - " & lblLoanID.Text & ".txt"), OpenMode.Input)
                Do While Not EOF(1) = True
                    Input(1, sinTotalVal)
                    Input(1, strDateOf)
                    fxgLoan.Rows.Add()
                    ' Same month-number label as the investment grid, followed by the year.
                    fxgLoan.Item(0, fxgLoan.RowCount - 1).Value = Mid(CDate(strDateOf).Month.ToString, 1, 3) & "-" & CDate(strDateOf).Year
                    fxgLoan.Item(1, fxgLoan.RowCount - 1).Value = Format(sinTotalVal, "###,##0.00")
                Loop
                FileClose(1)
                SortFlexGrid(fxgLoan, 0)
                'Clears the graph data of existing values.
                chtLoanChart.Series("Amount Owing").Points.Clear()
                'Adds the new points.
                For intLoanCounter = 0 To fxgLoan.RowCount - 1
                    chtLoanChart.Series("Amount Owing").Points.AddXY(fxgLoan.Item(0, intLoanCounter).Value, fxgLoan.Item(1, intLoanCounter).Value)
                Next
            Else
                fxgLoan.Rows.Clear()
                ' With no loan history file, the grid and chart are emptied rather than left
                ' showing the previous loan.
                chtLoanChart.Series("Amount Owing").Points.Clear()
            End If

            tabAssetsInvestDebt.SelectTab(2)

        End If

    End Sub


    ''' <summary>
    ''' Works on the asset in lblIDNum, which the selection handler sets only for asset entries.
    ''' After confirmation it rewrites Assets.txt without that ID, unlinks its transactions, and
    ''' removes its entries from the list.
    ''' </summary>
    Private Sub cmdDeleteAsset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteAsset.Click

        Dim intMsgBoxResult As Integer

        intMsgBoxResult = MsgBox("Are you sure you want to delete this Asset?  This cannot be undone.", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Delete Asset")
        If intMsgBoxResult = MsgBoxResult.Ok Then
            'This removes the selected asset from the Asset file.
            If System.IO.File.Exists(CommonDirectory & "\Assets.txt") Then
                ' Both numbers are released first because this method reads through 1 and writes
                ' through 2.
                FileClose(1, 2)
                FileOpen(1, (CommonDirectory & "\Assets.txt"), OpenMode.Input)
                FileOpen(2, (CommonDirectory & "\Assets - Buf.txt"), OpenMode.Append)
                'Reads the file to check for matching ID.
                Do While Not EOF(1) = True
                    Input(1, intIDNum)
                    Input(1, strAssetName)
                    Input(1, sinEstVal)
                    Input(1, sinDebt)
                    Input(1, strDate)
                    Input(1, strNote)
                    ' Every record with a different ID is copied unchanged; each record with the
                    ' deleted ID is dropped.
                    If Not intIDNum = Val(lblIDNum.Text) Then
                        WriteLine(2, intIDNum, strAssetName, sinEstVal, sinDebt, strDate, strNote)
                    End If
                Loop
                FileClose(1, 2)
                ' The original is deleted, the buffer copied over it, and the buffer then deleted,
                ' leaving only the new Assets.txt.
                Kill(CommonDirectory & "\Assets.txt")
                FileCopy(CommonDirectory & "\Assets - Buf.txt", CommonDirectory & "\Assets.txt")
                Kill(CommonDirectory & "\Assets - Buf.txt")

                'This will disassociate any transactions that are associated to that Asset.
                If System.IO.File.Exists(CommonDirectory & "\Transactions.txt") Then
                    FileClose(1, 2)
                    FileOpen(1, (CommonDirectory & "\Transactions.txt"), OpenMode.Input)
                    FileOpen(2, (CommonDirectory & "\Transactions - Buf.txt"), OpenMode.Append)
                    'Reads the file to check for matching ID.
                    Do While Not EOF(1) = True
                        Input(1, strDate)
                        Input(1, strCategory)
                        Input(1, strDescript)
                        Input(1, sinAmount)
                        Input(1, intAssetNum)
                        Input(1, intTransNum)
                        datConvertDate = CDate(strDate)
                        ' Matching transactions are kept but relinked to asset 0; all others are
                        ' written back unchanged.
                        If intAssetNum = Val(lblIDNum.Text) Then
                            intAssetNum = 0
                        End If
                        WriteLine(2, strDate, strCategory, strDescript, sinAmount, intAssetNum, intTransNum)
                    Loop
                    FileClose(1, 2)
                    Kill(CommonDirectory & "\Transactions.txt")
                    ' RenameFile takes only the new name, not a path, so the buffer is renamed in
                    ' place within CommonDirectory.
                    My.Computer.FileSystem.RenameFile(CommonDirectory & "\Transactions - Buf.txt", "Transactions.txt")

                End If

                ' The transactions form is refreshed only while it is showing, since the asset
                ' links it lists have just changed.
                If frmTransactions.Visible = True Then
                    UpdateTransactions()
                End If

                ' Walks backwards so removing an item does not shift the indexes still to be
                ' checked; an item matches when its text starts with the ID label followed by " -
                ' ".
                For intCounter As Integer = lstAssets.Items.Count - 1 To 0 Step -1
                    If lstAssets.Items(intCounter).ToString.StartsWith(lblIDNum.Text & " - ") Then lstAssets.Items.RemoveAt(intCounter)
                Next
                ' Runs only after both files and the list have been updated.
                TotalAssetsDebt()
            End If
        End If

    End Sub
End Class
