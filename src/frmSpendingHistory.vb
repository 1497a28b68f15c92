''' <summary>
''' Reporting window with four tabs, each a grid with a chart drawn from the grid's values. All data
''' is read from text files in CommonDirectory.
''' </summary>
Public Class frmSpendingHistory
    Dim intCnt As Integer
    ''' <summary>
    ''' Fills the category list from the budget's category file and then from the savings accounts.
    ''' It sets the total spending range to the whole current month, and the picker ValueChanged
    ''' handlers redraw that chart as each value is assigned.
    ''' </summary>
    Private Sub frmSpendingHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strFirstOfMonth As String
        Dim sinAmountIn, sinSavBalance As Single
        Dim strName, strStartDate, strDateLastDeposit As String
        If Me.MdiParent Is frmMain Then Exit Sub 'Mono loads the form again once it has its MDI parent
        MdiParent = frmMain
        'add categories to lists 
        cmbCategory2.Items.Add("All Categories")
        'pull categories from budget file - totals tab
        If System.IO.File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt") = True Then
            ' File number 1 is shared by every reader in the program, so it is closed first to
            ' keep a reader that left it open from making FileOpen fail.
            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt", OpenMode.Input)
            'loop through categories
            Do While Not EOF(1)
                Input(1, strCategory)
                cmbCategory2.Items.Add(strCategory)
                'next item
            Loop
            FileClose(1)
        End If
        'pull categories in savings account file
        strName = ""
        strStartDate = ""
        strDateLastDeposit = ""
        'see if file exists - if so bring up
        If System.IO.File.Exists(CommonDirectory & "\SavingsAccounts.txt") = True Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)
            'loop through savings accounts
            Do While Not EOF(1)
                ' Savings records have five fields, and all are read so the file stays aligned,
                ' although only the name is used.
                Input(1, strName)
                Input(1, strStartDate)
                Input(1, sinAmountIn)
                Input(1, sinSavBalance)
                Input(1, strDateLastDeposit)
                cmbCategory2.Items.Add(strName)
                'next item
            Loop
            FileClose(1)
        End If
        'set graph dates to previous year data 
        'start
        strFirstOfMonth = "01" & "-" & MonthName(DateAndTime.Month(Today), False) & "-" & Year(Today)
        'convert to date data type
        datConvertDate = CDate(strFirstOfMonth)
        'set start date
        datStart.Value = datConvertDate
        'end
        datConvertDate = CDate(strFirstOfMonth).AddMonths(1)   'datStart's ValueChanged reuses datConvertDate
        ' The first of next month minus one day is the last day of the current month, so a 30-day
        ' month ends on the 30th.
        datConvertDate = datConvertDate.AddDays(-1)
        datEnd.Value = datConvertDate
    End Sub

    ''' <summary>
    ''' Rebuilds the total spending grid and chart. Rows are budget categories (orange) followed by
    ''' savings account names (green). Column 2 sums non-Income transactions dated from datStart to
    ''' datEnd, and column 1 holds the budget for each row's group scaled to the range.
    ''' </summary>
    Private Sub GraphTotalSpending()
        Dim lngDays As Long
        Dim sinAmountIn, sinSavBalance As Single
        Dim strName, strStartDate, strDateLastDeposit As String
        'clear out all rows of grid
        fxgTotSpending.Rows.Clear()
        'pull categories from budget file - totals tab
        If System.IO.File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt") = True Then
            'close the file number 1 if open
            FileClose(1)
            'open file
            FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt", OpenMode.Input)
            'give counter a value of 0
            intCnt = 0
            'loop through categories
            Do While Not EOF(1)
                'get category from budget file
                Input(1, strCategory)
                'add category header to the new row
                fxgTotSpending.Rows.Add(strCategory)
                'color the category cell of the newly added row
                fxgTotSpending.Item(0, fxgTotSpending.RowCount - 1).Style.BackColor = Color.FromArgb(255, 192, 128)
                'set counter to next row
                intCnt = intCnt + 1
            Loop
            FileClose(1)
        End If
        'pull categories from savings account file
        strName = ""
        strStartDate = ""
        strDateLastDeposit = ""
        'see if file exists - if so bring up
        If System.IO.File.Exists(CommonDirectory & "\SavingsAccounts.txt") = True Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)
            'set counter to next row
            intCnt = intCnt + 1
            'loop through savings accounts
            Do While Not EOF(1)
                'get name of accounts
                Input(1, strName)
                Input(1, strStartDate)
                Input(1, sinAmountIn)
                Input(1, sinSavBalance)
                Input(1, strDateLastDeposit)
                'add to histogram
                fxgTotSpending.Rows.Add(strName)
                'color the category cell of the newly added row
                fxgTotSpending.Item(0, fxgTotSpending.RowCount - 1).Style.BackColor = Color.LightGreen
                'set counter to next row
                intCnt = intCnt + 1
                'next item
            Loop
            FileClose(1)
        End If
        'populate the histogram with the spending from the transactions file for the selected categories for the selected time period
        If System.IO.File.Exists(CommonDirectory & "\" & "Transactions.txt") = True Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & "Transactions.txt", OpenMode.Input)
            'loop through all transactions
            Do While Not EOF(1)
                'get a records  
                Input(1, strDate)
                ' Transaction records have six fields in this fixed order, and all must be read
                ' even when unused so the next record stays aligned.
                Input(1, strCategory)
                Input(1, strDescript)
                Input(1, sinAmount)
                Input(1, intAssetNum)
                Input(1, intTransNum)
                'convert date data type to date
                datConvertDate = CDate(strDate)
                'see if the date of the record is in the time period selected
                If datConvertDate >= datStart.Value And datConvertDate <= datEnd.Value And strCategory <> "Income" Then
                    'increment through the rows of the spending history grid
                    For i = 0 To fxgTotSpending.RowCount - 1
                        'see if the category of the transaction record is equal with the category of the row
                        If (fxgTotSpending.Item(0, i).Value = strCategory) Then
                            'if the record is in the budget grid then add in the amount spent
                            fxgTotSpending.Item(2, i).Value = Format(Val(fxgTotSpending.Item(2, i).Value) + sinAmount, "#0.00")
                            ' Only the first row with the transaction's category gets the amount.
                            ' A savings account sharing a name with a budget category therefore
                            ' never gets that spending.
                            Exit For
                            'next row in grid
                        End If
                        'next transaction
                    Next
                End If
                'next budget record
            Loop
            FileClose(1)
        End If
        'populate the histogram with the budget from the budget file for the selected categories for the selected time period
        If System.IO.File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt") = True Then
            'loop through grid
            For j = 0 To fxgTotSpending.RowCount - 1
                ' The budget file is reopened and scanned in full once for every grid row, because
                ' each row keeps only the lines whose group field (the fifth field, not the
                ' category) equals that row's name.
                FileClose(1)
                FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt", OpenMode.Input)
                Do While Not EOF(1)
                    'get a records 
                    Input(1, strCategory)
                    Input(1, sinAmount)
                    Input(1, booExpTypeFixed)
                    Input(1, sinExpPercent)
                    Input(1, strGroup)
                    'check if the current budget record category equals the category for the selected row in the grid
                    If strGroup = fxgTotSpending.Item(0, j).Value Then
                        fxgTotSpending.Item(1, j).Value = Format(Val(fxgTotSpending.Item(1, j).Value) + sinAmount, "#0.00")
                        'check if savings
                    ElseIf strGroup = "SAVINGS" Then
                        'not supported yet
                    End If
                Loop

                'calculate the average monthly amount budgeted for the selected time period
                'calculate difference in number of days
                lngDays = datEnd.Value.Subtract(datStart.Value).Days
                'calculate and show new avg budget amount
                If fxgTotSpending.Item(1, j).Value <> "" Then
                    ' Scales the monthly budget to the chosen range as amount / 30 * whole days
                    ' between the two pickers. The end day itself is not counted, so a 600.00
                    ' budget over the 1st to the 15th gives 14 days, or 280.00, and the 1st to the
                    ' 31st gives the full 600.00. An end date before the start date gives a
                    ' negative budget. Rows with no matching budget line stay blank and are not
                    ' scaled.
                    fxgTotSpending.Item(1, j).Value = Format((Val(fxgTotSpending.Item(1, j).Value) / 30) * lngDays, "#0.00")
                End If
                FileClose(1)
            Next

        End If
        'clear the existing budget data
        chtTotSpending.Series("Budget").Points.Clear()
        'loop through grid
        For i = 0 To fxgTotSpending.RowCount - 1
            'add data to graph for selected
            chtTotSpending.Series("Budget").Points.AddXY(fxgTotSpending.Item(0, i).Value, fxgTotSpending.Item(1, i).Value)
        Next
        'clear the existing spending data
        Me.chtTotSpending.Series("Spending").Points.Clear()
        'loop through grid
        For i = 0 To fxgTotSpending.RowCount - 1
            'add data to graph for selected
            Me.chtTotSpending.Series("Spending").Points.AddXY(fxgTotSpending.Item(0, i).Value, fxgTotSpending.Item(2, i).Value)
        Next
        'clear selection on grid
        fxgTotSpending.ClearSelection()
    End Sub

    ''' <summary>
    ''' Builds twelve monthly rows ending with the month of datStart2. It sums transactions that
    ''' match the chosen category, or all non-Income ones for "All Categories". An empty keyword
    ''' matches every description; otherwise the keyword must appear anywhere in the description,
    ''' ignoring case.
    ''' </summary>
    Private Sub cmdGraph2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGraph2.Click
        Dim datDate2 As Date
        Dim intMonth1 As Integer
        Dim strMonthAbbr As String
        Dim intYear As Integer
        Dim sinBudget As Single
        'set the current spending grid contents to nothing for replacement
        fxgCategorySpending.Rows.Clear()
        'calculate the history for the last year to the end date selected by the user
        'set month ending
        datConvertDate = datStart2.Value
        'generate initall month rows    
        'create the last 12 month ending rows
        For i = 0 To 11
            'add month cnt to date counter
            datDate2 = datConvertDate.AddMonths(-11 + i)
            ' Row 0 is 11 months before the selected month and row 11 is the selected month, so
            ' the grid runs oldest to newest.
            intMonth1 = datDate2.Month
            'generate new row
            fxgCategorySpending.Rows.Add()
            'set date in grid
            fxgCategorySpending.Item(0, i).Value = MonthName(intMonth1, True) & " " & datDate2.Year
            'next
        Next
        'read transactions file
        If System.IO.File.Exists(CommonDirectory & "\" & "Transactions.txt") = True Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & "Transactions.txt", OpenMode.Input)
            'loop through all transactions
            Do While Not EOF(1)
                'get a records  
                Input(1, strDate)
                Input(1, strCategory)
                Input(1, strDescript)
                Input(1, sinAmount)
                Input(1, intAssetNum)
                Input(1, intTransNum)
                'convert date data type to date
                datConvertDate = CDate(strDate)
                'make sure is not income because income isn't on the spending history grid; it is covered on the income spending page
                'see if the category of the transaction record is equal with the category or all categories are selected
                If strCategory = cmbCategory2.Text Or (cmbCategory2.Text = "All Categories" And strCategory <> "Income") Then
                    'compare the keyword entered to the transaction descriptions for a match
                    If txtKeyword.Text = "" Or UCase(strDescript).Contains(UCase(txtKeyword.Text)) Then
                        ' Month matching relies on the row label being "<abbreviated month>
                        ' <year>". It compares characters 1 to 3 with the abbreviation and reads
                        ' the year from character 5 on. An abbreviation of any other length
                        ' matches no row.
                        strMonthAbbr = (MonthName(datConvertDate.Month, True))
                        intYear = datConvertDate.Year
                        'increment through the rows of the spending history grid
                        For i = 0 To fxgCategorySpending.RowCount - 1
                            'compare the month abbreviation and the year with grid column 0
                            If strMonthAbbr = Mid(fxgCategorySpending.Item(0, i).Value, 1, 3) And intYear = Val(Mid(fxgCategorySpending.Item(0, i).Value, 5)) Then
                                'if the record is in the budget grid then add in the amount spent
                                fxgCategorySpending.Item(2, i).Value = Format(Val(fxgCategorySpending.Item(2, i).Value) + sinAmount, "#0.00")
                            ElseIf Val(fxgCategorySpending.Item(2, i).Value) = 0 Then
                                ' Once any transaction passes the filters, rows with no amount yet
                                ' show 0 instead of blank. If none passes, the spending column
                                ' stays blank.
                                fxgCategorySpending.Item(2, i).Value = "0"
                            End If
                        Next
                    End If
                End If
                'next budget record
            Loop
            FileClose(1)
            'load the budgeted amount from the specific budget amount for all time periods 
            If System.IO.File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt") = True Then
                FileClose(1)
                FileOpen(1, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt", OpenMode.Input)
                'loop through budget file
                sinBudget = 0
                'get a records 
                Do While Not EOF(1)
                    Input(1, strCategory)
                    Input(1, sinAmount)
                    Input(1, booExpTypeFixed)
                    Input(1, sinExpPercent)
                    Input(1, strGroup)
                    'check if the selected category equals the category for the record in the fixed budget file 
                    If strGroup = cmbCategory2.Text Then
                        ' Only budget lines whose group equals the combo text count, so "All
                        ' Categories" adds a line only if a group has that exact name.
                        sinBudget = sinBudget + sinAmount
                    End If
                Loop
                'update the budget amount in all rows
                'loop through grid
                For i = 0 To fxgCategorySpending.RowCount - 1
                    ' The same budget total is written to all twelve months. It comes from the
                    ' budget in My.Settings.BudgetInUse, not a per-month budget.
                    fxgCategorySpending.Item(1, i).Value = Format(sinBudget, "#0.00")
                Next
                FileClose(1)
            End If

        End If
        'now display data remove all data in graph
        chtCatSpending.Series("Budget").Points.Clear()
        'loop through grid
        For i = 0 To fxgCategorySpending.RowCount - 1
            'add data to graph for selected
            chtCatSpending.Series("Budget").Points.AddXY(fxgCategorySpending.Item(0, i).Value, fxgCategorySpending.Item(1, i).Value)
        Next
        'now display data remove all data in graph
        Me.chtCatSpending.Series("Spending").Points.Clear()
        'loop through grid
        For i = 0 To fxgCategorySpending.RowCount - 1
            'add data to graph for selected
            Me.chtCatSpending.Series("Spending").Points.AddXY(fxgCategorySpending.Item(0, i).Value, fxgCategorySpending.Item(2, i).Value)

        Next
        'clear selection on grid
        fxgCategorySpending.ClearSelection()
    End Sub

    ''' <summary>
    ''' All sizes are fixed pixel margins taken from the form's size. Any exception ends the block
    ''' silently, so assignments after the failing one are skipped for that resize.
    ''' </summary>
    Private Sub frmSpendingHistory_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        'resize the tab control which determines all the other items
        Try
            ' The tab control is sized first because the title label width is copied from it.
            tabCharts.Height = Me.Height - 70
            tabCharts.Width = Me.Width - 25
            'resize the title label
            lblTitle.Width = tabCharts.Width
            'resize the graphs
            'spending graph
            chtTotSpending.Height = Me.Height - 115
            chtTotSpending.Width = Me.Width - 320
            fxgTotSpending.Height = Me.Height - 200
            'category spending
            chtCatSpending.Height = Me.Height - 115
            fxgCategorySpending.Height = Me.Height - 238
            'resize the width of the chart - without histogram
            chtCatSpending.Width = Me.Width - 215
            'income spending
            chtIncome.Height = Me.Height - 115
            fxgIncome.Height = Me.Height - 170
            'resize the width of the chart - without histogram
            chtIncome.Width = Me.Width - 210
            'resize graph
            chtBalance.Height = Me.Height - 115
            chtBalance.Width = Me.Width - 190
            fxgBalance.Height = Me.Height - 260
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds twelve monthly rows ending with the month of datStart4 and sums only "Income"
    ''' transactions into the Actual column. Months without income stay blank rather than 0.
    ''' </summary>
    Private Sub cmdGraph4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGraph4.Click
        Dim datDate2 As Date
        Dim intMonth1 As Integer
        Dim sinBudget As Single
        Dim strMonthAbbr As String
        Dim intYear As Integer
        'set the current spending grid contents to nothing for replacement
        fxgIncome.Rows.Clear()
        'calculate the history for the last year to the end date selected by the user
        'set month ending
        datConvertDate = datStart4.Value
        'generate initall month rows    
        'create the last 12 month ending rows
        For i = 0 To 11
            'add month cnt to date counter
            datDate2 = datConvertDate.AddMonths(-11 + i)
            intMonth1 = datDate2.Month
            'generate new row
            fxgIncome.Rows.Add()
            'set date in grid
            fxgIncome.Item(0, i).Value = MonthName(intMonth1, True) & " " & datDate2.Year
            'next
        Next
        'read transactions file
        If System.IO.File.Exists(CommonDirectory & "\" & "Transactions.txt") = True Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & "Transactions.txt", OpenMode.Input)
            'loop through all transactions
            Do While Not EOF(1)
                'get a records  
                Input(1, strDate)
                Input(1, strCategory)
                Input(1, strDescript)
                Input(1, sinAmount)
                Input(1, intAssetNum)
                Input(1, intTransNum)
                'convert date data type to date
                datConvertDate = CDate(strDate)
                'see if the category is income
                If strCategory = "Income" Then
                    strMonthAbbr = (MonthName(datConvertDate.Month, True))
                    intYear = datConvertDate.Year
                    'increment through the rows of the income grid
                    For i = 0 To fxgIncome.RowCount - 1
                        'compare the month abbreviation and the year with grid column 0
                        If strMonthAbbr = Mid(fxgIncome.Item(0, i).Value, 1, 3) And intYear = Val(Mid(fxgIncome.Item(0, i).Value, 5)) Then
                            'add in the amount received
                            fxgIncome.Item(2, i).Value = Format(Val(fxgIncome.Item(2, i).Value) + sinAmount, "#0.00")
                        End If
                        'next row in grid
                    Next
                End If
                'next budget record
            Loop
            FileClose(1)
        End If
        'loop the through the months up to and including the selected month to calc budget value
        sinBudget = 0
        ' Only the row for today's month uses the live _Inc.txt budget. Every other row, including
        ' future months, looks for a file named with the month (not zero-padded) followed by the
        ' year, and shows 0.00 when that file is missing.
        For i = 0 To fxgIncome.Rows.Count - 1
            'set budget amt back to 0
            sinBudget = 0
            'get the first day of the month being evaluated
            datConvertDate = CDate("01-" & fxgIncome.Item(0, i).Value)
            'see if month being evaluated is the current month
            If datConvertDate.Month = Today.Month And datConvertDate.Year = Today.Year Then
                'see if month has a budget
                If System.IO.File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc.txt") = True Then
                    'read budget file
                    FileClose(1)
                    'open exist file for read access
                    FileOpen(1, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc.txt", OpenMode.Input)
                    'get a records 
                    Do While Not EOF(1)
                        ' Income budget records have two fields, a category and an amount, and all
                        ' amounts are summed regardless of category.
                        Input(1, strCategory)
                        Input(1, sinAmount)
                        sinBudget = sinBudget + sinAmount
                    Loop
                    FileClose(1)
                    'add in the budget amt
                    fxgIncome.Item(1, i).Value = Format(sinBudget, "#0.00")
                Else
                    'zero out budget amt
                    fxgIncome.Item(1, i).Value = "0.00"
                End If
            Else
                'look for historical budget for the specified ending month of the time row in the grid
                If System.IO.File.Exists(CommonDirectory & "\" & "HistoricalBudgets" & "\" & "Historical Budget_" & datConvertDate.Month & datConvertDate.Year & "_Inc.txt") = True Then
                    'read budget file
                    FileClose(1)
                    'open exist file for read access
                    FileOpen(1, CommonDirectory & "\" & "HistoricalBudgets" & "\" & "Historical Budget_" & datConvertDate.Month & datConvertDate.Year & "_Inc.txt", OpenMode.Input)
                    'get a records 
                    Do While Not EOF(1)
                        Input(1, strCategory)
                        Input(1, sinAmount)
                        sinBudget = sinBudget + sinAmount
                    Loop
                    FileClose(1)
                    'add in the budget amt
                    fxgIncome.Item(1, i).Value = Format(sinBudget, "#0.00")
                Else
                    'zero out budget amt
                    fxgIncome.Item(1, i).Value = "0.00"
                End If
            End If
        Next

        'clear the existing budget data
        chtIncome.Series("Budget").Points.Clear()
        'loop through grid
        For i = 0 To fxgIncome.RowCount - 1
            'add data to graph for selected
            chtIncome.Series("Budget").Points.AddXY(fxgIncome.Item(0, i).Value, fxgIncome.Item(1, i).Value)
        Next
        'clear the existing actual data
        chtIncome.Series("Actual").Points.Clear()
        'loop through grid
        For i = 0 To fxgIncome.RowCount - 1
            'add data to graph for selected
            chtIncome.Series("Actual").Points.AddXY(fxgIncome.Item(0, i).Value, fxgIncome.Item(2, i).Value)
        Next
        'clear selection on grid
        fxgIncome.ClearSelection()
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when this option is unchecked, so switching to another period runs
    ''' a full extra recalculation.
    ''' </summary>
    Private Sub optLastYear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLastYear.CheckedChanged
        LastYearTrend()
    End Sub

    Private Sub optLastMonth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLastMonth.CheckedChanged
        LastMonthTrend()
    End Sub

    ''' <summary>
    ''' Redraws for whichever period is checked. The 12 month trend is used when neither other
    ''' option is checked, including when none is.
    ''' </summary>
    Private Sub datEnding_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datEnding.ValueChanged
        If optLastMonth.Checked = True Then
            'show last month balance chart
            LastMonthTrend()
        ElseIf optLast90.Checked = True Then
            'show last 90 days balance chart
            Last90Trend()
        Else
            'graph last year
            LastYearTrend()
        End If
    End Sub

    ''' <summary>
    ''' Works backward from today's total. It starts each row from sinBalance, as set by
    ''' CalcBalanceMainScreen, and backs out every transaction dated after the row's month end:
    ''' income is subtracted and anything else is added back. For example, a 1000.00 balance with
    ''' 200.00 income and 50.00 spending after the month end gives 850.00. Transactions.txt is
    ''' rescanned once per row.
    ''' </summary>
    Private Sub LastYearTrend()
        Dim datTemp, datDate2 As Date
        Dim intMonth1 As Integer
        Dim sinRowBalance As Single
        'set the current balance grid contents to nothing for replacement
        fxgBalance.Rows.Clear()
        'calculate the history for the prior year to the end date selected by the user
        'the left column to be populated will be each month up to the ending month
        'reset the column 1 header to month end
        datConvertDate = datEnding.Value
        ' Both balance views share this column, so each one resets the header text.
        fxgBalance.Columns.Item(1).HeaderText = "Month End Balance"
        For i = 0 To 11
            'add month cnt to date counter
            datDate2 = datConvertDate.AddMonths(-11 + i)
            intMonth1 = datDate2.Month
            'generate new row
            fxgBalance.Rows.Add()
            'set date in grid
            fxgBalance.Item(0, i).Value = MonthName(intMonth1, True) & " " & datDate2.Year
            'next
        Next
        'call the main module balance procedure to calculate the beginning balance for all accounts on the budget screen
        Call CalcBalanceMainScreen()
        'set balance amt back to 0
        sinRowBalance = 0
        'loop through every row on grid entering balance amt
        For i = 0 To fxgBalance.RowCount - 1
            'get the starting balance from the main screen
            sinRowBalance = sinBalance
            'reset the date to each of the row month end dates
            datConvertDate = CDate("01-" & fxgBalance.Item(0, i).Value)
            'add a month to the date
            datConvertDate = datConvertDate.AddMonths(1)
            'subtract 1 day to arrive at the ending date of the selected month
            datConvertDate = datConvertDate.AddDays(-1)
            ' Without Transactions.txt the balance column is left blank and the chart gets blank
            ' values.
            If System.IO.File.Exists(CommonDirectory & "\" & "Transactions.txt") = True Then
                FileClose(1)
                FileOpen(1, CommonDirectory & "\" & "Transactions.txt", OpenMode.Input)
                'loop through all transactions
                'need to go through the file each time
                Do While Not EOF(1)
                    'get a records 
                    Input(1, strDate)
                    Input(1, strCategory)
                    Input(1, strDescript)
                    Input(1, sinAmount)
                    Input(1, intAssetNum)
                    Input(1, intTransNum)
                    'convert date data type to date
                    datTemp = CDate(strDate)
                    'back out transactions after the row date
                    If datTemp > datConvertDate Then
                        'check if income
                        If strCategory = "Income" Then
                            sinRowBalance = sinRowBalance - sinAmount
                        Else
                            sinRowBalance = sinRowBalance + sinAmount
                        End If
                    End If
                Loop
                FileClose(1)
                fxgBalance.Item(1, i).Value = Format(sinRowBalance, "#0.00")
            End If
        Next
        'clear the existing balance data
        chtBalance.Series("Balance").Points.Clear()
        'update graph with balance data
        'loop through grid
        For i = 0 To fxgBalance.RowCount - 1
            'add data to graph for selected
            chtBalance.Series("Balance").Points.AddXY(fxgBalance.Item(0, i).Value, fxgBalance.Item(1, i).Value)
        Next
    End Sub

    ''' <summary>
    ''' Same backward calculation as LastYearTrend, with one row per day over 30 days. Transactions
    ''' dated on a row's own day are not backed out, so each value is the balance at the end of that
    ''' day.
    ''' </summary>
    Private Sub LastMonthTrend()
        Dim datTemp As Date
        Dim sinRowBalance As Single
        'set the current balance grid contents to nothing for replacement
        fxgBalance.Rows.Clear()
        'calculate the history for the last 30 days to the end date selected by the user
        'reset the column 1 header to day end
        datConvertDate = datEnding.Value
        fxgBalance.Columns.Item(1).HeaderText = "Day End Balance"
        ' Row 0 is 29 days before the ending date and row 29 is the ending date itself.
        For i = 0 To 29
            fxgBalance.Rows.Add()
            ' The row date is read back from this label by CDate below, so this format and the
            ' parse must stay in agreement.
            fxgBalance.Item(0, i).Value = Format(datConvertDate.AddDays(-29 + i), "dd-MMM-yy")
        Next
        'call the main module balance procedure to calculate the beginning balance for all accounts on the budget screen
        Call CalcBalanceMainScreen()
        'set balance amt back to 0
        sinRowBalance = 0
        'loop through every row on grid entering balance amt
        For i = 0 To fxgBalance.RowCount - 1
            'get the starting balance from the main screen
            sinRowBalance = sinBalance
            'reset the date to each of the row dates
            datConvertDate = CDate(fxgBalance.Item(0, i).Value)
            If System.IO.File.Exists(CommonDirectory & "\" & "Transactions.txt") = True Then
                FileClose(1)
                FileOpen(1, CommonDirectory & "\" & "Transactions.txt", OpenMode.Input)
                'loop through all transactions
                'need to go through the file each time
                Do While Not EOF(1)
                    'get a records 
                    Input(1, strDate)
                    Input(1, strCategory)
                    Input(1, strDescript)
                    Input(1, sinAmount)
                    Input(1, intAssetNum)
                    Input(1, intTransNum)
                    'convert date data type to date
                    datTemp = CDate(strDate)
                    'back out transactions after the row date
                    If datTemp > datConvertDate Then
                        'check if income
                        If strCategory = "Income" Then
                            sinRowBalance = sinRowBalance - sinAmount
                        Else
                            sinRowBalance = sinRowBalance + sinAmount
                        End If
                    End If
                Loop
                FileClose(1)
                ' Formatted text goes in the grid, and the chart reads its Y values from this same
                ' text.
                fxgBalance.Item(1, i).Value = Format(sinRowBalance, "#0.00")
            End If
        Next
        'clear the existing balance data
        chtBalance.Series("Balance").Points.Clear()
        'update graph with balance data
        'loop through grid
        For i = 0 To fxgBalance.RowCount - 1
            'add data to graph for selected
            chtBalance.Series("Balance").Points.AddXY(fxgBalance.Item(0, i).Value, fxgBalance.Item(1, i).Value)
        Next
        'clear selection on grid
        fxgBalance.ClearSelection()
    End Sub

    Private Sub Last90Trend()
        Dim datTemp As Date
        Dim sinRowBalance As Single
        'set the current balance grid contents to nothing for replacement
        fxgBalance.Rows.Clear()
        'calculate the history for the last 90 days to the end date selected by the user
        'reset the column 1 header to day end
        datConvertDate = datEnding.Value
        fxgBalance.Columns.Item(1).HeaderText = "Day End Balance"
        ' 45 rows two days apart. Row 0 is 88 days before the ending date and row 44 is the ending
        ' date, so 89 days are covered.
        For i = 0 To 44
            fxgBalance.Rows.Add()
            fxgBalance.Item(0, i).Value = Format(datConvertDate.AddDays(-88 + i * 2), "dd-MMM-yy")
        Next
        'call the main module balance procedure to calculate the beginning balance for all accounts on the budget screen
        Call CalcBalanceMainScreen()
        'set balance amt back to 0
        sinRowBalance = 0
        'loop through every row on grid entering balance amt
        For i = 0 To fxgBalance.RowCount - 1
            'get the starting balance from the main screen
            sinRowBalance = sinBalance
            'reset the date to each of the row dates
            datConvertDate = CDate(fxgBalance.Item(0, i).Value)
            If System.IO.File.Exists(CommonDirectory & "\" & "Transactions.txt") = True Then
                FileClose(1)
                FileOpen(1, CommonDirectory & "\" & "Transactions.txt", OpenMode.Input)
                'loop through all transactions
                'need to go through the file each time
                Do While Not EOF(1)
                    'get a records 
                    Input(1, strDate)
                    Input(1, strCategory)
                    Input(1, strDescript)
                    Input(1, sinAmount)
                    Input(1, intAssetNum)
                    Input(1, intTransNum)
                    'convert date data type to date
                    datTemp = CDate(strDate)
                    'back out transactions after the row date
                    If datTemp > datConvertDate Then
                        'check if income
                        If strCategory = "Income" Then
                            sinRowBalance = sinRowBalance - sinAmount
                        Else
                            sinRowBalance = sinRowBalance + sinAmount
                        End If
                    End If
                Loop
                FileClose(1)
                fxgBalance.Item(1, i).Value = Format(sinRowBalance, "#0.00")
            End If
        Next
        'clear the existing balance data
        chtBalance.Series("Balance").Points.Clear()
        'update graph with balance data
        'loop through grid
        For i = 0 To fxgBalance.RowCount - 1
            'add data to graph for selected
            chtBalance.Series("Balance").Points.AddXY(fxgBalance.Item(0, i).Value, fxgBalance.Item(1, i).Value)
        Next
        'clear selection on grid
        fxgBalance.ClearSelection()
    End Sub

    ''' <summary>
    ''' Every change to either picker rebuilds the whole grid and chart, including the assignments
    ''' made during Load.
    ''' </summary>
    Private Sub datEnd_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datEnd.ValueChanged
        'redraw graph
        GraphTotalSpending()
    End Sub

    Private Sub datStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datStart.ValueChanged
        'redraw graph
        GraphTotalSpending()
    End Sub

    ''' <summary>
    ''' Clicking toggles the chart between filling its tab page, covering the grid and pickers, and
    ''' its normal docking.
    ''' </summary>
    Private Sub chtTotSpending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chtTotSpending.Click
        'if size none then set size to fill
        If chtTotSpending.Dock = DockStyle.None Then
            'set size to fill
            chtTotSpending.Dock = DockStyle.Fill
        Else
            'set size to none
            chtTotSpending.Dock = DockStyle.None
        End If
    End Sub

    Private Sub chtCatSpending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chtCatSpending.Click
        'if size none then set size to fill
        If chtCatSpending.Dock = DockStyle.None Then
            'set size to fill
            chtCatSpending.Dock = DockStyle.Fill
        Else
            'set size to none
            chtCatSpending.Dock = DockStyle.None
        End If
    End Sub

    Private Sub chtIncome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chtIncome.Click
        'if size none then set size to fill
        If chtIncome.Dock = DockStyle.None Then
            'set size to fill
            chtIncome.Dock = DockStyle.Fill
        Else
            'set size to none
            chtIncome.Dock = DockStyle.None
        End If
    End Sub

    Private Sub chtBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chtBalance.Click
        'if size none then set size to fill
        If chtBalance.Dock = DockStyle.None Then
            'set size to fill
            chtBalance.Dock = DockStyle.Fill
        Else
            'set size to none
            chtBalance.Dock = DockStyle.None
        End If
    End Sub

    ''' <summary>
    ''' Shared by all four grids. Val reads leading digits only, so a category name adds 0, while a
    ''' date label such as "05-" followed by a month adds 5.
    ''' </summary>
    Private Sub SumSelectedCells(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fxgCategorySpending.SelectionChanged, fxgTotSpending.SelectionChanged, fxgIncome.SelectionChanged, fxgBalance.SelectionChanged
        Dim cell As DataGridViewCell
        Dim dataGridView As DataGridView
        'set sum value back to 0
        Dim sinSum As Single = 0
        Dim canStoreSum As Boolean
        'assign the sender to the data grid view
        dataGridView = CType(sender, DataGridView)
        'assume can calculate sum
        canStoreSum = True

        'sum the selected cells
        For Each cell In dataGridView.SelectedCells
            'add value to the sum
            sinSum = sinSum + Val(cell.Value)
        Next
        ' Writes the total to the main window's status item, which is overwritten by whichever
        ' grid changed selection last.
        frmMain.toolSum.Text = "Sum of Selected Cells " & Format(sinSum, "#0.00")
        frmMain.toolSum.Visible = dataGridView.SelectedCells.Count > 1
    End Sub

    Private Sub optLast90_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLast90.CheckedChanged
        'graph the the dates selected on the balance screen
        Last90Trend()
    End Sub

    ''' <summary>
    ''' Affects only the balance chart, which the designer starts with the axis not fixed at zero.
    ''' </summary>
    Private Sub chkFromZero_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFromZero.CheckedChanged
        'set scale to zero
        chtBalance.ChartAreas(0).AxisY.IsStartedFromZero = chkFromZero.Checked
    End Sub
End Class
