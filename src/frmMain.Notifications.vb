Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    'BUDGET NOTIFICATION CODE
    Public Sub CompileNotifications()
        Dim intCounter As Integer = 0
        ' Each array starts with one element, so the loops below that run to .Count - 1 still make
        ' one pass even when no category file exists.
        Dim strMonthlyBudgetArray As String() = New String(0) {}
        Dim sinBudget As Single() = New Single(0) {}
        Dim sinUsed As Single() = New Single(0) {}
        Dim intBudgetCounter As Integer
        Dim datBillDateArray As Date() = New Date(0) {}
        Dim intBillsDueArray As Integer() = New Integer(0) {}
        Dim intBillCounter As Integer
        Dim strNameOfService As String() = New String(0) {}
        Dim sinBillAmount As Single() = New Single(0) {}
        Dim booAlreadyWroteItem As Boolean
        Dim intMonthListCount As Integer
        Dim intCatsOverBudget As Integer
        Dim sinBillAmt As Single
        Dim intWriteCount As Integer, intWritingCount As Integer
        Dim booWriteAlertAlready As Boolean
        Dim intWriteListCount As Integer
        Dim booAlreadyWriteBillItem As Boolean
        Dim intWriteBillListCount As Integer

        ' With notifications off, the status item is hidden and the list is left as it was,
        ' without clearing or rebuilding it.
        If My.Settings.booEnableNotif = False Then
            toolStatNotifications.Visible = False
            Exit Sub
        End If
        toolStatNotifications.Visible = True
        ' Clearing first means each call rebuilds the whole list. The duplicate-text checks
        ' further down only guard against repeats within a single call.
        lstNotifications.Items.Clear()

        ' Each record in _Cat.txt is one name. The three arrays are grown together, so index i in
        ' strMonthlyBudgetArray, sinBudget and sinUsed always refers to the same name. strCategory
        ' is reused as the read buffer by every loop that follows.
        If System.IO.File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt") Then
            ' Closing file number 1 first frees it in case an earlier reader left it open. The
            ' same step comes before each FileOpen below.
            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt", OpenMode.Input)
            intCounter = 0
            Do While Not EOF(1)
                Input(1, strCategory)

                ReDim Preserve strMonthlyBudgetArray(intCounter)
                ReDim Preserve sinBudget(intCounter)
                ReDim Preserve sinUsed(intCounter)
                strMonthlyBudgetArray(intCounter) = strCategory
                intCounter += 1
            Loop
            FileClose(1)
        End If

        If System.IO.File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt") Then
            ' _Bud.txt is reopened and scanned in full once for each name from _Cat.txt. Amounts
            ' are summed where a record's group field equals that name. For example, records
            ' (Movies, 20, …, Fun) and (Games, 30, …, Fun) give Fun a budget of 50.
            For intBudgetCounter = 0 To strMonthlyBudgetArray.Count - 1
                FileClose(1)
                FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt", OpenMode.Input)
                Do While Not EOF(1)
                    ' _Bud.txt records have five fields in this order. Reading them out of order
                    ' would shift every later value.
                    Input(1, strCategory)
                    Input(1, sinAmount)
                    Input(1, booExpTypeFixed)
                    Input(1, sinExpPercent)
                    Input(1, strGroup)
                    ' The match is on the group field, not the category field, so budgets are
                    ' totalled per group name from _Cat.txt.
                    If strGroup = strMonthlyBudgetArray(intBudgetCounter) Then
                        sinBudget(intBudgetCounter) = sinBudget(intBudgetCounter) + sinAmount
                    End If
                Loop
                FileClose(1)
            Next
        End If

        'body section tabulates if you went over in any category in the current month/year
        If System.IO.File.Exists(CommonDirectory & "\Transactions.txt") Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\Transactions.txt", OpenMode.Input)
            Do While Not EOF(1)
                booAlreadyWroteItem = False
                ' Transaction records have six fields. Only the date, category and amount are used
                ' here.
                Input(1, strDate)
                Input(1, strCategory)
                Input(1, strDescript)
                Input(1, sinAmount)
                Input(1, intAssetNum)
                Input(1, intTransNum)
                ' The text date is turned into a Date by implicit conversion, so a value that
                ' cannot be read as a date raises an exception here.
                datConvertDate = strDate
                For intMonthListCount = 0 To strMonthlyBudgetArray.Count - 1
                    ' A transaction counts only if its category equals a group name and its date
                    ' falls in the current calendar month and year. Exit For means only the first
                    ' matching name is credited if the list holds duplicates.
                    If strCategory = strMonthlyBudgetArray(intMonthListCount) And Today.Month = datConvertDate.Month _
                       And Today.Year = datConvertDate.Year Then
                        sinUsed(intMonthListCount) = sinUsed(intMonthListCount) + sinAmount
                        Exit For
                    End If
                Next
            Loop
            FileClose(1)
            'begin tabulating all over/under budget categories
            intCatsOverBudget = 0
            ' A group is over budget only when spending strictly exceeds its budget. For example,
            ' 50 budgeted and 50.00 used is not over, but 50.01 used is. This tally is reached
            ' only when Transactions.txt exists.
            For intWriteCount = 0 To sinBudget.Count - 1
                If sinBudget(intWriteCount) < sinUsed(intWriteCount) Then
                    intCatsOverBudget = intCatsOverBudget + 1
                End If
            Next
            If intCatsOverBudget > 0 Then
                ' The text must keep starting with "You have gone over", because
                ' lstNotifications_DoubleClick routes on that prefix to open the transactions
                ' window.
                lstNotifications.Items.Add("You have gone over your monthly budget in " & intCatsOverBudget & " categories.")
            End If
        End If

            'if you have bills, check if any are due today or in the next couple days, based on user input
            ReDim intBillsDueArray(0)
            ' The bill arrays are reset to one element before the bill file is read, matching the
            ' starting state of the budget arrays.
            ReDim strNameOfService(0)
            ReDim datBillDateArray(0)
            ReDim sinBillAmount(0)
            If System.IO.File.Exists(CommonDirectory & "\BillList.txt") Then
                sinBillAmt = 0
                FileClose(1)
                FileOpen(1, CommonDirectory & "\BillList.txt", OpenMode.Input)
                intBillCounter = 0
                ' Bill records have eleven fields in this fixed order. Only the service name,
                ' amount and the due date worked out after reading are kept per bill.
                Do While Not EOF(1)
                    Input(1, intIDNum)
                    Input(1, strService)
                    Input(1, strCompany)
                    Input(1, strInterval)
                    Input(1, sinBillAmt)
                    Input(1, strInitialDate)
                    Input(1, strAccountNum)
                    Input(1, strWeblink)
                    Input(1, strTelephone)
                    Input(1, strCategory)
                    Input(1, strMethodPayment)

                    ReDim Preserve datBillDateArray(intBillCounter)
                    ReDim Preserve strNameOfService(intBillCounter)
                    ReDim Preserve sinBillAmount(intBillCounter)
                    ReDim Preserve intBillsDueArray(intBillCounter)
                    ' datConvertDate is read right after this call as the bill's due date, so this
                    ' call must stay between the record read and the lines that use
                    ' datConvertDate.
                    CalcDueDate()
                    ' Any due date before the year 2000 is moved forward a century. For example,
                    ' 05-Mar-1924 becomes 05-Mar-2024.
                    If datConvertDate.Year < 2000 Then
                        datConvertDate = datConvertDate.AddYears(100)
                    End If
                    ' Formatting to dd-MMM-yyyy and converting back into the Date array drops any
                    ' time of day. That keeps the Date comparisons below on whole days.
                    datBillDateArray(intBillCounter) = Format(datConvertDate, "dd-MMM-yyyy")
                    strNameOfService(intBillCounter) = strService
                    sinBillAmount(intBillCounter) = sinBillAmt
                    intBillsDueArray(intBillCounter) = intIDNum
                    intBillCounter += 1
                Loop
                FileClose(1)
                'after reading and compiling list of bills, check for bills due soon and overdue bills
                For intWritingCount = 0 To intBillCounter - 1
                    ' "Due soon" means strictly after today and no later than today plus
                    ' intSoonBills days. For example, with a 3-day setting on the 10th, bills due
                    ' on the 11th through the 13th qualify, and a bill due on the 10th falls to
                    ' the overdue branch.
                    If datBillDateArray(intWritingCount).Date > Today.Date And datBillDateArray(intWritingCount).Date <= Today.Date.AddDays(My.Settings.intSoonBills) Then
                        booWriteAlertAlready = False
                        ' Duplicates are found by exact text, so two bills with the same service
                        ' name and amount produce only one line.
                        For intWriteListCount = 0 To lstNotifications.Items.Count - 1
                            If lstNotifications.Items.Item(intWriteListCount) = "Bill Due Soon - " & strNameOfService(intWritingCount) & " - $ " & Format(sinBillAmount(intWritingCount), "#0.00") Then
                                booWriteAlertAlready = True
                                Exit For
                            End If
                        Next
                        If booWriteAlertAlready = False Then
                            lstNotifications.Items.Add("Bill Due Soon - " & strNameOfService(intWritingCount) & " - $ " & Format(sinBillAmount(intWritingCount), "#0.00"))
                        End If
                    ElseIf datBillDateArray(intWritingCount).Date <= Today.Date Then
                        ' The overdue branch takes every due date up to and including today. Its
                        ' duplicate check works the same way as the due-soon one.
                        booAlreadyWriteBillItem = False
                        For intWriteBillListCount = 0 To lstNotifications.Items.Count - 1
                            If lstNotifications.Items.Item(intWriteBillListCount) = "Bill Overdue - " & strNameOfService(intWritingCount) & " - $ " & Format(sinBillAmount(intWritingCount), "#0.00") Then
                                booAlreadyWriteBillItem = True
                                Exit For
                            End If
                        Next
                        If booAlreadyWriteBillItem = False Then
                            lstNotifications.Items.Add("Bill Overdue - " & strNameOfService(intWritingCount) & " - $ " & Format(sinBillAmount(intWritingCount), "#0.00"))
                        End If
                    End If
                Next
            End If

            'if there were saving deposits made today, display a notification
            If booDepositsMade = True Then
                ' Each status message is inserted at index 0, so the last one inserted appears
                ' first. The mobile sync line ends up above auto-paid bills, then failed deposits,
                ' then deposits made. These flags are not reset here, so the messages repeat on
                ' every rebuild while the flags stay set.
                lstNotifications.Items.Insert(0, "Automatic deposits have been made to your savings accounts.")
            End If

            If booFailedDeposits = True Then
                lstNotifications.Items.Insert(0, "Some automatic savings account deposits failed - not enough free balance.")
            End If

            If booBillsAutoPaid = True Then
                lstNotifications.Items.Insert(0, "Automatic Withdrawal Bills have come due, were marked as paid and a transaction has been logged.")
            End If

            If booMobileSynced = True Then
                ' booNoFile chooses between reporting the synced count and reporting that nothing
                ' was found.
                If booNoFile = False Then
                    lstNotifications.Items.Insert(0, "Successfully synced " & intMobileSyncedCnt & " mobile transactions.")
                Else
                    lstNotifications.Items.Insert(0, "Sync complete, no mobile transactions found.")
                End If
            End If

            ' The count covers every line added above, including the status messages inserted at
            ' the top.
            toolStatNotifications.Text = "You have " & lstNotifications.Items.Count & _
                " notifications.  Click here to see/hide."

    End Sub
    ''' <summary>
    ''' Turning notifications off hides both the status item and the panel. Turning them on shrinks
    ''' the panel to 10 high and rebuilds the list at once, because CompileNotifications exits early
    ''' while the setting is off.
    ''' </summary>
    Private Sub mnuEnableNotifications_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnableNotifications.Click
        If mnuEnableNotifications.Checked = True Then
            mnuEnableNotifications.Checked = False
            toolStatNotifications.Visible = False
            conNotifications.Visible = False
            My.Settings.booEnableNotif = False
        Else
            mnuEnableNotifications.Checked = True
            toolStatNotifications.Visible = True
            My.Settings.booEnableNotif = True
            conNotifications.Height = 10
            CompileNotifications()
        End If
    End Sub

    ''' <summary>
    ''' Each bills-soon handler unchecks every item in the dropdown and then checks its own, so
    ''' exactly one window length shows as chosen.
    ''' </summary>
    Private Sub mnuBillsSoon1Day_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBillsSoon1Day.Click
        Dim mnuChangeChecks As ToolStripMenuItem
        For Each mnuChangeChecks In mnuBillsSoonMenu.DropDownItems
            mnuChangeChecks.Checked = False
        Next
        mnuBillsSoon1Day.Checked = True
        ' The new window is used by CompileNotifications on its next run. Nothing here rebuilds
        ' the list.
        My.Settings.intSoonBills = 1
    End Sub

    Private Sub mnuBillsSoon3Days_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBillsSoon3Days.Click
        Dim mnuChangeChecks As ToolStripMenuItem
        For Each mnuChangeChecks In mnuBillsSoonMenu.DropDownItems
            mnuChangeChecks.Checked = False
        Next
        mnuBillsSoon3Days.Checked = True
        ' Same pattern as the 1-day handler, with a 3-day window.
        My.Settings.intSoonBills = 3
    End Sub

    Private Sub mnuBillsSoon7Days_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBillsSoon7Days.Click
        Dim mnuChangeChecks As ToolStripMenuItem
        For Each mnuChangeChecks In mnuBillsSoonMenu.DropDownItems
            mnuChangeChecks.Checked = False
        Next
        mnuBillsSoon7Days.Checked = True
        ' Same pattern, with a 7-day window.
        My.Settings.intSoonBills = 7
    End Sub

    Private Sub mnuBillsSoon10Days_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBillsSoon10Days.Click
        Dim mnuChangeChecks As ToolStripMenuItem
        For Each mnuChangeChecks In mnuBillsSoonMenu.DropDownItems
            mnuChangeChecks.Checked = False
        Next
        mnuBillsSoon10Days.Checked = True
        ' Same pattern, with a 10-day window.
        My.Settings.intSoonBills = 10
    End Sub

    Private Sub mnuBillsSoon14Days_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBillsSoon14Days.Click
        Dim mnuChangeChecks As ToolStripMenuItem
        For Each mnuChangeChecks In mnuBillsSoonMenu.DropDownItems
            mnuChangeChecks.Checked = False
        Next
        mnuBillsSoon14Days.Checked = True
        ' Same pattern, with a 14-day window.
        My.Settings.intSoonBills = 14
    End Sub

    Private Sub mnuBillsSoon30Days_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBillsSoon30Days.Click
        Dim mnuChangeChecks As ToolStripMenuItem
        For Each mnuChangeChecks In mnuBillsSoonMenu.DropDownItems
            mnuChangeChecks.Checked = False
        Next
        mnuBillsSoon30Days.Checked = True
        ' Same pattern, with a 30-day window.
        My.Settings.intSoonBills = 30
    End Sub

    Private Sub SavingsAccountsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavingsAccountsToolStripMenuItem.Click
        frmSavings.Show()
    End Sub

    Private Sub timCheckSavingsDeposits_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timCheckSavingsDeposits.Tick
        ' The daily work runs on the first tick of each calendar day. On the first tick after
        ' start the stored value is still Nothing, so it runs then too.
        If datDateTimeLastTimerFire = Nothing Or datDateTimeLastTimerFire.Date <> Today.Date Then
            ' Today carries no time of day, and only the date part is compared. Storing it before
            ' the work means later ticks that day skip the block.
            datDateTimeLastTimerFire = Today
            FindFreeBalance(True)
            ' CheckSavingsDeposits runs between the two FindFreeBalance calls, first with True and
            ' then with False, and PayAutoBills runs last. The order of these four calls is kept
            ' as written.
            CheckSavingsDeposits()
            FindFreeBalance(False)
            PayAutoBills()
            'the day the quick card last went out is kept, so a restart does not send it again
            Dim strLastCard As String = ""
            FileClose(1)
            ' DailyQuickCard.txt holds one value, the day the quick card was last sent, in
            ' dd-MMM-yy form. If the file is missing, strLastCard stays as set above and cannot
            ' match today.
            If System.IO.File.Exists(CommonDirectory & "\DailyQuickCard.txt") Then
                FileOpen(1, CommonDirectory & "\DailyQuickCard.txt", OpenMode.Input)
                Input(1, strLastCard)
                FileClose(1)
            End If
            If My.Settings.booEmailDaily = True And strLastCard <> Format(Today, "dd-MMM-yy") Then
                ' Today's date is written before the email goes out, so the card is not sent again
                ' that day even if sending fails. Output mode replaces the earlier value.
                FileOpen(1, CommonDirectory & "\DailyQuickCard.txt", OpenMode.Output)
                Write(1, Format(Today, "dd-MMM-yy"))
                FileClose(1)
                ' The menu handler is reused directly, passing along the timer's sender and event
                ' arguments.
                EmailBudgetQuickCardToolStripMenuItem_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub AssetManagementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssetManagementToolStripMenuItem.Click
        frmAssets.Show()
        frmAssets.BringToFront()
        ' frmActiveForm records which window was brought forward.
        ' ToolStripCmbBudgets_SelectedIndexChanged checks it to decide whether to reopen the
        ' budget window.
        frmActiveForm = frmAssets
    End Sub

    Private Sub ShowSidebarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowSidebarToolStripMenuItem.Click
        If ShowSidebarToolStripMenuItem.Checked = True Then
            ShowSidebarToolStripMenuItem.Checked = False
            My.Settings.booShowSideBar = False
            SideBar.Visible = False
        Else
            ShowSidebarToolStripMenuItem.Checked = True
            My.Settings.booShowSideBar = True
            SideBar.Visible = True
        End If
    End Sub

    Private Sub toolbuttonBudget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbuttonBudget.Click
        frmBudget.Show()
        frmBudget.BringToFront()
        frmActiveForm = frmBudget
        ' frmActiveForm is set before ReadNotes so that it receives the window just shown. Of
        ' these toolbar buttons, only this one enables budget printing.
        ReadNotes(frmActiveForm)
        PrintBudgetToolStripMenuItem.Enabled = True
    End Sub
    Private Sub toolbuttonTransactions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbuttonTransactions.Click
        frmTransactions.Show()
        frmTransactions.BringToFront()
        frmActiveForm = frmTransactions
        ReadNotes(frmActiveForm)
    End Sub
    Private Sub toolbuttonBills_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbuttonBills.Click
        ' The flag is set before Show, so anything run while frmBills is first shown already sees
        ' it.
        booBillsOpenedByUser = True
        frmBills.Show()
        frmBills.BringToFront()
        frmActiveForm = frmBills
        ReadNotes(frmActiveForm)
    End Sub
    Private Sub toobuttonReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toobuttonReports.Click
        frmSpendingHistory.Show()
        frmSpendingHistory.BringToFront()
        frmActiveForm = frmSpendingHistory
        ReadNotes(frmActiveForm)
    End Sub
    Private Sub toobuttonAddTran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toobuttonAddTran.Click
        frmAddTransaction.Show()
        frmAddTransaction.BringToFront()
        ' Focus is set after BringToFront, so typing goes straight to the description box.
        frmAddTransaction.txtDescription.Focus()
    End Sub

    Private Sub FinancialReportsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinancialReportsToolStripMenuItem.Click
        ' Does the same as the reports toolbar button.
        frmSpendingHistory.Show()
        frmSpendingHistory.BringToFront()
        frmActiveForm = frmSpendingHistory
        ReadNotes(frmActiveForm)
    End Sub

    Private Sub SaveBudgetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBudgetToolStripMenuItem.Click
        frmBudget.SaveBudget()
    End Sub

    Private Sub SaveBudgetAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBudgetAsToolStripMenuItem.Click
        frmBudget.SaveAsBudget()
    End Sub

    Private Sub NotesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotesToolStripMenuItem.Click
        frmNotes.Show()
        frmNotes.BringToFront()
    End Sub

    Private Sub ShowAllNotesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowAllNotesToolStripMenuItem.Click
        ' Every note in Notes.txt opens in its own new frmNoteDisplay window. The four pin flags
        ' are read only to stay aligned with the six-field record.
        If System.IO.File.Exists(CommonDirectory & "\Notes.txt") Then
            Dim NewNote As frmNoteDisplay
            FileClose(1)
            FileOpen(1, CommonDirectory & "\Notes.txt", OpenMode.Input)
            Do While Not EOF(1)
                Input(1, strNote)
                Input(1, booPinBudget)
                Input(1, booPinTranLog)
                Input(1, booPinBills)
                Input(1, booPinAssets)
                Input(1, datConvertDate)
                NewNote = New frmNoteDisplay
                NewNote.Show()
                NewNote.BringToFront()
                NewNote.lblNote.Text = strNote
                ' The date is shown as month name, day and year. For example, 5 March 2024 shows
                ' as "March 5, 2024".
                NewNote.lblDate.Text = MonthName(datConvertDate.Month) & " " & datConvertDate.Day & ", " & datConvertDate.Year
            Loop
            FileClose(1)
        End If
    End Sub

    Private Sub PasswordProtectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasswordProtectionToolStripMenuItem.Click
        ' When turning protection on, an empty answer from the prompt turns it back off. InputBox
        ' also returns empty text when cancelled. Turning protection off leaves strPassword as it
        ' was.
        If PasswordProtectionToolStripMenuItem.Checked = False Then
            PasswordProtectionToolStripMenuItem.Checked = True
            My.Settings.booPasswordProtect = True
            My.Settings.strPassword = InputBox("Please choose your password", "Choose Password")
            If My.Settings.strPassword = "" Then
                My.Settings.booPasswordProtect = False
                PasswordProtectionToolStripMenuItem.Checked = False
            End If
        Else
            PasswordProtectionToolStripMenuItem.Checked = False
            My.Settings.booPasswordProtect = False
        End If
    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        frmPassword.Show()
        ' The change-password panel is shown and the password-entry panel hidden, and the window
        ' height is set to 208.
        frmPassword.panChangePass.Visible = True
        frmPassword.panPassInput.Visible = False
        frmPassword.Height = 208
    End Sub

    Private Sub ExportTransactionsTocsvToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportTransactionsTocsvToolStripMenuItem.Click
        frmExport.Show()
    End Sub

    Private Sub AdvancedIncomeTransactionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvancedIncomeTransactionsToolStripMenuItem.Click
        ' The checkmark and My.Settings.booAdvancedTrans are flipped together, so they always
        ' agree after a click.
        If AdvancedIncomeTransactionsToolStripMenuItem.Checked = True Then
            My.Settings.booAdvancedTrans = False
            AdvancedIncomeTransactionsToolStripMenuItem.Checked = False
        Else
            My.Settings.booAdvancedTrans = True
            AdvancedIncomeTransactionsToolStripMenuItem.Checked = True
        End If
    End Sub

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        About.Show()
    End Sub

    Private Sub UnlockFullVersionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlockFullVersionToolStripMenuItem.Click
        frmKeyValidater.Show()
    End Sub
End Class
