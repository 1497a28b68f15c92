''' <summary>R1: Tools > Financial Reports..., each tab's grid and chart, and the sum of selected cells.</summary>
Public Class ReportsTests

    ''' <summary>
    ''' The end date starts on the last day of the current month: 10-Mar-2025 goes to 1-Mar, then
    ''' 1-Apr, then 31-Mar. For March 2025, Housing is 300 budgeted and 120 spent, and Food is 200
    ''' budgeted against 45.50 + 30 = 75.50. The Vacation fund row has no budget cell and its 50
    ''' spent. The April purchase falls outside the range.
    ''' </summary>
    <Fact>
    Public Sub TotalSpendingShowsBudgetAndSpentPerGroupAndFund()
        OnUi(Sub()
                 Dim f = OpenReports()
                 Assert.Equal(Today.AddDays(1 - Today.Day).AddMonths(1).AddDays(-1), f.datEnd.Value.Date)
                 f.datStart.Value = #3/1/2025#
                 f.datEnd.Value = #3/31/2025#
                 Assert.Equal({"Housing", "300.00", "120.00"}, RowOf(f.fxgTotSpending, 0))
                 Assert.Equal({"Food", "200.00", "75.50"}, RowOf(f.fxgTotSpending, 1))
                 Assert.Equal({"Vacation", Nothing, "50.00"}, RowOf(f.fxgTotSpending, 2))
                 Assert.Equal(300.0, f.chtTotSpending.Series("Budget").Points(0).YValues(0))
                 Assert.Equal(120.0, f.chtTotSpending.Series("Spending").Points(0).YValues(0))
                 Assert.Equal("Housing", f.chtTotSpending.Series("Spending").Points(0).AxisLabel)
             End Sub)
    End Sub

    ''' <summary>
    ''' The lowercase "walmart" still matches the "Walmart" descriptions. The 12 rows run from Apr
    ''' 2024 to Mar 2025. Mid-March as the start still counts the 3 March purchase, so the whole
    ''' month is used. Market's 30 is excluded by the keyword and April's 20 lies outside March,
    ''' leaving 45.50.
    ''' </summary>
    <Fact>
    Public Sub CategorySpendingSumsCategoryAndKeywordByMonth()
        OnUi(Sub()
                 Dim f = OpenReports()
                 f.tabCharts.SelectedTab = f.tabCatSpending
                 Assert.Equal(4, f.cmbCategory2.Items.Count)
                 f.cmbCategory2.Text = "Food"
                 f.txtKeyword.Text = "walmart"
                 f.datStart2.Value = #3/15/2025#
                 f.cmdGraph2.PerformClick()
                 Assert.Equal({"Mar 2025", "200.00", "45.50"}, RowOf(f.fxgCategorySpending, 11))
                 Assert.Equal("Apr 2024", RowOf(f.fxgCategorySpending, 0)(0))
                 Assert.Equal(45.5, f.chtCatSpending.Series("Spending").Points(11).YValues(0))
                 Assert.Equal(200.0, f.chtCatSpending.Series("Budget").Points(11).YValues(0))
             End Sub)
    End Sub

    ''' <summary>
    ''' Row 11 is the current month: Skip(1) drops the month label, leaving the 2000 budget and the
    ''' 1500 salary dated today.
    ''' </summary>
    <Fact>
    Public Sub IncomeShowsActualAgainstBudget()
        OnUi(Sub()
                 Dim f = OpenReports()
                 f.tabCharts.SelectedTab = f.tabIncome
                 f.datStart4.Value = Today
                 f.cmdGraph4.PerformClick()
                 Assert.Equal({"2000.00", "1500.00"}, RowOf(f.fxgIncome, 11).Skip(1).ToArray())
                 Assert.Equal(1500.0, f.chtIncome.Series("Actual").Points(11).YValues(0))
                 Assert.Equal(2000.0, f.chtIncome.Series("Budget").Points(11).YValues(0))
             End Sub)
    End Sub

    ''' <summary>
    ''' Starting from 1000, the spending of 120 + 45.5 + 30 + 50 + 20 = 265.5 gives 734.50, and
    ''' today's 1500 salary raises it to 2234.50 in the last row. Earlier rows are thus the current
    ''' balance with later transactions backed out. The point counts of 30 and 45 are what the
    ''' last-month and last-90 options must produce.
    ''' </summary>
    <Fact>
    Public Sub BalanceTrendBacksOutLaterTransactions()
        OnUi(Sub()
                 Dim f = OpenReports()
                 f.optLastYear.Checked = True
                 Assert.Equal({"734.50", "2234.50"}, {RowOf(f.fxgBalance, 10)(1), RowOf(f.fxgBalance, 11)(1)})
                 f.optLastMonth.Checked = True
                 Assert.Equal(30, f.fxgBalance.RowCount)
                 Assert.Equal(734.5, f.chtBalance.Series("Balance").Points(28).YValues(0))
                 Assert.Equal(2234.5, f.chtBalance.Series("Balance").Points(29).YValues(0))
                 f.optLast90.Checked = True
                 Assert.Equal(45, f.chtBalance.Series("Balance").Points.Count)
                 f.chkFromZero.Checked = True
                 Assert.True(f.chtBalance.ChartAreas(0).AxisY.IsStartedFromZero)
             End Sub)
    End Sub

    <Fact>
    Public Sub SumOfSelectedCellsShowsInStatusBar()
        OnUi(Sub()
                 Dim f = OpenReports()
                 f.datStart.Value = #3/1/2025#
                 f.datEnd.Value = #3/31/2025#
                 ' Column 1 of rows 0 and 1 holds the budgets 300 and 200, so the selection sums
                 ' to 500.00.
                 CtrlClick(f.fxgTotSpending, 1, 0)
                 CtrlClick(f.fxgTotSpending, 1, 1)
                 Assert.True(Forms.frmMain.toolSum.Visible)
                 Assert.Equal("Sum of Selected Cells 500.00", Forms.frmMain.toolSum.Text)
                 ' The bill list is written after the reports are open, so the bills window reads
                 ' it when its menu opens it.
                 File.WriteAllText(Path.Combine(CommonDirectory, "BillList.txt"), "1,""Phone"",""TelCo"",""Monthly"",45.25,""20-Mar-25"",""1"","""","""",""Housing"",""Cheque""" & vbCrLf)
                 Forms.frmMain.BillTrackingToolStripMenuItem.PerformClick()
                 Forms.frmBills.fxgBills.ClearSelection()
                 ' Clearing the bills grid's selection hides the sum, and selecting a row shows it
                 ' again.
                 Assert.False(Forms.frmMain.toolSum.Visible)
                 Forms.frmBills.fxgBills.Rows(0).Selected = True
                 Assert.True(Forms.frmMain.toolSum.Visible)
             End Sub)
    End Sub

    ''' <summary>A budget "Home" with two groups, a savings fund, spending in March 2025 and income today; opens the reports.</summary>
    Private Function OpenReports() As frmSpendingHistory
        NewDataFolder()
        Dim strFiles = {"BudgetFileRegistry.txt", """Home""",
                        "Home_Cat.txt", """Housing"",""Food""",
                        "Home_Bud.txt", """Rent"",300,#TRUE#,15,""Housing""" & vbCrLf & """Groceries"",200,#TRUE#,10,""Food""",
                        "Home_Inc.txt", """Salary"",2000",
                        "SavingsAccounts.txt", """Vacation"",""01-Jan-25"",0,0,""01-Jan-25""",
                        "InitialBalance.txt", "1000,""01-Jan-25""",
                        "Transactions.txt", """02-Mar-25"",""Housing"",""Rent part"",120,0,1" & vbCrLf & """03-Mar-25"",""Food"",""Walmart"",45.5,0,2" & vbCrLf &
                            """05-Mar-25"",""Food"",""Market"",30,0,3" & vbCrLf & """10-Mar-25"",""Vacation"",""Trip"",50,0,4" & vbCrLf &
                            """10-Apr-25"",""Food"",""Walmart"",20,0,5" & vbCrLf & """" & Format(Today, "dd-MMM-yy") & """,""Income"",""Salary"",1500,0,6"}
        ' The array alternates file name and content, so stepping by 2 writes each pair.
        For i = 0 To strFiles.Length - 1 Step 2
            File.WriteAllText(Path.Combine(CommonDirectory, strFiles(i)), strFiles(i + 1) & vbCrLf)
        Next
        Settings.BudgetInUse = "Home"
        StartMain()
        Forms.frmMain.FinancialReportsToolStripMenuItem.PerformClick()
        Pump()
        Return Forms.frmSpendingHistory
    End Function

    ''' <summary>Adds a cell to the grid's selection as a Ctrl+click does.</summary>
    Private Sub CtrlClick(ByVal fxgGrid As DataGridView, ByVal intColumn As Integer, ByVal intRow As Integer)
        ' SetSelectedCellCore is called with selected set to True, which adds the cell without
        ' clearing the cells already selected.
        GetType(DataGridView).GetMethod("SetSelectedCellCore", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(fxgGrid, {intColumn, intRow, True})
    End Sub

    Private Function RowOf(ByVal fxgGrid As DataGridView, ByVal intRow As Integer) As String()
        ' Only the first three columns are read. A column past ColumnCount gives Nothing, and so
        ' does an empty cell, because CStr of Nothing returns Nothing; the Vacation row relies on
        ' this.
        Return Enumerable.Range(0, 3).Select(Function(c) If(c < fxgGrid.ColumnCount, CStr(fxgGrid(c, intRow).Value), Nothing)).ToArray()
    End Function
End Class
