Imports System.Reflection

''' <summary>L1-L3 bills and auto-pay, S1-S2 savings funds and monthly deposits.</summary>
Public Class BillsTests

    ''' <summary>
    ''' Drives the bill window from start to finish on a fresh data folder. Two bills are saved
    ''' through the form. A payment is tried first with a bad date and then a good one, and a bill
    ''' is deleted. After each step the test checks BillList.txt, the pay history, the transaction
    ''' log and the main window's notifications.
    ''' </summary>
    <Fact>
    Public Sub L1_BillTrackingSavesPaysAndDeletesBills()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 Forms.frmMain.BillTrackingToolStripMenuItem.PerformClick()
                 Pump()
                 Assert.True(Forms.frmBills.Visible)
                 ' Rent starts two days out, so the yellow row and the due-soon notice checked
                 ' below come from it. Insurance is given an empty amount, which the saved record
                 ' shows as 0.
                 NewBill("Rent", "Monthly", "850", Today.AddDays(2), "Cheque")
                 NewBill("Insurance", "Quarterly", "", Today.AddDays(40), "Visa")
                 Dim f = Forms.frmBills
                 ' Each record is comma-separated with quoted text fields and the id first. Ids 1
                 ' and 2 follow the order the bills were saved.
                 Assert.StartsWith("1,""Rent""", DataLines("BillList.txt")(0))
                 Assert.StartsWith("2,""Insurance"","""",""Quarterly"",0,", DataLines("BillList.txt")(1))
                 ' Row 0 is Rent, the bill due in two days. Its row is painted yellow and the main
                 ' window lists it with the amount formatted as "$ 850.00".
                 Assert.Equal(Drawing.Color.Yellow, f.fxgBills.Rows(0).DefaultCellStyle.BackColor)
                 Assert.Contains("Bill Due Soon - Rent - $ 850.00", Forms.frmMain.lstNotifications.Items.Cast(Of String))
                 ' A click on a row 0 cell selects Rent as the bill that Pay acts on. Handler is
                 ' used because a grid cell has no PerformClick.
                 Handler(f, "fxgBills_CellClick", f.fxgBills, New DataGridViewCellEventArgs(1, 0))
                 ' On the first pay attempt the date prompt gets "notadate" and the error dialog
                 ' is acknowledged with OK, so nothing may be recorded yet.
                 Answer("=notadate", "OK")
                 f.cmdPay.PerformClick()
                 Assert.Contains(lstDialogs, Function(s) s.Contains("notadate is not a date"))
                 ' The second attempt gives today's date, an amount of 850 and Yes to two
                 ' confirmations. It must add one line to PayHistory1.txt, the history named after
                 ' bill id 1, and one Transactions.txt line naming Rent with 850.
                 Answer("=" & Format(Today, "dd-MMM-yy"), "=850", "Yes", "Yes")
                 f.cmdPay.PerformClick()
                 Assert.Single(DataLines("PayHistory1.txt"))
                 Assert.Contains("""Rent"",850", Assert.Single(DataLines("Transactions.txt")))
                 ' Paying moves Rent's due date on by one monthly interval, from today plus two
                 ' days to one month after that. The row is found by the id in column 0 rather
                 ' than by its position.
                 Assert.Equal(Format(Today.AddDays(2).AddMonths(1), "dd-MMM-yy"), f.fxgBills.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value = 1).Cells(2).Value)
                 ' Delete acts on Rent, which is still selected, and OK answers its prompt.
                 ' Afterwards only Insurance (id 2) stays in BillList.txt and Rent's pay history
                 ' file is gone.
                 Answer("OK")
                 f.cmdDeleteBill.PerformClick()
                 Assert.StartsWith("2,", Assert.Single(DataLines("BillList.txt")))
                 Assert.False(File.Exists(Path.Combine(CommonDirectory, "PayHistory1.txt")))
             End Sub)
    End Sub

    ''' <summary>
    ''' Checks that an auto-pay run between Create New Bill and Save does not change the id the new
    ''' bill gets. It also checks that a payment records the selected bill's own due date rather
    ''' than the date typed at the prompt.
    ''' </summary>
    <Fact>
    Public Sub L1_NewBillKeepsShownIdAndPaymentTakesSelectedBillsDueDate()
        OnUi(Sub()
                 NewDataFolder()
                 WriteData("BillList.txt", Bill(1, "Water", Today.AddDays(5), "Cash"), Bill(2, "Power", Today.AddDays(20), "Cash"))
                 StartMain()
                 Forms.frmMain.BillTrackingToolStripMenuItem.PerformClick()
                 Dim f = Forms.frmBills
                 ' Create New Bill is pressed here and NewBill is told not to press it again, so
                 ' the auto-pay run falls between opening the new entry and saving it.
                 f.cmdAddNew.PerformClick()
                 PayAutoBills()
                 NewBill("Phone", "Monthly", "40", Today.AddDays(9), "Cash", False)
                 ' Ids 1 and 2 are preloaded, so Phone must be saved as id 3 and written as the
                 ' third line.
                 Assert.StartsWith("3,", DataLines("BillList.txt")(2))
                 ' Row 0 is Water, due in five days. It is selected and saved unchanged before
                 ' being paid.
                 Handler(f, "fxgBills_CellClick", f.fxgBills, New DataGridViewCellEventArgs(1, 0))
                 f.cmdSave.PerformClick()
                 ' Today is typed as the date and 30 as the amount. The history line must still
                 ' carry Water's due date, five days out, followed by 30.
                 Answer("=" & Format(Today, "dd-MMM-yy"), "=30", "Yes", "No")
                 f.cmdPay.PerformClick()
                 Assert.Contains("""" & Format(Today.AddDays(5), "dd-MMM-yy") & """,30", Assert.Single(DataLines("PayHistory1.txt")))
             End Sub)
    End Sub

    ''' <summary>
    ''' A bill made in the form with Automatic Withdrawal and a start date three days ago is already
    ''' due. Running auto-pay twice must pay it exactly once.
    ''' </summary>
    <Fact>
    Public Sub L2_AutomaticWithdrawalBillMadeInFormIsPaidOnce()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 Forms.frmMain.BillTrackingToolStripMenuItem.PerformClick()
                 NewBill("Gym", "Monthly", "30", Today.AddDays(-3), "Automatic Withdrawal")
                 ' The second run must add neither a transaction nor a second history line.
                 PayAutoBills()
                 PayAutoBills()
                 Assert.Contains("""Gym"",30", Assert.Single(DataLines("Transactions.txt")))
                 Assert.Single(DataLines("PayHistory1.txt"))
             End Sub)
    End Sub

    ''' <summary>
    ''' Two overdue automatic bills must each be paid by one auto-pay run. The run logs two
    ''' transactions and puts one line in each bill's own history file, PayHistory1.txt and
    ''' PayHistory2.txt.
    ''' </summary>
    <Fact>
    Public Sub L2_AutoPayWithLogOpenPaysEachBillToItsOwnHistory()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 ' The bills are written after StartMain, so only the explicit PayAutoBills call
                 ' below can pay them.
                 WriteData("BillList.txt", Bill(1, "Gym", Today.AddDays(-3), "Automatic Withdrawal"), Bill(2, "Loan", Today.AddDays(-2), "Automatic Withdrawal"))
                 PayAutoBills()
                 Assert.Equal(2, DataLines("Transactions.txt").Length)
                 Assert.Single(DataLines("PayHistory1.txt"))
                 Assert.Single(DataLines("PayHistory2.txt"))
             End Sub)
    End Sub

    ''' <summary>
    ''' With auto-pay turned off, an overdue automatic bill present at startup leaves the
    ''' transaction log empty.
    ''' </summary>
    <Fact>
    Public Sub L2_AutoPayOffPaysNothingAtStart()
        OnUi(Sub()
                 NewDataFolder()
                 ' The setting is changed before StartMain because startup is where the automatic
                 ' payment would otherwise happen.
                 Settings.booAutoPayBills = False
                 WriteData("BillList.txt", Bill(1, "Gym", Today.AddDays(-3), "Automatic Withdrawal"))
                 StartMain()
                 Assert.Empty(DataLines("Transactions.txt"))
             End Sub)
    End Sub

    ''' <summary>
    ''' The Open Browser link must be passed to the desktop opener found on PATH. Putting the stubs
    ''' bin folder first makes a stub the program found, and STUB_ROOT points it at the test data
    ''' folder, where opened.txt is read back.
    ''' </summary>
    <Fact>
    Public Sub L3_OpenInBrowserHandsLinkToDesktopOpener()
        OnUi(Sub()
                 Dim strRoot = NewDataFolder()
                 ' The stub folder is four levels above the test binaries' folder, under
                 ' stubs/bin.
                 Dim strBin = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "bin"))
                 ' PATH entries are joined with ":", the separator used on Unix-style systems.
                 Environment.SetEnvironmentVariable("PATH", strBin & ":" & Environment.GetEnvironmentVariable("PATH"))
                 Environment.SetEnvironmentVariable("STUB_ROOT", strRoot)
                 StartMain()
                 Forms.frmMain.BillTrackingToolStripMenuItem.PerformClick()
                 Forms.frmBills.txtWeblink.Text = "http://bills.example/pay?id=7"
                 Handler(Forms.frmBills, "lblOpenBrowser_LinkClicked", Forms.frmBills.lblOpenBrowser, New LinkLabelLinkClickedEventArgs(Nothing))
                 ' The opener runs in another process, so the test pumps messages up to 100 times
                 ' until opened.txt has a line. It then requires exactly that one link.
                 For i = 1 To 100
                     If DataLines("opened.txt").Length > 0 Then Exit For
                     Pump()
                 Next
                 Assert.Equal({"http://bills.example/pay?id=7"}, DataLines("opened.txt"))
             End Sub)
    End Sub

    ''' <summary>
    ''' Exercises the Savings Funds window against a budget with a 500 balance and a Vacation
    ''' savings line. It covers creating funds, depositing, a refused oversized deposit,
    ''' withdrawing, editing a fund's budget amount, viewing history and deleting a fund.
    ''' </summary>
    <Fact>
    Public Sub S1_SavingsFundsCreateDepositRemoveEditAndDelete()
        OnUi(Sub()
                 NewDataFolder()
                 WriteBudget("500", """Vacation"",0,#TRUE#,0,""SAVINGS""")
                 StartMain()
                 Forms.frmMain.SavingsAccountsToolStripMenuItem.PerformClick()
                 Dim f = Forms.frmSavings
                 ' Action 3 creates a fund from the typed name. Vacation and Car are made so the
                 ' grid has two rows.
                 Confirm(3, "Vacation")
                 Confirm(3, "Car")
                 Handler(f, "fxgSavings_CellClick", f.fxgSavings, New DataGridViewCellEventArgs(0, 0))
                 ' Action 0 deposits into the selected fund. A deposit of 100 fits within the 500
                 ' balance, but 10000 is refused with a "can't deposit more" dialog.
                 Confirm(0, "100")
                 Confirm(0, "10000")
                 Assert.Contains(lstDialogs, Function(s) s.Contains("can't deposit more"))
                 ' Action 1 takes 40 back out, so column 3 shows 100 - 40 = 60.00.
                 Confirm(1, "40")
                 Assert.Equal("60.00", f.fxgSavings(3, 0).Value)
                 ' Column 1 holds the fund's budget amount. Ending the edit must rewrite the
                 ' Vacation line in Home_Bud.txt with 25.
                 f.fxgSavings(1, 0).Value = "25"
                 Handler(f, "fxgSavings_CellEndEdit", f.fxgSavings, New DataGridViewCellEventArgs(1, 0))
                 Assert.Contains("""Vacation"",25,", DataLines("Home_Bud.txt")(0))
                 f.fxgSavings.CurrentCell = f.fxgSavings(0, 0)
                 ' A left click on the current fund fills the history grid. Its two rows match the
                 ' 100 deposit and the 40 withdrawal.
                 Handler(f, "fxgSavings_MouseClick", f.fxgSavings, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                 Assert.Equal(2, f.fxgSavingsHistory.RowCount)
                 ' Car is selected and given a deposit of 10, after which the grid returns with
                 ' Vacation current.
                 f.fxgSavings.CurrentCell = f.fxgSavings(0, 1)
                 Handler(f, "fxgSavings_CellClick", f.fxgSavings, New DataGridViewCellEventArgs(0, 1))
                 Confirm(0, "10")
                 ' The grid comes back with Vacation current: Delete takes the fund its box names.
                 Answer("OK")
                 ' Action 2 deletes the fund. The prompt must name Vacation, and afterwards only
                 ' Car's line stays in SavingsAccounts.txt.
                 Confirm(2, "")
                 Assert.Contains(lstDialogs, Function(s) s.Contains("delete the Vacation Savings"))
                 Assert.StartsWith("""Car"",", Assert.Single(DataLines("SavingsAccounts.txt")))
             End Sub)
    End Sub

    ''' <summary>
    ''' At a new month, each savings fund whose last deposit was in an earlier month, or which has
    ''' never had one, gets its budgeted amount exactly once.
    ''' </summary>
    <Fact>
    Public Sub S2_NewMonthGivesEachFundItsBudgetDepositOnce()
        OnUi(Sub()
                 NewDataFolder()
                 ' Setting the last deposit a year back puts Car and Trip in an earlier month.
                 Dim strLast = """" & Format(Today.AddYears(-1), "dd-MMM-yy") & """"
                 WriteBudget("1000", """Car"",10,#TRUE#,0,""SAVINGS""", """Trip"",25,#TRUE#,0,""SAVINGS""", """Gift"",5,#TRUE#,0,""SAVINGS""")
                 ' Gift has had no deposit yet: its last-deposit date is empty
                 WriteData("SavingsAccounts.txt", """Car"",""01-Jan-20"",10,0," & strLast, """Trip"",""01-Jan-20"",25,0," & strLast, """Gift"",""01-Jan-20"",5,0,""""")
                 ' Trip already has 5 logged today, yet its deposit below still comes out as its
                 ' full budget of 25.
                 WriteData("Transactions.txt", """" & Format(Today, "dd-MMM-yy") & """,""Trip"",""tickets"",5,0,1")
                 StartMain()
                 ' Called after startup has had its own chance to deposit. Each fund must still
                 ' end with a single deposit: its balance equals its budget (10, 25 and 5) and its
                 ' last date is today.
                 CheckSavingsDeposits()
                 Dim strToday = """" & Format(Today, "dd-MMM-yy") & """"
                 Assert.Equal({"""Car"",""01-Jan-20"",10,10," & strToday, """Trip"",""01-Jan-20"",25,25," & strToday, """Gift"",""01-Jan-20"",5,5," & strToday}, DataLines("SavingsAccounts.txt"))
                 ' Trip's history file holds one line, for the single deposit.
                 Assert.Single(DataLines("SavingsAccounts - Trip.txt"))
             End Sub)
    End Sub

    ''' <summary>Fills the bill details as a user does and clicks Save (after Create New Bill).</summary>
    Private Sub NewBill(ByVal strService As String, ByVal strInterval As String, ByVal strAmount As String,
                        ByVal datStart As Date, ByVal strMethod As String, Optional ByVal booAddNew As Boolean = True)
        ' Fills the fields in the order a user would and then saves. Callers that already pressed
        ' Create New Bill pass booAddNew = False.
        Dim f = Forms.frmBills
        If booAddNew Then f.cmdAddNew.PerformClick()
        f.txtService.Text = strService
        ' Interval and pay method are selected by item text, so the strings passed in must match
        ' the combo entries exactly.
        f.cmbInterval.SelectedItem = strInterval
        f.txtAmount.Text = strAmount
        f.datInitialDate.Value = datStart
        f.cmbPayMethod.SelectedItem = strMethod
        f.cmdSave.PerformClick()
        ' Pump runs after Save so that the caller sees the form and files as they stand after
        ' saving.
        Pump()
    End Sub

    ''' <summary>A BillList.txt record of a monthly bill.</summary>
    Private Function Bill(ByVal intId As Integer, ByVal strService As String, ByVal datStart As Date, ByVal strMethod As String) As String
        ' Company "Co", interval Monthly, amount 20 and category Bills are fixed. Only the id,
        ' service, start date (written as dd-MMM-yy) and pay method vary.
        Return intId & ",""" & strService & """,""Co"",""Monthly"",20,""" & Format(datStart, "dd-MMM-yy") & """,""1"",""w"",""t"",""Bills"",""" & strMethod & """"
    End Function

    ''' <summary>A budget "Home" in the registry with a balance and the given expense lines.</summary>
    Private Sub WriteBudget(ByVal strBalance As String, ByVal ParamArray strBudLines() As String)
        ' Registers a single budget named Home. Its category file holds Bills and SAVINGS, the
        ' categories that the bill and savings tests rely on.
        WriteData("BudgetFileRegistry.txt", """Home""")
        WriteData("Home_Bud.txt", strBudLines)
        WriteData("Home_Cat.txt", """Bills""", """SAVINGS""")
        ' The balance is followed by a fixed starting date.
        WriteData("InitialBalance.txt", strBalance & ",""01-Jan-20""")
    End Sub

    Private Sub WriteData(ByVal strFile As String, ByVal ParamArray strLines() As String)
        ' Replaces the whole file in the data folder, writing one line per string.
        File.WriteAllLines(Path.Combine(CommonDirectory, strFile), strLines)
    End Sub

    ''' <summary>Picks a Savings Funds action, types the input and clicks Confirm.</summary>
    Private Sub Confirm(ByVal intAction As Integer, ByVal strInput As String)
        ' The action is chosen by index. In these tests 0 deposits, 1 withdraws, 2 deletes and 3
        ' creates a fund.
        Forms.frmSavings.cmbAction.SelectedIndex = intAction
        Forms.frmSavings.txtInput.Text = strInput
        Forms.frmSavings.cmdConfirm.PerformClick()
        Pump()
    End Sub

    ''' <summary>Runs a form's own event handler, for controls with no PerformClick.</summary>
    Private Sub Handler(ByVal frmForm As Form, ByVal strName As String, ByVal ParamArray objArgs() As Object)
        ' Finds the form's non-public instance method by name. A misspelled name makes GetMethod
        ' return Nothing, so the Invoke call throws.
        frmForm.GetType.GetMethod(strName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frmForm, objArgs)
        Pump()
    End Sub
End Class
