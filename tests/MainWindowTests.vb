Imports System.Reflection

''' <summary>M2, M4-M7: password, options, notifications, sidebar and PIN of the main window.</summary>
Public Class MainWindowTests

    ''' <summary>
    ''' An empty answer to the password prompt must leave protection off, while a non-empty one
    ''' turns it on. After Restart the main window stays disabled until the password window gets the
    ''' stored password. A change is refused unless the new and confirm fields match. Cancelling the
    ''' start-up prompt disposes the locked main window.
    ''' </summary>
    <Fact>
    Public Sub PasswordLocksNextStartAndChanges()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 ' "=" with nothing after it gives an empty password, and the following assertion
                 ' shows that this does not switch protection on.
                 Answer("=")
                 Forms.frmMain.PasswordProtectionToolStripMenuItem.PerformClick()
                 Assert.False(Settings.booPasswordProtect)
                 Answer("=secret")
                 Forms.frmMain.PasswordProtectionToolStripMenuItem.PerformClick()
                 Assert.True(Forms.frmMain.PasswordProtectionToolStripMenuItem.Checked)
                 ' Restart disposes every open form first, so the lock is applied exactly as it is
                 ' on a fresh start and not carried over from the open window.
                 Restart()
                 Assert.False(Forms.frmMain.Enabled)
                 ' A wrong password must leave the main window disabled, and only the right one
                 ' enables it.
                 Forms.frmPassword.txtPassword.Text = "wrong"
                 Forms.frmPassword.cmdOK.PerformClick()
                 Assert.False(Forms.frmMain.Enabled)
                 Forms.frmPassword.txtPassword.Text = "secret"
                 Forms.frmPassword.cmdOK.PerformClick()
                 Assert.True(Forms.frmMain.Enabled)
                 Forms.frmMain.ChangePasswordToolStripMenuItem.PerformClick()
                 With Forms.frmPassword
                     ' The new and confirm fields differ here, so the stored password must stay
                     ' "secret".
                     .txtCurPass.Text = "secret" : .txtNewPass.Text = "new1" : .txtConfirmPass.Text = "new2"
                     .cmdChangePass.PerformClick()
                     Assert.Equal("secret", Settings.strPassword)
                     .txtCurPass.Text = "secret" : .txtNewPass.Text = "new1" : .txtConfirmPass.Text = "new1"
                     .cmdChangePass.PerformClick()
                 End With
                 Assert.Equal("new1", Settings.strPassword)
                 Restart()
                 ' The reference is taken before the cancel so the assertion checks the very
                 ' window that was locked, not whatever Forms.frmMain returns afterwards.
                 Dim frmLocked = Forms.frmMain
                 Forms.frmPassword.cmdCancel.PerformClick()
                 Assert.True(frmLocked.IsDisposed)
             End Sub)
    End Sub

    ''' <summary>
    ''' Each of the six toggles is clicked once from a new data folder, and the expected array shows
    ''' the resulting settings. A restart then proves that the menu checks and the sidebar are
    ''' rebuilt from the saved settings.
    ''' </summary>
    <Fact>
    Public Sub OptionTogglesFlipSettingsAndSurviveRestart()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 With Forms.frmMain
                     For Each mnuItem In { .mnuCloseTransWindow, .AdvancedIncomeTransactionsToolStripMenuItem, .mnuEnableNotifications,
                                           .ShowSidebarToolStripMenuItem, .ShowCommentsToolStripMenuItem, .ShowTipsToolStripMenuItem}
                         mnuItem.PerformClick()
                     Next
                     ' Choosing 30 days stores 30 in intSoonBills; after the restart only the
                     ' 30-day item is checked and the 7-day item is not.
                     .mnuBillsSoon30Days.PerformClick()
                     Assert.False(.SideBar.Visible)
                     Assert.False(.toolStatNotifications.Visible)
                     ' With tips switched off, the tooltip on the transactions window is inactive.
                     Assert.False(Forms.frmTransactions.ToolTip.Active)
                 End With
                 ' The expected values are in the same order as the settings listed; the trailing
                 ' 30 is the bills-soon window.
                 Assert.Equal({False, True, False, False, False, False, 30}, {Settings.booCloseTransWindow, Settings.booAdvancedTrans,
                     Settings.booEnableNotif, Settings.booShowSideBar, Settings.booShowComments, Settings.booShowTips, Settings.intSoonBills})
                 Restart()
                 With Forms.frmMain
                     Assert.Equal({False, True, False, False, False, True, False}, {.mnuCloseTransWindow.Checked, .AdvancedIncomeTransactionsToolStripMenuItem.Checked,
                         .mnuEnableNotifications.Checked, .ShowSidebarToolStripMenuItem.Checked, .ShowCommentsToolStripMenuItem.Checked,
                         .mnuBillsSoon30Days.Checked, .mnuBillsSoon7Days.Checked})
                     Assert.False(.SideBar.Visible)
                 End With
                 ' The advanced-transactions setting carries into a newly shown add-transaction
                 ' window as its checked box.
                 Forms.frmAddTransaction.Show()
                 Assert.True(Forms.frmAddTransaction.chkUseAdvancedTran.Checked)
             End Sub)
    End Sub

    ''' <summary>
    ''' The bill dates are relative to today, so the outcome does not depend on when the test runs.
    ''' Internet (due in 3 days) falls inside the starting window, Phone (2 days past) is overdue,
    ''' and Insurance (12 days) appears only once the window widens to 14 days. The SAVINGS group
    ''' item of 50 and the account last dated in 2020 produce the automatic-deposit message ahead of
    ''' the bill notices.
    ''' </summary>
    <Fact>
    Public Sub BillsAreAnnouncedBeforeAnyTransaction()
        OnUi(Sub()
                 NewDataFolder()
                 MakeBills()
                 MakeBudget("Home", "SAVINGS", 50)
                 File.WriteAllText(Path.Combine(CommonDirectory, "InitialBalance.txt"), "1000,""01-Jan-20""" & vbCrLf)
                 File.WriteAllText(Path.Combine(CommonDirectory, "SavingsAccounts.txt"), """Item"",""01-Jan-20"",50,0,""01-Jan-20""" & vbCrLf)
                 StartMain()
                 Assert.Equal({"Automatic deposits have been made to your savings accounts.", "Bill Due Soon - Internet - $ 60.00", "Bill Overdue - Phone - $ 45.00"},
                              Forms.frmMain.lstNotifications.Items.Cast(Of String))
                 ' A single line in the per-account file shows that the automatic deposit was
                 ' written once.
                 Assert.Single(DataLines("SavingsAccounts - Item.txt"))
                 Forms.frmMain.mnuBillsSoon14Days.PerformClick()
                 ' Clicking the refresh label recomputes the notices with the new 14-day window,
                 ' which brings in Insurance.
                 Raise(Forms.frmMain.lblRefresh, "OnClick")
                 Assert.Contains("Bill Due Soon - Insurance - $ 120.00", Forms.frmMain.lstNotifications.Items.Cast(Of String))
             End Sub)
    End Sub

    ''' <summary>
    ''' 150 spent today on Food against a budget of 100 gives the over-budget notice at index 0.
    ''' With Internet due soon and Phone overdue, that makes 3 items; Insurance at 12 days is
    ''' outside the starting window and no savings file exists. Index 2 is therefore the Phone
    ''' notice, which opens the bills window, and index 0 opens the transactions window.
    ''' </summary>
    <Fact>
    Public Sub NotificationsPanelShowsHidesAndOpensWindows()
        OnUi(Sub()
                 NewDataFolder()
                 MakeBudget("Home", "Food", 100)
                 MakeBills()
                 File.WriteAllText(Path.Combine(CommonDirectory, "Transactions.txt"), """" & Format(Today, "dd-MMM-yy") & """,""Food"",""Market"",150,0,1" & vbCrLf)
                 StartMain()
                 With Forms.frmMain
                     Assert.Equal("You have gone over your monthly budget in 1 categories.", .lstNotifications.Items(0))
                     Assert.Equal(3, .lstNotifications.Items.Count)
                     Assert.True(.conNotifications.Visible)
                     ' Each click on the bottom status bar toggles the panel, so two clicks hide
                     ' it and then show it again.
                     Raise(.statBottomBar, "OnClick")
                     Assert.False(.conNotifications.Visible)
                     Raise(.statBottomBar, "OnClick")
                     Assert.True(.conNotifications.Visible)
                     .lstNotifications.SelectedIndex = 2
                     Raise(.lstNotifications, "OnDoubleClick")
                     Assert.True(Forms.frmBills.Visible)
                     ' The transactions window is hidden first so that the visibility check proves
                     ' the double-click showed it.
                     Forms.frmTransactions.Hide()
                     .lstNotifications.SelectedIndex = 0
                     Raise(.lstNotifications, "OnDoubleClick")
                     Assert.True(Forms.frmTransactions.Visible)
                     Raise(.lblCloseNotif, "OnClick")
                     Assert.False(.conNotifications.Visible)
                 End With
             End Sub)
    End Sub

    ''' <summary>
    ''' MakeBudget appends to the registry, so the combo lists Home then Lean in call order.
    ''' Selecting Lean (after Pump lets the selection event run) makes it the budget in use and
    ''' renames the budget header. It also copies Lean_Bud.txt to a historical file named with the
    ''' unpadded month followed by the year: for March 2025 that is "Historical
    ''' Budget_32025_Bud.txt".
    ''' </summary>
    <Fact>
    Public Sub SidebarSwitchesBudgetAndOpensWindows()
        OnUi(Sub()
                 NewDataFolder()
                 MakeBudget("Home", "Food", 100)
                 MakeBudget("Lean", "Fun", 50)
                 StartMain()
                 With Forms.frmMain
                     Assert.Equal({"Home", "Lean"}, .ToolStripCmbBudgets.Items.Cast(Of String))
                     .toolbuttonBudget.PerformClick()
                     .ToolStripCmbBudgets.SelectedItem = "Lean"
                     Pump()
                     Assert.Equal("Lean", Settings.BudgetInUse)
                     Assert.Equal("Budget - Lean", Forms.frmBudget.lblBudgetHeader.Text)
                     Assert.Equal(File.ReadAllText(Path.Combine(CommonDirectory, "Lean_Bud.txt")),
                                  File.ReadAllText(Path.Combine(CommonDirectory, "HistoricalBudgets", "Historical Budget_" & Today.Month & Today.Year & "_Bud.txt")))
                     ' The grid indexer takes the column first, so this is column 0 of row 1,
                     ' which holds Lean's only group.
                     Assert.Equal("Fun", Forms.frmTransactions.fxgCatTotals(0, 1).Value)
                     .toobuttonAddTran.PerformClick()
                     Assert.True(Forms.frmAddTransaction.Visible)
                     .toolbuttonBills.PerformClick()
                     Assert.True(Forms.frmBills.Visible)
                     .toobuttonReports.PerformClick()
                     Assert.True(Forms.frmSpendingHistory.Visible)
                     ' The transactions window is hidden so that its toolbar button is seen to
                     ' show it again.
                     Forms.frmTransactions.Hide()
                     .toolbuttonTransactions.PerformClick()
                     Assert.True(Forms.frmTransactions.Visible)
                 End With
             End Sub)
    End Sub

    ''' <summary>
    ''' The first answer confirms the PIN dialog and gives an empty new PIN, so the shown text must
    ''' contain the PIN and the PIN must stay the same. The second pair supplies "pin42x", which
    ''' replaces it.
    ''' </summary>
    <Fact>
    Public Sub PinIsShownAndChanged()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 Settings.strUserPin = "abc123"
                 Answer("Yes", "=")
                 Forms.frmMain.WhatsMyPinToolStripMenuItem.PerformClick()
                 Assert.Contains(lstDialogs, Function(s) s.Contains("abc123"))
                 Assert.Equal("abc123", Settings.strUserPin)
                 Answer("Yes", "=pin42x")
                 Forms.frmMain.WhatsMyPinToolStripMenuItem.PerformClick()
                 Assert.Equal("pin42x", Settings.strUserPin)
             End Sub)
    End Sub

    ' Closes every window and starts the main window again, as a new start does
    Private Sub Restart()
        ' OpenForms is copied with ToList first, because disposing a form takes it out of that
        ' collection and enumerating a collection while it changes throws.
        For Each frmOpen As Form In Application.OpenForms.Cast(Of Form).ToList()
            frmOpen.Dispose()
        Next
        StartMain()
    End Sub

    ' Raises a control's event (a label or list has no PerformClick)
    Private Sub Raise(ByVal ctlTarget As Control, ByVal strOn As String)
        ' The protected On-method is looked up on Control and invoked on the target, so any
        ' override runs and the event's handlers fire. Only names of Control methods that take a
        ' single EventArgs work here; any other name makes GetMethod return Nothing and the Invoke
        ' fails.
        GetType(Control).GetMethod(strOn, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctlTarget, {EventArgs.Empty})
        ' Pump lets any messages queued by the handlers run before the caller asserts.
        Pump()
    End Sub

    ' Internet due in 3 days, Phone 2 days overdue, Insurance due in 12 days, Licence due in five years (a two-digit year past 29)
    Private Sub MakeBills()
        ' Each tuple holds the id, name, amount and day offset from today; for example, with today
        ' at 10-Mar-25 Internet is due on 13-Mar-25. The remaining fields are fixed for every
        ' bill, including the Food category.
        Dim strLines = From t In {Tuple.Create(1, "Internet", 60, 3), Tuple.Create(2, "Phone", 45, -2), Tuple.Create(3, "Insurance", 120, 12), Tuple.Create(4, "Licence", 80, 1830)}
                       Select t.Item1 & ",""" & t.Item2 & """,""Co"",""Monthly""," & t.Item3 & ",""" & Format(Today.AddDays(t.Item4), "dd-MMM-yy") & """,""A"","""",""1"",""Food"",""Cheque"""
        File.WriteAllLines(Path.Combine(CommonDirectory, "BillList.txt"), strLines)
    End Sub

    ' A budget with one group and one item, added to the registry
    Private Sub MakeBudget(ByVal strName As String, ByVal strGroup As String, ByVal intAmount As Integer)
        ' Appending rather than overwriting lets repeated calls register several budgets in order.
        File.AppendAllText(Path.Combine(CommonDirectory, "BudgetFileRegistry.txt"), """" & strName & """" & vbCrLf)
        File.WriteAllText(Path.Combine(CommonDirectory, strName & "_Inc.txt"), """Salary"",1000" & vbCrLf)
        File.WriteAllText(Path.Combine(CommonDirectory, strName & "_Cat.txt"), """" & strGroup & """" & vbCrLf)
        ' The single budget line is always called "Item" and sits in the given group, so a group
        ' of "SAVINGS" turns it into a savings line.
        File.WriteAllText(Path.Combine(CommonDirectory, strName & "_Bud.txt"), """Item""," & intAmount & ",#FALSE#,10,""" & strGroup & """" & vbCrLf)
    End Sub
End Class
