Imports System.Reflection

''' <summary>T1-T8 and N1-N4: the transaction log, adding, editing, deleting, exporting, and reminders.</summary>
Public Class TransactionTests

    ''' <summary>Day intDay of the month intBack months before this one, as the data files write it.</summary>
    Private Function D(ByVal intBack As Integer, ByVal intDay As Integer) As String
        ' The date is built in this month and then moved back, so intBack 1 and intDay 5 give the
        ' fifth of last month. Days up to 28 exist in every month.
        Return Format(New Date(Today.Year, Today.Month, intDay).AddMonths(-intBack), "dd-MMM-yy")
    End Function

    ''' <summary>Writes a data file; ' stands for ".</summary>
    Private Sub Put(ByVal strFile As String, ByVal ParamArray strLines() As String)
        ' The single quote lets the data lines here be written without doubling every quote, so
        ' 'Home' is written with double quotes around Home.
        File.WriteAllLines(Path.Combine(CommonDirectory, strFile), strLines.Select(Function(l) l.Replace("'", """")))
    End Sub

    ''' <summary>A budget with a savings fund, and transactions over last month and this one.</summary>
    Private Sub StartWithData(Optional ByVal booStart As Boolean = True)
        ' Each test starts from an empty temp folder and reset settings, so no files or notices
        ' carry over between tests.
        NewDataFolder()
        Put("BudgetFileRegistry.txt", "'Home'")
        Put("Home_Cat.txt", "'Housing','Utilities','Food','Transportation'")
        ' Rent, Groceries and Gas add up to 1550. Vacation is the savings fund, so its 100 is not
        ' part of that total.
        Put("Home_Bud.txt", "'Rent',1000,#TRUE#,0,'Housing'", "'Groceries',400,#FALSE#,0,'Food'",
            "'Gas',150,#FALSE#,0,'Transportation'", "'Vacation',100,#TRUE#,0,'SAVINGS'")
        Put("Home_Inc.txt", "'Salary',3000")
        ' The savings account is dated from the first of last month with 500 in it. The log shows
        ' it as the >Vacation row.
        Put("SavingsAccounts.txt", "'Vacation','" & D(1, 1) & "',100,500,'" & D(0, 1) & "'")
        Put("InitialBalance.txt", "1000,'" & D(1, 1) & "'")
        ' The records are numbered 1 to 7. Records 1 to 3 fall in last month and 4 to 7 fall on
        ' the first of this month, so adding a record gives it number 8.
        Put("Transactions.txt", "'" & D(1, 5) & "','Income','Salary',3000,0,1", "'" & D(1, 5) & "','Housing','Rent',1000,0,2",
            "'" & D(1, 12) & "','Food','Grocery store',120.5,0,3", "'" & D(0, 1) & "','Income','Salary',3000,0,4",
            "'" & D(0, 1) & "','Housing','Rent',1000,0,5", "'" & D(0, 1) & "','Transportation','Shell gas',45,0,6",
            "'" & D(0, 1) & "','Vacation','Hotel',200,0,7")
        ' False lets a test write more data files, as PinnedReminderPopsUpWithTheLogFromItsDate
        ' does with Notes.txt, before the start reads them.
        If booStart Then StartMain()
    End Sub

    ''' <summary>Raises a control's event as a user's click or key would, through its On... method.</summary>
    Private Sub Raise(ByVal ctlTarget As Control, ByVal strOn As String, Optional ByVal e As EventArgs = Nothing)
        ' The protected On... method is found by reflection so the control's handlers run as they
        ' would for a user. A missing e becomes EventArgs.Empty.
        ctlTarget.GetType.GetMethod(strOn, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctlTarget, {If(e, EventArgs.Empty)})
        ' Pumping afterwards lets work queued by the handler finish before the test checks the
        ' result.
        Pump()
    End Sub

    ''' <summary>
    ''' This finds the first row whose column 0 holds strRow and throws if there is none. Savings
    ''' funds are looked up with their &gt; prefix.
    ''' </summary>
    Private Function CatCell(ByVal strRow As String, ByVal intCol As Integer) As Object
        Dim fxg = Forms.frmTransactions.fxgCatTotals
        Return fxg(intCol, Enumerable.Range(0, fxg.RowCount).First(Function(r) fxg(0, r).Value = strRow)).Value
    End Function

    ''' <summary>
    ''' Column 5 of the expenditure grid holds the transaction number, so a row is found by its
    ''' record and not by where it sits.
    ''' </summary>
    Private Function ExpendRow(ByVal intTrans As Integer) As Integer
        Dim fxg = Forms.frmTransactions.fxgExpend
        Return Enumerable.Range(0, fxg.RowCount).First(Function(r) Val(fxg(5, r).Value) = intTrans)
    End Function

    ''' <summary>
    ''' Each open reminder window is a frmNoteDisplay, so the count is the number of reminders on
    ''' screen.
    ''' </summary>
    Private Function Shown() As List(Of frmNoteDisplay)
        Return Application.OpenForms.OfType(Of frmNoteDisplay).ToList()
    End Function

    <Fact>
    Public Sub LogShowsMonthTotalsAndStepsThroughViews()
        OnUi(Sub()
                 StartWithData()
                 With Forms.frmTransactions
                     ' Unspent 505 is 1550 minus this month's Rent 1000 and gas 45. The 200 Hotel
                     ' is drawn from savings. The balance is 1000 plus 6000 income minus 2365.50
                     ' spent.
                     Assert.Equal("$  1,550.00", .lblBudget.Text)
                     Assert.Equal("$  505.00", .lblUnspentBudget.Text)
                     Assert.Equal("$  3,000.00", .lblTotIncome.Text)
                     Assert.Equal("$  4,634.50", .lblBalance.Text)
                     Assert.Equal("1000.00", CatCell("Housing", 2))
                     Assert.Equal("500.00", CatCell(">Vacation", 1))
                     Assert.Equal("200.00", CatCell(">Vacation", 2))
                     Assert.True(.fxgCatTotals.Rows(1).Height >= 23)
                     Raise(.lblPrevMonthButton, "OnClick")
                     ' Last month shows two expenses, Rent and the groceries. This month has
                     ' three: Rent, gas and Hotel.
                     Assert.Equal(2, .fxgExpend.RowCount)
                     Assert.Equal("MONTHLY BUDGET", .fxgCatTotals(0, 0).Value) 'no budget copy for last month
                     Assert.Equal("SAVINGS", .fxgCatTotals(0, 1).Value)
                     Raise(.lblNextMonthButton, "OnClick")
                     Assert.Equal(3, .fxgExpend.RowCount)
                     Raise(.lblShowEverythingButton, "OnClick")
                     ' Show everything lists all five expenses, and the unspent budget becomes
                     ' N/A.
                     Assert.Equal(5, .fxgExpend.RowCount)
                     Assert.Equal("N/A", .lblUnspentBudget.Text)
                     Raise(.lblShowByMonthButton, "OnClick")
                     Assert.Equal("$  505.00", .lblUnspentBudget.Text)
                     .calMonthPicker.SetDate(Today.AddMonths(-1))
                     Pump()
                     Assert.Equal(2, .fxgExpend.RowCount)
                     Assert.Equal("Unspent Budget - " & Format(Today.AddMonths(-1), "MMM yyyy"), .lblUnspentBudLabel.Text)
                     ' January of next year is after any saved budget copy, so the live 1550
                     ' budget is shown.
                     .calMonthPicker.SetDate(New Date(Today.Year + 1, 1, 15))
                     Pump()
                     Assert.Equal("$  1,550.00", .lblBudget.Text) 'a later year shows the live budget
                     Raise(.lblShowByYearButton, "OnClick")
                     Assert.Equal("N/A", .lblUnspentBudget.Text)
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub LogFiltersSumsSelectedCellsAndTogglesBalance()
        OnUi(Sub()
                 StartWithData()
                 With Forms.frmTransactions
                     ' Clicking column 0 of row 4 of the category totals filters the expenditures
                     ' to that category, Transportation here, leaving only the Shell gas row.
                     Raise(.fxgCatTotals, "OnCellClick", New DataGridViewCellEventArgs(0, 4))
                     Assert.Equal("Expenditures - Transportation", .lblExpendLabel.Text)
                     Assert.Equal(1, .fxgExpend.Rows.GetRowCount(DataGridViewElementStates.Visible))
                     Raise(.lblShowAllButton, "OnClick")
                     Assert.Equal(3, .fxgExpend.Rows.GetRowCount(DataGridViewElementStates.Visible))
                     Raise(.lblCustomFilter, "OnClick")
                     ' The filter text is in capitals and the description is Hotel, so the custom
                     ' filter ignores case.
                     .txtFilterKey.Text = "HOTEL"
                     .cmdFilter.PerformClick()
                     Assert.Equal(1, .fxgExpend.Rows.GetRowCount(DataGridViewElementStates.Visible))
                     ' Selecting the amount cells of rows 0 to 2 gives a sum of 1000 + 45 + 200 =
                     ' 1245. The two rows hidden by the filter still count.
                     For intRow = 0 To 2
                         .fxgExpend(2, intRow).Selected = True
                     Next
                     Raise(.fxgExpend, "OnSelectionChanged")
                     Assert.Equal("Sum of Selected Cells 1245.00", Forms.frmMain.toolSum.Text)
                     Raise(.lblBalanceLabel, "OnClick")
                     ' The balance label changes through a timer. The test waits at most 300
                     ' single pumps for the timer to stop before it checks the new text.
                     For i = 1 To 300
                         If Not .timSwipeBalance.Enabled Then Exit For
                         Pump(1)
                     Next
                     Assert.Equal("Available to Spend", .lblBalanceLabel.Text)
                     Assert.Equal("$  4,234.50", .lblBalance.Text)
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub BalanceCorrectionWritesInitialBalanceAndRefusesBadDate()
        OnUi(Sub()
                 StartWithData()
                 ' The first answer is the balance and the second is its date. The misspelt month
                 ' must leave InitialBalance.txt as it was.
                 Answer("=2500", "=15-Dex-26")
                 Raise(Forms.frmTransactions.lblBalance, "OnDoubleClick")
                 Assert.StartsWith("1000,", DataLines("InitialBalance.txt")(0))
                 Answer("=2500", "=" & D(0, 1))
                 Raise(Forms.frmTransactions.lblBalance, "OnDoubleClick")
                 Assert.StartsWith("2500,""" & D(0, 1) & """", DataLines("InitialBalance.txt")(0))
                 ' From 2500 on the first of this month, the records of that same day add 3000 and
                 ' take away 1000, 45 and 200, which gives 4255. Records dated on the balance date
                 ' are counted.
                 Assert.Equal("$  4,255.00", Forms.frmTransactions.lblBalance.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub AddTransactionAppendsNextNumberAndTrialLimitHolds()
        OnUi(Sub()
                 StartWithData()
                 Forms.frmMain.AddTransactionToolStripMenuItem.PerformClick()
                 With Forms.frmAddTransaction
                     .txtDescription.Text = "Bus pass"
                     .cmbCategory.Focus()
                     .cmbCategory.SelectedItem = "Transportation"
                     ' Posting with no amount only shows the required-fields message and writes
                     ' nothing.
                     .cmdPost.PerformClick()
                     Assert.Contains(lstDialogs, Function(s) s.Contains("required fields"))
                     .txtAmount.Text = "60"
                     .cmdPost.PerformClick()
                 End With
                 ' The new record gets the next number, 8, after the highest existing 7.
                 Assert.EndsWith(",""Transportation"",""Bus pass"",60,0,8", DataLines("Transactions.txt").Last)
                 ' Transportation spending this month is now the 45 gas plus the 60 bus pass,
                 ' which is 105.
                 Assert.Equal("105.00", CatCell("Transportation", 2))
                 ' Records 9 to 101 bring the file to 101 lines. Opening Add again must then show
                 ' the trial-limit message and append nothing.
                 File.AppendAllLines(Path.Combine(CommonDirectory, "Transactions.txt"),
                                     Enumerable.Range(9, 93).Select(Function(i) """" & D(0, 1) & """,""Food"",""Snack"",1,0," & i))
                 Forms.frmMain.AddTransactionToolStripMenuItem.PerformClick()
                 Assert.Contains(lstDialogs, Function(s) s.Contains("exceeded the allowed number"))
                 Assert.Equal(101, DataLines("Transactions.txt").Length)
             End Sub)
    End Sub

    <Fact>
    Public Sub EditWhileAddIsOpenShowsAndRewritesTheRecord()
        OnUi(Sub()
                 StartWithData()
                 Forms.frmMain.AddTransactionToolStripMenuItem.PerformClick()
                 Forms.frmAddTransaction.txtDescription.Text = "half typed"
                 With Forms.frmTransactions
                     ' The current cell is set before the double-click is raised, so the edit
                     ' picks up record 6 and not row 0.
                     .fxgExpend.CurrentCell = .fxgExpend(1, ExpendRow(6))
                     Raise(.fxgExpend, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, ExpendRow(6)))
                 End With
                 With Forms.frmAddTransaction
                     ' Editing while the Add form is open replaces the half-typed text with the
                     ' chosen record.
                     Assert.Equal("Shell gas", .txtDescription.Text)
                     .txtAmount.Text = "50"
                     .cmdPost.PerformClick()
                 End With
                 ' The edit rewrites record 6 where it stands, the sixth line, so the file still
                 ' has seven lines.
                 Assert.Equal(7, DataLines("Transactions.txt").Length)
                 Assert.EndsWith(",""Transportation"",""Shell gas"",50,0,6", DataLines("Transactions.txt")(5))
                 With Forms.frmTransactions
                     .fxgExpend.CurrentCell = .fxgExpend(1, ExpendRow(7))
                     Raise(.fxgExpend, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, ExpendRow(7)))
                 End With
                 Assert.Equal("Hotel", Forms.frmAddTransaction.txtDescription.Text)
                 Forms.frmAddTransaction.cmdCancel.PerformClick()
                 ' A record tied to an asset no longer in Assets.txt, edited with a double quote in its description
                 Put("Assets.txt", "1,'Car',5000,0,'" & D(1, 1) & "',''", "2,'House',9000,0,'" & D(1, 1) & "',''")
                 File.AppendAllLines(Path.Combine(CommonDirectory, "Transactions.txt"), {"""" & D(0, 1) & """,""Transportation"",""Tires"",300,3,8"})
                 UpdateTransactions()
                 Forms.frmTransactions.fxgExpend.CurrentCell = Forms.frmTransactions.fxgExpend(1, ExpendRow(8))
                 Raise(Forms.frmTransactions.fxgExpend, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, ExpendRow(8)))
                 Assert.Equal("Do not associate", Forms.frmAddTransaction.cmbAsset.Text)
                 Forms.frmAddTransaction.txtDescription.Text = "Tires 16"""
                 Forms.frmAddTransaction.cmdPost.PerformClick()
                 ' The double quote typed in the description is written as two single quotes, so
                 ' the quoted field stays whole.
                 Assert.EndsWith(",""Transportation"",""Tires 16''"",300,0,8", DataLines("Transactions.txt").Last)
                 ' This month now lists Rent, gas, Hotel and Tires.
                 Assert.Equal(4, Forms.frmTransactions.fxgExpend.RowCount)
             End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesOnlyTheChosenTransaction()
        OnUi(Sub()
                 StartWithData()
                 With Forms.frmTransactions
                     .fxgIncome.Focus()
                     ' Row 0 of the income grid is this month's Salary, record 4. Deleting it
                     ' after the Yes answer leaves six lines, and none of them is record 4.
                     .fxgIncome.CurrentCell = .fxgIncome(0, 0)
                     Answer("Yes")
                     .mnuDeleteTransaction.PerformClick()
                 End With
                 Dim strLines = DataLines("Transactions.txt")
                 Assert.Equal(6, strLines.Length)
                 Assert.DoesNotContain(strLines, Function(l) l.EndsWith(",4"))
                 Assert.Equal(0, Forms.frmTransactions.fxgIncome.RowCount)
             End Sub)
    End Sub

    <Fact>
    Public Sub AdvancedIncomePostsGrossAndOneExpensePerDeduction()
        OnUi(Sub()
                 StartWithData()
                 Settings.booAdvancedTrans = True
                 ' A deductions category index of 9 is past the four categories here. The post
                 ' must still use the Food category chosen on the form.
                 Settings.intDedCat = 9     'saved while the budget had more categories
                 Forms.frmMain.AddTransactionToolStripMenuItem.PerformClick()
                 With Forms.frmAddTransaction
                     .cmbCategory.SelectedIndex = 0
                     .txtDescription.Text = "Paycheque"
                     .txtAmount.Text = "2000"
                     .txtDed1.Text = "100"
                     .txtDed3.Text = "300"
                     .cmbDeductionsCategory.SelectedItem = "Food"
                     .cmdPost.PerformClick()
                 End With
                 ' Skipping the seven starting records leaves what was posted: the 2000 gross as
                 ' record 8, then one expense for each filled deduction as records 9 and 10. The
                 ' empty second deduction writes nothing.
                 Dim strLast = DataLines("Transactions.txt").Skip(7).ToArray()
                 Assert.Equal(3, strLast.Length)
                 Assert.EndsWith(",""Income"",""Paycheque"",2000,0,8", strLast(0))
                 Assert.EndsWith(",""Food"",""CPP - Paycheque"",100,0,9", strLast(1))
                 Assert.EndsWith(",""Food"",""Income Tax - Paycheque"",300,0,10", strLast(2))
             End Sub)
    End Sub

    <Fact>
    Public Sub CategoryIsSuggestedFromTheDescription()
        OnUi(Sub()
                 StartWithData()
                 Forms.frmMain.AddTransactionToolStripMenuItem.PerformClick()
                 With Forms.frmAddTransaction
                     ' The upper-case description matches the existing Grocery store record
                     ' regardless of case, so leaving the box picks Food.
                     .txtDescription.Text = "GROCERY STORE"
                     Raise(.txtDescription, "OnLostFocus")
                     Assert.Equal("Food", .cmbCategory.Text)
                     .txtDescription.Text = "gas station"
                     Raise(.txtDescription, "OnLostFocus")
                     Assert.Equal("Transportation", .cmbCategory.Text)
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub ExportWritesHeaderAndRowsInRangeAndCategory()
        OnUi(Sub()
                 StartWithData()
                 For Each strCat In {"All Transactions", "Vacation"}
                     Forms.frmMain.ExportTransactionsTocsvToolStripMenuItem.PerformClick()
                     With Forms.frmExport
                         ' The range runs from the first of this month to today, so only records 4
                         ' to 7 are exported under the header, five lines in all.
                         .datFrom.Value = CDate(D(0, 1))
                         .datTo.Value = Today
                         .cmbCategory.SelectedItem = strCat
                         .txtFileName.Text = strCat
                         .txtLocation.Text = CommonDirectory
                         .cmdExport.PerformClick()
                     End With
                 Next
                 Dim strAll = DataLines("All Transactions.csv")
                 Assert.Equal("""Date"",""Budget Category"",""Description"",""Amount"",""Asset #"",""Transaction #""", strAll(0))
                 Assert.Equal(5, strAll.Length)
                 Assert.EndsWith(",""Income"",""Salary"",3000,0,4", strAll(1))
                 ' The export writes expenses as negative amounts and income as positive ones.
                 Assert.EndsWith(",""Housing"",""Rent"",-1000,0,5", strAll(2))
                 ' Picking the Vacation category keeps only the Hotel record under the header.
                 Assert.Equal(2, DataLines("Vacation.csv").Length)
                 Assert.EndsWith(",""Vacation"",""Hotel"",-200,0,7", DataLines("Vacation.csv")(1))
             End Sub)
    End Sub

    <Fact>
    Public Sub NewReminderIsWrittenToNotes()
        OnUi(Sub()
                 StartWithData()
                 Forms.frmMain.NotesToolStripMenuItem.PerformClick()
                 With Forms.frmNotes
                     .txtNote.Text = "Pay the rent"
                     .chkPinToTranLog.Checked = True
                     .cmdSave.PerformClick()
                 End With
                 ' A reminder pinned to the log is saved quoted, with its four flags and today's
                 ' date.
                 Assert.StartsWith("""Pay the rent"",#FALSE#,#TRUE#,#FALSE#,#FALSE#,#" & Format(Today, "yyyy-MM-dd"), DataLines("Notes.txt").Single())
                 ' A double quote would end the quoted field early when the reminders are read back.
                 Forms.frmMain.NotesToolStripMenuItem.PerformClick()
                 Forms.frmNotes.txtNote.Text = "Buy 2"" pipe"
                 Forms.frmNotes.cmdSave.PerformClick()
                 ' As in the transaction descriptions, the double quote is stored as two single
                 ' quotes.
                 Assert.StartsWith("""Buy 2'' pipe"",#FALSE#", DataLines("Notes.txt")(1))
             End Sub)
    End Sub

    <Fact>
    Public Sub ShowAllRemindersAndDoneRemovesOne()
        OnUi(Sub()
                 StartWithData()
                 ' Both reminders are dated far ahead, so only Show All brings them up.
                 Put("Notes.txt", "'Call bank',#FALSE#,#TRUE#,#FALSE#,#FALSE#,#2099-01-01#", "'Renew car',#FALSE#,#FALSE#,#FALSE#,#FALSE#,#2099-01-01#")
                 Forms.frmMain.ShowAllNotesToolStripMenuItem.PerformClick()
                 Assert.Equal(2, Shown().Count)
                 With Shown().First(Function(f) f.lblNote.Text = "Renew car")
                     ' Unchecking remind-again before OK removes that reminder from Notes.txt and
                     ' keeps the other.
                     .chkRemindAgain.Checked = False
                     .cmdOk.PerformClick()
                 End With
                 Assert.StartsWith("""Call bank""", DataLines("Notes.txt").Single())
             End Sub)
    End Sub

    <Fact>
    Public Sub PinnedReminderPopsUpWithTheLogFromItsDate()
        OnUi(Sub()
                 ' The log is not started yet, so Notes.txt is in place before the start reads it.
                 StartWithData(False)
                 Put("Notes.txt", "'Pay the rent',#FALSE#,#TRUE#,#FALSE#,#FALSE#,#2020-01-01#", "'Later',#FALSE#,#TRUE#,#FALSE#,#FALSE#,#2099-01-01#")
                 StartMain()
                 ' Only the pinned reminder whose date has passed pops up at the start. The one
                 ' dated far ahead stays hidden.
                 Assert.Equal("Pay the rent", Shown().Single().lblNote.Text)
                 Forms.frmMain.NotesToolStripMenuItem.PerformClick()
                 Forms.frmNotes.cmdShowAllNotes.PerformClick()
                 Forms.frmMain.toolbuttonTransactions.PerformClick()
                 Assert.Equal(3, Shown().Count)
                 ' Three reminder windows are open afterwards, and the last one for the rent note
                 ' shows its stored date written out in words.
                 Assert.Equal("January 1, 2020", Shown().Last(Function(f) f.lblNote.Text = "Pay the rent").lblDate.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub NotepadKeepsItsTextAcrossARestart()
        OnUi(Sub()
                 StartWithData()
                 Forms.frmMain.NotepadToolStripMenuItem.PerformClick()
                 With Forms.frmNotepad
                     ' The centre of the Done button's bottom row must lie inside the window, so
                     ' the button is not cut off.
                     Assert.True(.ClientRectangle.Contains(.cmdDone.Left + .cmdDone.Width \ 2, .cmdDone.Bottom - 1))
                     .txtNotes.Text = "Call the bank" & vbCrLf & "Line two"
                     .cmdDone.PerformClick()
                 End With
                 Forms.frmMain.NotepadToolStripMenuItem.PerformClick()
                 Assert.Equal("Call the bank" & vbCrLf & "Line two", Forms.frmNotepad.txtNotes.Text)
                 Forms.frmNotepad.txtNotes.Text = "Buy 2"" pipe, then call" & vbCrLf & "Line two"
                 Forms.frmNotepad.cmdDone.PerformClick()
                 Forms.frmMain.NotepadToolStripMenuItem.PerformClick()
                 ' Unlike the reminders, the notepad keeps a double quote as it was typed when the
                 ' text is read back.
                 Assert.Equal("Buy 2"" pipe, then call" & vbCrLf & "Line two", Forms.frmNotepad.txtNotes.Text)
                 ' Text left open at File > Exit is saved too.
                 Forms.frmNotepad.txtNotes.Text = "Left open"
                 ' File > Exit saves the notepad text that is still open. Notepad.txt then holds
                 ' that text as one quoted line.
                 Forms.frmMain.ExitToolStripMenuItem.PerformClick()
                 Pump()
                 Assert.Equal({"""Left open"""}, DataLines("Notepad.txt"))
             End Sub)
    End Sub
End Class
