' Builds the main window from saved settings when it loads, and handles the menu commands that
' open the other windows or start a new budget. The load handler runs its steps in a fixed order.
' It sets the title, the password lock and the menu check states. It then confirms that the budget
' in use is listed in the registry text file, runs the balance, savings, bill and notification
' routines, and shows the transactions window. Last, it copies that budget's three data files into
' a monthly backup folder. The registry and data files are read and written through file channel
' 1, and the notifications panel is animated by a timer that steps through the shared counter
' intAnimateCnt.
Imports System.IO


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If My.Settings.booFullVersActivated = True Then
            UnlockFullVersionToolStripMenuItem.Visible = False
            Me.Text = "MoneyPlan"
        Else
            UnlockFullVersionToolStripMenuItem.Visible = True
            Me.Text = "MoneyPlan - Trial Version"

        End If

        'enable/disable password protect -----------------------------------------------------------------------------------------------------------------------------------------
        If My.Settings.booPasswordProtect = True Then
            ' The main form stays disabled so it takes no input while the password window is up,
            ' and nothing in this handler enables it again.
            Me.Enabled = False
            frmPassword.Show()
            frmPassword.Height = 130
            frmPassword.panPassInput.Visible = True
        End If

        'sets advance income mode ------------------------------------------------------------------------------------------------------------------------------------------------
        If My.Settings.booAdvancedTrans = True Then
            AdvancedIncomeTransactionsToolStripMenuItem.Checked = True
        End If

        'closes open bar -------------------------------
        conNotifications.Height = 10
        ' The panel starts collapsed at 10 pixels, its top 50 pixels above the form's bottom edge;
        ' the open animation grows it upward from this spot.
        conNotifications.Top = Me.Height - 50

        'check for updates on first run --------------------------------------------------------------------------
        If My.Settings.booFirstTimeOpen = True Then
            ' The status text and blinker show that the update check is running while the two
            ' threads work in the background.
            toolStatusMsg.Text = "Checking for updates..."
            toolStatusMsg.Visible = True
            timStatusBlinker.Enabled = True
            Try
                FTPThread = New System.Threading.Thread(AddressOf Me.CheckForUpdatesThread)

                FTPThread.Start()

                FTPRegisterThread = New System.Threading.Thread(AddressOf Me.UploadFTPRegisterFile)

                FTPRegisterThread.Start()

            Catch
                ' The Catch only covers a failure to create or start the threads, not errors
                ' raised inside them later.
                toolStatusMsg.Text = "Update Check Failed..."
                toolStatusMsg.Visible = False
                timStatusBlinker.Enabled = False
            End Try

        End If

        CheckFirstStartup()

        'makes sure budget in use is not deleted -----------------------------------------------------------------------------------------------------------------------------------------
        Dim BudgetExists As Boolean
        ' With no budget saved, the first name in the registry becomes the budget in use. For
        ' example, a registry holding "Home","Trip" selects Home. A missing or empty registry
        ' leaves the setting blank.
        If My.Settings.BudgetInUse = "" Then
            'checks if budget registry exists -----------------------------------------------------------
            If File.Exists(CommonDirectory & "\BudgetFileRegistry.txt") Then
                ' Channel 1 is closed first in case it was left open, because FileOpen fails on a
                ' file number that is already in use.
                FileClose(1)
                FileOpen(1, CommonDirectory & "\BudgetFileRegistry.txt", OpenMode.Input)
                If Not EOF(1) Then
                    Input(1, strRealBudgetInUse)
                End If
                FileClose(1)
                My.Settings.BudgetInUse = strRealBudgetInUse
            End If
        Else
            ' Each registry entry is compared with the saved name. If the name isn't found, or the
            ' registry file is missing, BudgetExists stays False and the budget in use is cleared.
            BudgetExists = False
            If File.Exists(CommonDirectory & "\BudgetFileRegistry.txt") Then
                FileClose(1)
                FileOpen(1, CommonDirectory & "\BudgetFileRegistry.txt", OpenMode.Input)
                While Not EOF(1)
                    Input(1, strRealBudgetInUse)
                    If strRealBudgetInUse = My.Settings.BudgetInUse Then
                        BudgetExists = True
                        Exit While
                    End If
                End While
                FileClose(1)
            End If
            If BudgetExists = False Then
                My.Settings.BudgetInUse = ""
                strRealBudgetInUse = ""
            End If
        End If

        'setting menu items states
        mnuCloseTransWindow.Checked = My.Settings.booCloseTransWindow
        PasswordProtectionToolStripMenuItem.Checked = My.Settings.booPasswordProtect
        AutoPayBillsMarkedAsAutomaticWithdrawlToolStripMenuItem.Checked = My.Settings.booAutoPayBills

        ' The month and year views start at today's date.
        intSelectedMonth = Today.Month
        intSelectedYear = Today.Year
        ' The global copy follows the checked setting, which overwrites whatever the registry scan
        ' left in it.
        strRealBudgetInUse = My.Settings.BudgetInUse

        Dim itmItem As ToolStripMenuItem

        'clears bills soom submenu
        For Each itmItem In mnuBillsSoonMenu.DropDownItems
            ' Every entry is unchecked before one is checked. A saved value other than 1, 3, 7,
            ' 10, 14 or 30 leaves none checked.
            itmItem.Checked = False
        Next

        'selects correct bills parameter on main form
        Select Case My.Settings.intSoonBills

            Case 1
                mnuBillsSoon1Day.Checked = True
            Case 3
                mnuBillsSoon3Days.Checked = True
            Case 7
                mnuBillsSoon7Days.Checked = True
            Case 10
                mnuBillsSoon10Days.Checked = True
            Case 14
                mnuBillsSoon14Days.Checked = True
            Case 30
                mnuBillsSoon30Days.Checked = True

        End Select

        '------------------------------------------------------------------------------------------------------------------------------------

        'makes sidebar check state and visiblity the same
        If My.Settings.booShowSideBar = True Then
            ShowSidebarToolStripMenuItem.Checked = True
            SideBar.Visible = True
        Else
            ShowSidebarToolStripMenuItem.Checked = False
            SideBar.Visible = False
        End If
        If My.Settings.booEnableNotif = True Then
            mnuEnableNotifications.Checked = True
        Else
            mnuEnableNotifications.Checked = False
        End If

        'showing comments ---------------------------------------------------------------------------------------------------------------------------------------------

        If My.Settings.booShowComments = True Then
            ShowCommentsToolStripMenuItem.Checked = True
        Else
            ShowCommentsToolStripMenuItem.Checked = False
        End If

        If My.Settings.booEmailDaily = True Then
            EmailBudgetReportDailyToolStripMenuItem.Checked = True
        Else
            EmailBudgetReportDailyToolStripMenuItem.Checked = False
        End If

        'Loading Budget list -------------------------------------------------------------------------------------------------------------------
        UpdateBudgetList()

        ' These routines run in this order on every load: balance, free-balance cleanup, savings
        ' deposits, free-balance text, auto bills, then notifications.
        CalcBalanceMainScreen()
        'delete expired free budget days 
        FindFreeBalance(True)

        'deposits any balance in the budget: ------------------------------------------------------------------------------------------------------------------------------------

        CheckSavingsDeposits()

        'finds free balance amount and sets text:
        FindFreeBalance(False)

        'withdraws bills marked as auto ----------------------------------------------------------------------------------------------------------------------------------
        PayAutoBills()
        CompileNotifications()

        If My.Settings.booEnableNotif = True Then
            toolStatNotifications.Visible = True
            ' The counter is reset so the animation always begins at its first step.
            intAnimateCnt = 0
            ' The panel opens by itself only when lstNotifications holds items once
            ' CompileNotifications has run.
            If lstNotifications.Items.Count > 0 Then
                conNotifications.Visible = True
                timAnimateNotifications.Enabled = True
            End If
        End If

        'shows the transactions window @ startup --------------------------------------------------------------------------
        frmTransactions.Show()
        ' frmActiveForm records the window most recently brought up from the menu, so the
        ' transactions window starts as that window.
        frmActiveForm = frmTransactions

        'sets password focus
        If My.Settings.booPasswordProtect = True Then
            ' The transactions window was shown after the password window, so the password window
            ' is brought back in front and given focus.
            frmPassword.BringToFront()
            frmPassword.Focus()
            frmPassword.txtPassword.Focus()
        End If


        ' CreateDirectory does nothing if the folder already exists, so this is safe to run on
        ' every load.
        My.Computer.FileSystem.CreateDirectory(CommonDirectory & "\HistoricalBudgets")
        'copy files for  backup ----------------------------------------------------------------------------------------------------------

        If System.IO.File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt") Then
            ' The backup name is the month joined to the year with no separator and no budget
            ' name. For example, March 2024 gives "Historical Budget_32024_Bud.txt" and November
            ' 2024 gives "112024". Because overwrite is True, every load in the same month
            ' replaces that month's copy, whichever budget is open.
            My.Computer.FileSystem.CopyFile(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt",
                                            CommonDirectory & "\HistoricalBudgets\Historical Budget_" &
                                            Today.Month() & Today.Year & "_Bud.txt", True)
        End If

        ' The income file is copied under the same month and year naming.
        If System.IO.File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc.txt") Then
            My.Computer.FileSystem.CopyFile(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc.txt",
                                                    CommonDirectory & "\HistoricalBudgets\Historical Budget_" &
                                                    Today.Month() & Today.Year & "_Inc.txt", True)
        End If


        ' The category file is copied under the same month and year naming.
        If System.IO.File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt") Then
            My.Computer.FileSystem.CopyFile(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt",
                                                    CommonDirectory & "\HistoricalBudgets\Historical Budget_" &
                                                    Today.Month() & Today.Year & "_Cat.txt", True)
        End If

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each window command shows its form, raises it and records it in frmActiveForm.
    ''' </summary>
    Private Sub BudgetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BudgetToolStripMenuItem.Click
        frmBudget.Show()
        frmBudget.BringToFront()
        frmActiveForm = frmBudget

    End Sub

    Private Sub TransactionLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransactionLogToolStripMenuItem.Click
        frmTransactions.Show()
        frmTransactions.BringToFront()
        frmActiveForm = frmTransactions

    End Sub

    ''' <summary>
    ''' Unlike the other window commands, this one leaves frmActiveForm unchanged.
    ''' </summary>
    Private Sub AddTransactionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTransactionToolStripMenuItem.Click
        frmAddTransaction.Show()
        frmAddTransaction.BringToFront()

    End Sub

    Private Sub BillTrackingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BillTrackingToolStripMenuItem.Click
        ' The flag is set before Show, so it already holds True when the bills form opens.
        booBillsOpenedByUser = True
        frmBills.Show()
        frmBills.BringToFront()
        frmActiveForm = frmBills

    End Sub

    ''' <summary>
    ''' Prompts until the name is blank, or valid and not yet registered. The default is "Budget_"
    ''' plus the date, e.g. Budget_05-Mar-24. InputBox returns an empty string on Cancel, which
    ''' exits here, and the budget window is also closed if no budget is in use.
    ''' </summary>
    Sub NewBudgetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBudgetToolStripMenuItem.Click
        Dim BudgetExists As Boolean
        Dim strRegisteredName As String
        While True
            strBudgetName = InputBox("New budget name", "New Budget", "Budget_" & Format(Today(), "dd-MMM-yy"))
            'checks for blank name-------------------------------------------------------
            If strBudgetName = "" Then
                If strRealBudgetInUse = "" Then
                    frmBudget.Close()
                End If
                Exit Sub
            End If

            'checks for characters a file name can't hold (the name becomes the budget's file names)-----------
            If strBudgetName.IndexOfAny("\/:*?""<>|".ToCharArray()) <> -1 Then
                MessageBox.Show("A budget name can't contain any of these characters: \ / : * ? "" < > |", "MoneyPlan", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Skips the registry check and asks again.
                Continue While
            End If

            'checks if budget registry exists -----------------------------------------------------------
            If File.Exists(CommonDirectory & "\BudgetFileRegistry.txt") Then
                ' Reads every registered name and compares each one with the entry. If no registry
                ' file exists yet, any valid name is accepted.
                FileClose(1)
                FileOpen(1, CommonDirectory & "\BudgetFileRegistry.txt", OpenMode.Input)
                BudgetExists = False
                strRegisteredName = ""
                While Not EOF(1)
                    Input(1, strRegisteredName)
                    If strBudgetName = strRegisteredName Then
                        BudgetExists = True
                        Exit While
                    End If
                End While
                FileClose(1)
                If BudgetExists = False Then
                    Exit While
                ElseIf BudgetExists = True Then
                    ' The loop carries on, so the user is asked again.
                    MessageBox.Show("Name already taken. You must choose a unique name for the new budget.", "MoneyPlan", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Exit While
            End If
        End While

        ' The budget window is closed before the switch, so it reopens below for the new budget.
        frmBudget.Close()

        My.Settings.BudgetInUse = strBudgetName
        strRealBudgetInUse = strBudgetName
        ToolStripCmbBudgets.Items.Add(strBudgetName)
        ToolStripCmbBudgets.Text = strBudgetName

        'enters new budget name into registry: ------------------------------------------------------------------------------------------------------------------
        FileClose(1)
        ' Write stores the name as a quoted field, which is the form Input reads back in the load
        ' handler.
        FileOpen(1, CommonDirectory & "\BudgetFileRegistry.txt", OpenMode.Append)
        Write(1, strBudgetName)
        FileClose(1)

        'creates fresh budget data files --------------------------------------------------------------------------------------------------------------------
        FileClose(1, 2, 3)
        ' Append creates each file empty if it is absent, and keeps the contents of any file that
        ' already has this name.
        FileOpen(1, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt", OpenMode.Append)
        FileOpen(2, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc.txt", OpenMode.Append)
        FileClose(1, 2)

        'creates default categories
        Dim strCategoryList() As String = {"Housing", "Utilities", "Food", "Transportation", "Recreation", "Miscellaneous"}

        FileOpen(1, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt", OpenMode.Append)
        ' Each default category becomes one quoted field in the category file.
        For i = 0 To strCategoryList.Length - 1
            Write(1, strCategoryList(i))
        Next
        FileClose(1)

        'calls forms ----------------------------------------------------------------------------------------------------------------------------------
        booNewBudget = True

        ' booNewBudget is already True when the budget window is shown.
        frmBudget.Show()
        frmBudget.Category.Items.Clear()

        For i = 0 To strCategoryList.Count - 1
            If strCategoryList(i) <> " " And strCategoryList(i) <> "" Then
                frmBudget.Category.Items.Add(strCategoryList(i))
            End If
        Next

        ' SAVINGS is added only to the list in the window, after the defaults; it is never written
        ' to the category file.
        frmBudget.Category.Items.Add("SAVINGS")

    End Sub

    Private Sub OpenBudgetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenBudgetToolStripMenuItem.Click
        'open budget form:-------------------------------------------------------------------------------------------
        frmSavedBudgets.Show()

        'disable form while budget chooser is up --------------------------------------------------------------------------------------------------------
        Me.Enabled = False

    End Sub

    Private Sub mnuCloseTransWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCloseTransWindow.Click
        ' The check mark and the setting are flipped together so they always match.
        If mnuCloseTransWindow.Checked = True Then
            mnuCloseTransWindow.Checked = False
            My.Settings.booCloseTransWindow = False
        Else
            mnuCloseTransWindow.Checked = True
            My.Settings.booCloseTransWindow = True
        End If

    End Sub

    Private Sub statBottomBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles statBottomBar.Click
        ' Opening resets Top and restarts the animation from step zero. Closing hides the panel
        ' and collapses it to 10 pixels but leaves Top where the animation moved it, which is why
        ' opening sets Top again.
        If My.Settings.booEnableNotif = True Then
            If conNotifications.Visible = False Then
                conNotifications.Top = Me.Height - 50
                conNotifications.Visible = True
                intAnimateCnt = 0
                timAnimateNotifications.Enabled = True
            Else
                conNotifications.Visible = False
                conNotifications.Height = 10
            End If
        End If
    End Sub

    Private Sub timAnimateNotifications_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timAnimateNotifications.Tick
        intAnimateCnt = intAnimateCnt + 1
        ' Each tick grows the panel 30 pixels upward, and the tick that reaches 5 still grows it.
        ' A full run is therefore 5 steps of 30 pixels, taking the collapsed height of 10 to 160.
        ' The counter goes back to 0 so the next opening starts fresh.
        If intAnimateCnt = 5 Then
            timAnimateNotifications.Enabled = False
            intAnimateCnt = 0
        End If

        ' Moving Top up by the same 30 pixels keeps the bottom edge fixed, so the panel grows
        ' upward. Over five ticks Top goes from 50 to 200 pixels above the form's bottom edge.
        conNotifications.Height = conNotifications.Height + 30
        conNotifications.Top = conNotifications.Top - 30

    End Sub
End Class
