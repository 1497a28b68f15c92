' Keeps the program's shared state in public module fields and reads and rewrites comma-delimited
' text files under CommonDirectory through numbered VB file handles. Each routine closes a number
' before opening it, because numbers 1 to 4 are reused everywhere. UpdateTransactions rebuilds the
' transaction form's category, income and expense grids from the category, budget, savings and
' transaction files, then calls FindFreeBalance, which turns the sinBalance it left into
' sinAvailBalance. PayAutoBills loads bill fields into globals and calls CalcDueDate, which
' answers in datConvertDate. Savings routines copy SavingsAccounts.txt into a buffer file and swap
' it in, and smaller helpers handle notes, the budget list, label fonts and cell comments.
Imports System.IO

Module Module1

    ''' <summary>
    ''' Trial limit on how many transaction records are read.
    ''' </summary>
    Public Const MaxTransactions As Integer = 100
    ''' <summary>
    ''' Help text whose paragraphs are joined by two CrLf pairs, so each paragraph appears as its
    ''' own block with a blank line between.
    ''' </summary>
    Public Const BudgetExpensesQuickHelp As String = "Record all your monthly expenses here, and assign them to a category by selecting from the dropdown list in the far right column." & ControlChars.CrLf & ControlChars.CrLf & "For example, you might have a Mortgage/Rent to pay, as well as a Condo Fee.  Enter each of these on a seperate line, and then assign both of them to the 'Housing' categories." & ControlChars.CrLf & ControlChars.CrLf & "Repeat this process for everything you spend money on each month.  Don't forget to record expenses for utilities, food, transporation, clothing, recreational spending, and other miscellaneous costs that you have." & ControlChars.CrLf & ControlChars.CrLf & "Your goal is to account for everything you might spend money on throughout the month." & ControlChars.CrLf & ControlChars.CrLf & "Hopefully after you've entered all of your expenses, you have money left over for savings.  Its good to save for specific things, like emergency spending, vacation, a new car, furniture, etc.  Anything that you might spend money on that doesn't occur on a consistent monthly basis." & ControlChars.CrLf & ControlChars.CrLf & "To create a 'Savings Account' for each specific item, type the name of that item into the 'Expense' column, and then from the Category drop down list choose 'SAVINGS'.  Now whatever amount you have set for this Savings Account, that is the amount that will be banked every month, at the end of the month."

    'Used in budget.vb - stores category values from budget.txt
    Public strCategory As String
    ''' <summary>
    ''' sinAmount is the target of every amount read in this module: budget lines, transactions and
    ''' pay history records. It only holds a value until the next routine reads another record, so
    ''' it cannot be relied on across calls.
    ''' </summary>
    Public sinAmount As Single
    Public booExpTypeFixed As Boolean
    Public sinExpPercent As Single
    Public strExpType As String
    ''' <summary>
    ''' Fifth field of each _Bud.txt line. The value "SAVINGS" marks a savings account deposit line;
    ''' any other value names the category row in fxgCatTotals that the line's amount is added to.
    ''' </summary>
    Public strGroup As String

    'Transaction variables
    Public sinAvailBalance As Single = 0

    'Transactions.vb
    Public strDate As String
    Public strDescript As String
    ''' <summary>
    ''' Running balance. UpdateTransactions and CalcBalanceMainScreen start it from
    ''' InitialBalance.txt and then add or subtract transactions. FindFreeBalance reads it as the
    ''' starting point for sinAvailBalance, so it must be current before that call.
    ''' </summary>
    Public sinBalance As Single
    Public intCurrentMonth As Integer
    ''' <summary>
    ''' Total of the budget column over all rows not prefixed with "&gt;", set by
    ''' UpdateTransactions. Heading and divider rows add 0 because their budget cells are still
    ''' empty when the sum is taken.
    ''' </summary>
    Public sinBudget As Single
    ''' <summary>
    ''' Scratch date reused by most routines. It is also CalcDueDate's output, the next due date,
    ''' which PayAutoBills reads immediately after the call; any date parsing in between would
    ''' overwrite it.
    ''' </summary>
    Public datConvertDate As Date
    Public intRow As Integer

    ''' <summary>
    ''' Folder that holds every data file; each path in this module is this folder, a backslash and
    ''' a file name.
    ''' </summary>
    Public CommonDirectory As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\MoneyPlan"
    Public sinTotIncome, sinTotExpense, sinInitialBalance As Single
    Public intLastMonth As Integer
    ''' <summary>
    ''' Date stored with the initial balance. Only transactions dated on or after it change
    ''' sinBalance, so entries before a balance correction are ignored.
    ''' </summary>
    Public datDateBalCorrected As Date


    'Bills.txt
    Public intTransNum As Long '-- transaction number for transactions.txt
    ''' <summary>
    ''' CalcDueDate overwrites strDueDate and strMethodPayment while scanning a PayHistory file.
    ''' After that call they hold the last history record's values rather than those read from
    ''' BillList.txt.
    ''' </summary>
    Public strDueDate, strMethodPayment As String
    ''' <summary>
    ''' Must be set before CalcDueDate is called, because that routine opens the file named
    ''' PayHistory followed by this number and .txt.
    ''' </summary>
    Public intIDNum As Long '-- used to Identify bills to the specific payment history files
    ''' <summary>
    ''' Both are read by CalcDueDate. It steps through the intervals Monthly, Quarterly and
    ''' Annually, and Inactive pushes the due date far ahead. Any other value leaves the result at
    ''' the start date once a payment exists.
    ''' </summary>
    Public strInitialDate, strInterval As String '-- used to record the start date of the payment.  And how often the payment reoccurs

    'used to note the need to wipe out old budget data in notes when switching budgets
    Public booNewBudget As Boolean

    'Budget variables
    Public booInactiveTitlePosted As Boolean = False
    ''' <summary>
    ''' UpdateTransactions builds the first day of this month and year. It uses that date to choose
    ''' between a historical and the live budget, and to filter transactions in month or year view.
    ''' </summary>
    Public intSelectedMonth As Integer  '--the month being displayed
    Public intSelectedYear As Integer  '-- the year being displayed

    Public booKeyValid As Boolean = False

    'Note.txt variables
    Public strNote As String = ""
    ''' <summary>
    ''' Filled record by record by ReadNotes. Each flag pins the current note to one form, compared
    ''' by the form's Name.
    ''' </summary>
    Public booPinBudget As Boolean = False
    Public booPinTranLog As Boolean = False
    Public booPinBills As Boolean = False
    Public booPinAssets As Boolean = False

    'transactions.vb
    Public booShowByMonth As Boolean
    ''' <summary>
    ''' With booShowEverything set, UpdateTransactions lists every transaction. Otherwise
    ''' booShowByMonth chooses between the selected month and the whole selected year, and month
    ''' view is the only one that shows an unspent budget figure.
    ''' </summary>
    Public booShowEverything As Boolean

    'Used to change entries in the transaction log.  Indicates which transaction to change.
    Public intTransNumEdit As Long
    Public booTransEdit As Boolean

    'used to deposit into savings accounts at month end
    Public booDepositsMade As Boolean
    ''' <summary>
    ''' Both flags are only ever set to True in this module. CheckSavingsDeposits sets them when a
    ''' deposit is made, or skipped for lack of available balance.
    ''' </summary>
    Public booFailedDeposits As Boolean

    'Used for chck for autopayment forms
    Public booBillsOpenedByUser As Boolean = False

    'used in comment feature
    Public strCellText As String = ""
    Public strComment As String = ""
    Public strCurrentCellText As String = ""
    ''' <summary>
    ''' Single tooltip shared by every grid; LoadCommentsIntoToolTips reconfigures it and reassigns
    ''' its text on each call.
    ''' </summary>
    Public CommentToolTip As New System.Windows.Forms.ToolTip

    Public booBudgetChangesMade As Boolean

    ''' <summary>
    ''' Budget file whose amounts UpdateTransactions reads: a historical snapshot for past months,
    ''' and the live budget otherwise.
    ''' </summary>
    Public strFileName As String
    ''' <summary>
    ''' Name of the live budget. UpdateTransactions may point My.Settings.BudgetInUse at a
    ''' historical snapshot, so the savings and available-balance routines build their _Bud.txt path
    ''' from this field instead.
    ''' </summary>
    Public strRealBudgetInUse As String

    ''' <summary>
    ''' Only ever set to True here, by PayAutoBills. Once it is True, later PayAutoBills calls also
    ''' refresh the views.
    ''' </summary>
    Public booBillsAutoPaid As Boolean

    ''' <summary>
    ''' True only while UpdateBudgetList refills and reselects the budget combo box.
    ''' </summary>
    Public booUpdatingControl As Boolean

    Public frmForm As Form
    Public frmActiveForm As Form

    Public booMobileSynced As Boolean
    Public intMobileSyncedCnt As Integer

    Public sinProjectedSurplus As Single

    'Asset variables
    Public strAssetName As String
    Public sinEstVal As Single
    Public sinDebt As Single
    Public intRefNum As Integer
    Public intTransNum2 As Long
    ''' <summary>
    ''' Fifth field of a Transactions.txt record. The value 0 means the transaction has no asset,
    ''' which is shown as an empty cell in the expense grid.
    ''' </summary>
    Public intAssetNum As Integer
    Public sinTotalVal As Single
    Public strDateAquired As String
    Public strDateOf As String

    'Position of the comment form
    Public intCommentX As Integer
    ''' <summary>
    ''' ShowCommentBox uses the saved position only when both coordinates are non-zero; otherwise it
    ''' opens the comment form beside the cursor.
    ''' </summary>
    Public intCommentY As Integer

    ''' <summary>
    ''' Rebuilds fxgCatTotals in a fixed row order: the MONTHLY BUDGET heading at row 0, one row per
    ''' category, the SAVINGS divider, one "&gt;"-prefixed row per savings account, then any
    ''' INACTIVE rows found while reading transactions. After that it fills the income and expense
    ''' grids, the totals and the balance labels. The row indexes used below depend on this order.
    ''' </summary>
    Sub UpdateTransactions()

        'Posts data from transactions.txt into the proper flexgrid

        Dim booInList As Boolean = False
        Dim sinTotSpent As Single
        Dim sinUnspentBudget As Single

        Dim intFXGRow As Integer

        'Set Default text for Inactive categories.
        booInactiveTitlePosted = False

        ' The date string is 01, the full month name and the year joined by dashes. It is parsed
        ' back with CDate so that year and month can be compared with today.
        strDate = "01" & "-" & MonthName(intSelectedMonth, False) & "-" & intSelectedYear
        datConvertDate = CDate(strDate)

        Dim intYear As Integer = datConvertDate.Year

        ' Months before the current one read a snapshot whose name joins the unpadded month number
        ' and the year, so month 3 gives Historical Budget_3 followed by the four-digit year. This
        ' rewrites My.Settings.BudgetInUse, so the _Cat.txt read below also comes from the
        ' snapshot.
        If intYear < Date.Today.Year Or (intYear = Date.Today.Year And datConvertDate.Month < Date.Today.Month) Then
            My.Settings.BudgetInUse = "HistoricalBudgets\" & "Historical Budget_" & datConvertDate.Month & datConvertDate.Year
            strFileName = CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt"
        Else
            My.Settings.BudgetInUse = strRealBudgetInUse
            strFileName = CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt"
        End If


        'Clear Grid.
        frmTransactions.fxgCatTotals.Rows.Clear()

        'Perper the total amount row
        frmTransactions.fxgCatTotals.Rows.Add()
        ' Row 0 is the heading row. Its budget and spent cells get their column captions only at
        ' the end, after the loops that clear and total those columns.
        frmTransactions.fxgCatTotals.Rows(0).DefaultCellStyle.BackColor = Color.Gray
        frmTransactions.fxgCatTotals.Rows(0).DefaultCellStyle.ForeColor = Color.White
        frmTransactions.fxgCatTotals.Rows(0).DefaultCellStyle.SelectionBackColor = Color.Gray
        frmTransactions.fxgCatTotals(0, 0).Value = "MONTHLY BUDGET"

        'Add catagories so there is a row for each category in the listbox
        Dim intCatRow As Integer = 1
        ' Category rows start at row 1 and each Rows.Add appends one row, so intCatRow always
        ' equals the index of the row just added. After the loop it is one past the last category,
        ' which is where the SAVINGS divider goes.
        If File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt") Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt", OpenMode.Input)
            intCatRow = 1
            While Not EOF(1)

                Input(1, strCategory)

                frmTransactions.fxgCatTotals.Rows.Add()
                frmTransactions.fxgCatTotals(0, intCatRow).Value = strCategory

                intCatRow = intCatRow + 1
            End While
            FileClose(1)

        End If

        ' SAVINGS divider row. intCatRow is the index of this newly added row, 1 when there is no
        ' _Cat.txt.
        frmTransactions.fxgCatTotals.Rows.Add()
        frmTransactions.fxgCatTotals.Rows(intCatRow).DefaultCellStyle.BackColor = Color.Gray
        frmTransactions.fxgCatTotals.Rows(intCatRow).DefaultCellStyle.ForeColor = Color.White
        frmTransactions.fxgCatTotals.Rows(intCatRow).DefaultCellStyle.SelectionBackColor = Color.Gray
        frmTransactions.fxgCatTotals(0, intCatRow).Value = "SAVINGS"

        'Read in budget file, and map out saving accounts.
        Dim sinBlank As Single
        Dim i As Integer
        Dim strBlank As String
        Dim strSavGroup As String
        Dim strAccountName As String
        If File.Exists(strFileName) Then

            'clear all variables to avoid replication of values.

            strAccountName = ""
            strBlank = ""
            strSavGroup = ""

            If File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then
                FileClose(1)
                FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)


                'figure out how many rows will be to begin with... more robust code would find the next avail num
                intCatRow = intCatRow + 1
                While Not EOF(1)

                    ' SavingsAccounts.txt record: name, start date, deposit amount,
                    ' account balance, last deposit date.
                    Input(1, strAccountName)
                    ' Only the account name is used here. The other four fields are read into
                    ' throwaway variables just to move to the next record.
                    Input(1, strBlank)
                    Input(1, sinBlank)
                    Input(1, sinBlank)
                    Input(1, strSavGroup)

                    frmTransactions.fxgCatTotals.Rows.Add()
                    ' The ">" prefix marks savings account rows. The rest of this module tells
                    ' them from category rows by this first character, and strips it when looking
                    ' up comments. The light green budget cell later shows the account balance.
                    frmTransactions.fxgCatTotals(0, intCatRow).Value = ">" & strAccountName
                    frmTransactions.fxgCatTotals(1, intCatRow).Style.BackColor = Color.LightGreen

                    intCatRow = intCatRow + 1
                End While
                FileClose(1)
            End If


            ' For every row the whole budget file is reread, and each line whose group equals the
            ' row's label adds its amount. A category's budget is therefore the sum of all lines
            ' assigned to it: Housing lines of 800 and 150 give 950.00. SAVINGS lines are skipped,
            ' so the divider row stays blank.
            For i = 0 To frmTransactions.fxgCatTotals.RowCount - 1
                FileClose(1)
                FileOpen(1, strFileName, OpenMode.Input)
                While Not EOF(1)

                    Input(1, strCategory)
                    Input(1, sinAmount)
                    Input(1, booExpTypeFixed)
                    Input(1, sinExpPercent)
                    Input(1, strGroup)

                    If strGroup = frmTransactions.fxgCatTotals(0, i).Value And strGroup <> "SAVINGS" Then

                        frmTransactions.fxgCatTotals(1, i).Value = Format(Val(frmTransactions.fxgCatTotals(1, i).Value) + sinAmount, "#0.00")

                    End If

                End While
                FileClose(1)


                ' sinBlank is read twice per record, so it ends up holding the fourth field, the
                ' account balance. That value becomes the savings row's BALANCE value for the
                ' first account whose prefixed name matches.
                If Mid(frmTransactions.fxgCatTotals(0, i).Value, 1, 1) = ">" Then
                    If File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then
                        FileClose(2)
                        FileOpen(2, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)
                        While Not EOF(2)

                            Input(2, strAccountName)
                            Input(2, strBlank)
                            Input(2, sinBlank)
                            Input(2, sinBlank)
                            Input(2, strSavGroup)

                            If ">" & strAccountName = frmTransactions.fxgCatTotals(0, i).Value Then
                                frmTransactions.fxgCatTotals(1, i).Value = Format(sinBlank, "#0.00")
                                Exit While
                            End If
                        End While
                        FileClose(2)
                    End If
                End If
            Next
        End If

        'Calculates total amount in budget column
        sinBudget = 0
        ' Savings rows are left out because their budget column holds account balances, not
        ' monthly budget amounts.
        For i = 0 To frmTransactions.fxgCatTotals.RowCount - 1
            If Mid(frmTransactions.fxgCatTotals(0, i).Value, 1, 1) <> ">" Then
                sinBudget = sinBudget + Val(frmTransactions.fxgCatTotals(1, i).Value)
            End If
        Next
        frmTransactions.lblBudget.Text = Format(sinBudget, "$  ###,##0.00")


        'Reads accountings from transactions.txt and tallies them for flexgrid for the month

        'Clear Lines
        frmTransactions.fxgExpend.Rows.Clear()
        frmTransactions.fxgIncome.Rows.Clear()

        'Clear spent column
        For intFXGRow = 0 To frmTransactions.fxgCatTotals.RowCount - 1
            ' Spent cells are cleared before tallying, because the tally adds to whatever the cell
            ' already holds through Val.
            frmTransactions.fxgCatTotals(2, intFXGRow).Value = ""
        Next

        sinTotExpense = 0
        sinTotIncome = 0

        'Read in transactions.  If is expense, record under expenditures.  If is income, record under income
        If File.Exists(CommonDirectory & "\Transactions.txt") Then

            ' InitialBalance.txt holds the corrected balance and the date it was set. The running
            ' balance starts from it, and transactions are applied on top.
            If File.Exists(CommonDirectory & "\InitialBalance.txt") Then
                FileClose(1)
                FileOpen(1, CommonDirectory & "\InitialBalance.txt", OpenMode.Input)
                Input(1, sinBalance)
                Input(1, strDate)
                FileClose(1)

                frmTransactions.lblCorrectedBalanceDate.Text = strDate
                frmTransactions.lblInitialBalance.Text = Format(sinBalance, "$  ###,###,##0.00")
            End If

            datDateBalCorrected = CDate(strDate)

            Dim CntTrans As Integer = 0

            FileClose(1)
            FileOpen(1, CommonDirectory & "\Transactions.txt", OpenMode.Input)
            While Not EOF(1)

                Dim booGoodTranToLoad As Boolean

                ' The counter includes the record that would exceed the cap, so with a limit of
                ' 100 the loop exits before reading record 101. Those later records affect neither
                ' the grids nor the balance.
                CntTrans = CntTrans + 1
                'This is part of the trial version limitations
                If Not My.Settings.booFullVersActivated And CntTrans > MaxTransactions Then

                    Exit While
                End If

                booGoodTranToLoad = False

                Input(1, strDate)
                Input(1, strCategory)
                Input(1, strDescript)
                Input(1, sinAmount)
                Input(1, intAssetNum)
                Input(1, intTransNum)

                'calculates balance
                datConvertDate = CDate(strDate)

                ' Only transactions from the correction date up to today change the balance, so
                ' future-dated entries are listed but not counted. The category Income adds, and
                ' any other category, including a savings account name, subtracts.
                If datConvertDate >= datDateBalCorrected And datConvertDate <= Date.Today Then
                    If strCategory = "Income" Then
                        sinBalance = sinBalance + sinAmount
                    Else
                        sinBalance = sinBalance - sinAmount
                    End If
                End If

                With frmTransactions

                    'Only displays the data if the transaction to be viewed is within the current month

                    If Not booShowEverything Then
                        If booShowByMonth Then

                            If datConvertDate.Year = intSelectedYear And datConvertDate.Month = intSelectedMonth Then

                                booGoodTranToLoad = True

                            Else

                                booGoodTranToLoad = False

                            End If
                        Else
                            If datConvertDate.Year = intSelectedYear Then

                                booGoodTranToLoad = True


                            Else

                                booGoodTranToLoad = False


                            End If

                        End If
                    Else
                        booGoodTranToLoad = True
                    End If

                    If booGoodTranToLoad Then

                        'Post to Income
                        If strCategory = "Income" Then

                            ' Income rows keep the date text as read and are not sorted; column 3
                            ' holds the transaction number.
                            .fxgIncome.Rows.Add()
                            intRow = .fxgIncome.RowCount - 1
                            .fxgIncome(0, intRow).Value = strDate
                            .fxgIncome(1, intRow).Value = strDescript
                            .fxgIncome(2, intRow).Value = Format(sinAmount, "#0.00")
                            sinTotIncome = sinTotIncome + sinAmount
                            .fxgIncome(3, intRow).Value = intTransNum
                        Else
                            'Post to Expenditures
                            .fxgExpend.Rows.Add()
                            intRow = .fxgExpend.RowCount - 1


                            datConvertDate = CDate(strDate)

                            ' Expense dates are stored as yyyy-MM-dd so that the text sort after
                            ' the loop orders them by date. They are reformatted to dd-MMM-yy once
                            ' sorted.
                            .fxgExpend(0, intRow).Value = Format(datConvertDate, "yyyy-MM-dd")
                            .fxgExpend(1, intRow).Value = strDescript
                            .fxgExpend(2, intRow).Value = Format(sinAmount, "#0.00")
                            .fxgExpend(3, intRow).Value = strCategory
                            sinTotExpense = sinTotExpense + sinAmount
                            .fxgExpend(5, intRow).Value = intTransNum

                            If intAssetNum = 0 Then
                                .fxgExpend(4, intRow).Value = Nothing
                            Else
                                .fxgExpend(4, intRow).Value = intAssetNum
                            End If

                        End If

                        'Also posts to CatTotals.
                        Dim booCatInList As Boolean = False
                        Dim strTmpCat As String = ""

                        'Calculates totals, even for categories that have been moved to inactive
                        For i = 0 To .fxgCatTotals.RowCount - 1
                            ' When the row is a savings row, the category gets a ">" prefix, so a
                            ' transaction recorded under an account name lands on that account's
                            ' row: Vacation matches >Vacation. The match ignores case and stops at
                            ' the first row found.
                            If Mid(.fxgCatTotals(0, i).Value, 1, 1) = ">" Then
                                strTmpCat = ">" & strCategory
                            Else
                                strTmpCat = strCategory
                            End If

                            If LCase(strTmpCat) = LCase(.fxgCatTotals(0, i).Value) Then
                                .fxgCatTotals(2, i).Value = Format(Val(.fxgCatTotals(2, i).Value) + sinAmount, "#0.00")
                                booCatInList = True
                                Exit For
                            End If
                        Next

                        'Updates catergory list with inactive catergories.
                        If booCatInList = False And strCategory <> "Income" Then

                            ' A non-Income category with no row, such as one dropped from
                            ' _Cat.txt, gets a row under a single INACTIVE divider. The divider is
                            ' added once per refresh because booInactiveTitlePosted is reset at
                            ' the top. The new row's budget reads N/A, and later transactions of
                            ' the same category find this row in the loop above.
                            If Not booInactiveTitlePosted Then
                                .fxgCatTotals.Rows.Add()
                                .fxgCatTotals.Rows(.fxgCatTotals.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Gray
                                .fxgCatTotals.Rows(.fxgCatTotals.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.White
                                .fxgCatTotals.Rows(.fxgCatTotals.Rows.Count - 1).DefaultCellStyle.SelectionBackColor = Color.Gray

                                .fxgCatTotals(0, .fxgCatTotals.Rows.Count - 1).Value = "INACTIVE"
                                booInactiveTitlePosted = True
                            End If

                            .fxgCatTotals.Rows.Add()
                            .fxgCatTotals(0, .fxgCatTotals.RowCount - 1).Value = strCategory
                            .fxgCatTotals(1, .fxgCatTotals.RowCount - 1).Value = "N/A"
                            .fxgCatTotals(2, .fxgCatTotals.RowCount - 1).Value = Format(sinAmount, "#0.00")

                        End If
                    End If

                End With
            End While
            FileClose(1)
            ' Sorting by the text in column 0 works as a date sort only because of the yyyy-MM-dd
            ' form written above.
            frmTransactions.fxgExpend.Sort(frmTransactions.fxgExpend.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
            For i = 0 To frmTransactions.fxgExpend.RowCount - 1

                datConvertDate = CDate(frmTransactions.fxgExpend(0, i).Value)
                frmTransactions.fxgExpend(0, i).Value = Format(datConvertDate, "dd-MMM-yy")

            Next

            'Calculates total spent in the budget categories.
            sinTotSpent = 0
            ' Savings rows are skipped, so withdrawals from savings accounts do not count as
            ' budget spending; INACTIVE rows are included.
            For i = 0 To frmTransactions.fxgCatTotals.RowCount - 1
                If Mid(frmTransactions.fxgCatTotals(0, i).Value, 1, 1) <> ">" Then
                    sinTotSpent = sinTotSpent + Val(frmTransactions.fxgCatTotals(2, i).Value)
                End If
            Next

            'Calculate unspent budget amount.

            sinUnspentBudget = sinBudget - sinTotSpent

            frmTransactions.lblTotIncome.Text = Format(sinTotIncome, "$  ###,##0.00")
            frmTransactions.lblTotSpending.Text = Format(sinTotExpense, "$  ###,##0.00")

            ' In year and all-transactions views the tallies span more than one month, while
            ' sinBudget is one month's total, so only month view shows the difference.
            If booShowByMonth Then
                frmTransactions.lblUnspentBudget.Text = Format(sinUnspentBudget, "$  ###,##0.00")
            Else

                frmTransactions.lblUnspentBudget.Text = "N/A"
            End If

            'Calculates balance available to spend
            FindFreeBalance(False)
            ' sinAvailBalance comes from FindFreeBalance called with False, so budgeted savings
            ' deposits have already been taken out of it.
            frmMain.toolBalance.Text = "Total Balance:  $  " & Format(sinBalance, "###,###,##0.00") & " | Available to Spend:  $  " & Format(sinAvailBalance, "###,###,##0.00")

            If Not My.Settings.booShowFreeBalance Then
                frmTransactions.lblBalance.Text = Format(sinBalance, "$  ###,##0.00")
                frmTransactions.lblBalanceLabel.Text = "Total Balance"
            Else
                frmTransactions.lblBalance.Text = Format(sinAvailBalance, "$  ###,##0.00")
                frmTransactions.lblBalanceLabel.Text = "Available to Spend"
            End If


            ' The colour follows the total balance even when the label shows the available amount.
            If sinBalance < 0 Then

                frmMain.toolBalance.ForeColor = Color.Red
                frmTransactions.lblBalance.ForeColor = Color.Red

            Else

                frmMain.toolBalance.ForeColor = Color.Black
                frmTransactions.lblBalance.ForeColor = Color.DarkGreen
            End If

        End If

        Dim sinBudgetAmt As Single
        Dim sinSpentAmt As Single

        ' Runs over every row. INACTIVE rows hold N/A, which Val reads as 0, so any spending on
        ' them shows red. Savings rows compare their spending against the balance in their budget
        ' cell.
        For i = 0 To frmTransactions.fxgCatTotals.RowCount - 1

            sinBudgetAmt = Val(frmTransactions.fxgCatTotals(1, i).Value)
            sinSpentAmt = Val(frmTransactions.fxgCatTotals(2, i).Value)

            If sinSpentAmt > sinBudgetAmt Then
                frmTransactions.fxgCatTotals(2, i).Style.ForeColor = Color.Red
            Else
                frmTransactions.fxgCatTotals(2, i).Style.ForeColor = Color.Black
            End If

        Next

        'Used to cross off surplus savings deposits
        Dim j As Integer
        With frmTransactions
            ' A savings row stays visible if its name is still in SavingsAccounts.txt or it has
            ' spending in this view. Otherwise it is hidden rather than removed, so row indexes do
            ' not shift.
            For j = 0 To .fxgCatTotals.RowCount - 1
                If Mid(.fxgCatTotals(0, j).Value, 1, 1) = ">" Then

                    Dim booSavScanned As Boolean = False
                    If File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then

                        Dim strSavName As String = ""
                        Dim strSavGr As String = ""
                        Dim sinDepAmt As Single = 0
                        Dim sinAccBal As Single
                        Dim strInvestPeriod As String = ""

                        FileClose(2)
                        FileOpen(2, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)
                        While Not EOF(2)
                            Input(2, strSavName)
                            Input(2, strSavGr)
                            Input(2, sinDepAmt)
                            Input(2, sinAccBal)
                            Input(2, strInvestPeriod)

                            If ">" & strSavName = .fxgCatTotals(0, j).Value Then
                                booSavScanned = True
                                Exit While
                            End If
                        End While
                        FileClose(2)
                    End If

                    If Not booSavScanned And Val(.fxgCatTotals(2, j).Value) = 0 And Mid(.fxgCatTotals(0, j).Value, 1, 1) = ">" Then
                        .fxgCatTotals.Rows(j).Visible = False
                    Else
                        .fxgCatTotals.Rows(j).Visible = True
                    End If

                End If
            Next
        End With

        'Correct savings total row
        frmTransactions.fxgCatTotals(1, 0).Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 9)
        ' Captions are written into row 0 and the SAVINGS row last, because the earlier loop
        ' clears the spent column and the totals read the budget column.
        frmTransactions.fxgCatTotals(1, 0).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        frmTransactions.fxgCatTotals(1, 0).Value = "BUDGET ($)"
        frmTransactions.fxgCatTotals(2, 0).Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 9)
        frmTransactions.fxgCatTotals(2, 0).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        frmTransactions.fxgCatTotals(2, 0).Style.ForeColor = Color.White
        frmTransactions.fxgCatTotals(2, 0).Value = "SPENT ($)"

        Dim P As Integer

        With frmTransactions
            ' Finds the SAVINGS divider by its label and gives its cells the captions for the
            ' account rows beneath it.
            For P = 0 To .fxgCatTotals.Rows.Count - 1
                If .fxgCatTotals(0, P).Value = "SAVINGS" Then
                    frmTransactions.fxgCatTotals(1, P).Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 9)
                    frmTransactions.fxgCatTotals(1, P).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    frmTransactions.fxgCatTotals(1, P).Value = "BALANCE ($)"
                    frmTransactions.fxgCatTotals(2, P).Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 9)
                    frmTransactions.fxgCatTotals(2, P).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    frmTransactions.fxgCatTotals(2, P).Style.ForeColor = Color.White
                    frmTransactions.fxgCatTotals(2, P).Value = "SPENT ($)"
                    Exit For
                End If
            Next
        End With

        ' Notifications are recompiled after every rebuild, once the grids and balances are
        ' current.
        frmMain.CompileNotifications()

    End Sub

    ''' <summary>
    ''' Leaves the next due date in datConvertDate. It reads intIDNum, strInitialDate and
    ''' strInterval, and overwrites strDate, strDueDate, sinAmount and strMethodPayment while
    ''' reading the pay history.
    ''' </summary>
    Sub CalcDueDate()

        'Calculates bill due dates based on last date paid.

        'Purpose:
        ' Calculates the next due date based on the last payment, as well as, the intervals.
        ' IDNum must be pre-loaded with the required ID value.

        Dim booFirstPayment As Boolean = True
        Dim datDueDateIter, datMostRecentPay, datDueDate As Date


        ' 01/01/2000 serves as the marker for no payment found. Both variables start there, so the
        ' maximum below only moves when a real due date is later.
        datDueDateIter = CDate("01/01/2000")
        datMostRecentPay = CDate("01/01/2000")

        'Scan Payhistory and find most recent payment

        If File.Exists(CommonDirectory & "\PayHistory" & intIDNum & ".txt") Then

            FileClose(3)
            FileOpen(3, CommonDirectory & "\PayHistory" & intIDNum & ".txt", OpenMode.Input)

            While Not EOF(3)

                Input(3, strDate)
                Input(3, strDueDate)
                Input(3, sinAmount)
                Input(3, strMethodPayment)

                ' A blank due date keeps the previous record's date, so it cannot lower the
                ' maximum. Any record at all, blank or not, makes booFirstPayment False.
                If strDueDate <> "" Then

                    datDueDateIter = CDate(strDueDate)

                End If

                If datDueDateIter > datMostRecentPay Then

                    datMostRecentPay = datDueDateIter

                End If

                booFirstPayment = False

            End While
            FileClose(3)
        End If

        ' Stepping starts from the latest paid due date, or from the start date when no dated
        ' payment exists.
        If datMostRecentPay <> CDate("01/01/2000") Then

            datDueDate = datMostRecentPay

        Else

            datDueDate = CDate(strInitialDate)

        End If

        If strInitialDate <> "" Then
            datConvertDate = CDate(strInitialDate)
        End If


        ' With no history at all, the first due date is the start date itself.
        If Not booFirstPayment Then


            If strInterval = "Monthly" Then

                ' Steps forward from the start date until strictly past the last paid due date.
                ' Example: start on the 15th, last paid due date two months later: the result is
                ' the 15th three months after the start. Each step counts from the start date, so
                ' a start on the 31st is not held at the 28th after February.
                While datDueDate >= datConvertDate

                    datConvertDate = CDate(strInitialDate).AddMonths(DateDiff(DateInterval.Month, CDate(strInitialDate), datConvertDate) + 1)

                End While

            ElseIf strInterval = "Quarterly" Then

                ' Same stepping, in three-month strides counted from the start date. A start in
                ' month 1 with the last paid due date in month 4 gives month 7.
                While datDueDate >= datConvertDate

                    datConvertDate = CDate(strInitialDate).AddMonths(DateDiff(DateInterval.Month, CDate(strInitialDate), datConvertDate) + 3)

                End While

            ElseIf strInterval = "Annually" Then
                While datDueDate >= datConvertDate

                    ' DateDiff by year counts calendar-year boundaries, and AddYears counts from
                    ' the start date. A start on the 29th of February therefore falls on the 28th
                    ' in other years and returns to the 29th in leap years.
                    datConvertDate = CDate(strInitialDate).AddYears(DateDiff(DateInterval.Year, CDate(strInitialDate), datConvertDate) + 1)

                End While

            ElseIf strInterval = "Inactive" Then
                ' A far-future date means an inactive bill is never treated as due.
                datConvertDate = CDate("01-Jan-2099")
            End If

        Else
            datConvertDate = CDate(strInitialDate)

        End If


    End Sub

    ''' <summary>
    ''' Recomputes sinBalance the way UpdateTransactions does, but without the trial cap or the
    ''' upper limit of today, so future-dated transactions are counted. It then refreshes the status
    ''' bar. With no InitialBalance.txt, the balance starts at 0 from today.
    ''' </summary>
    Sub CalcBalanceMainScreen()

        Dim booTemp As Boolean

        'Calculates Balance for Main Screen
        If File.Exists(CommonDirectory & "\InitialBalance.txt") Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\InitialBalance.txt", OpenMode.Input)
            Input(1, sinBalance)
            Input(1, strDate)
            FileClose(1)
            datDateBalCorrected = CDate(strDate)
        Else
            datDateBalCorrected = DateAndTime.Today
            sinBalance = 0
        End If

        If File.Exists(CommonDirectory & "\Transactions.txt") Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\Transactions.txt", OpenMode.Input)
            While Not EOF(1)

                booTemp = False

                Input(1, strDate)
                Input(1, strCategory)
                Input(1, strDescript)
                Input(1, sinAmount)
                Input(1, intAssetNum)
                Input(1, intTransNum)

                'calculates balance
                datConvertDate = CDate(strDate)


                If datConvertDate >= datDateBalCorrected Then
                    If strCategory = "Income" Then
                        sinBalance = sinBalance + sinAmount
                    Else
                        sinBalance = sinBalance - sinAmount
                    End If
                End If

            End While
            FileClose(1)

            ' The colour is only updated when Transactions.txt exists.
            If sinBalance < 0 Then

                frmMain.toolBalance.ForeColor = Color.Red

            Else
                frmMain.toolBalance.ForeColor = Color.Black

            End If

        End If

        FindFreeBalance(False)
        frmMain.toolBalance.Text = "Balance:  $  " & Format(sinBalance, "###,###,##0.00") & " | Available to Spend:  $  " & Format(sinAvailBalance, "###,###,##0.00")

    End Sub
    ''' <summary>
    ''' The available balance is sinBalance, minus each account's balance after its withdrawals for
    ''' the relevant month, minus every SAVINGS line of the live budget unless BalanceLessCurrentDep
    ''' is True. Example: a balance of 1000, an account at 300 with 50 withdrawn, and a budgeted
    ''' deposit of 100 give 1000 minus 250 minus 100, which is 650. Without SavingsAccounts.txt the
    ''' result equals sinBalance.
    ''' </summary>
    Sub FindFreeBalance(ByVal BalanceLessCurrentDep As Boolean)

        'Calculates balance available to spend
        'create flag to determine if savings accounts deposit has been made, if not deduct, if it has been deducted already, don't
        Dim strSavName, strDateLastDeposit, strStartDate As String

        Dim sinDepAmt, sinBlank2, sinSavBalance As Single
        Dim datLastDepDate As Date


        strSavName = ""
        strStartDate = ""
        strDateLastDeposit = ""
        sinDepAmt = 0
        sinBlank2 = 0


        sinSavBalance = 0
        ' Starts from the running balance, so sinBalance must already be up to date.
        sinAvailBalance = sinBalance

        If File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)

            While Not EOF(1)

                Input(1, strSavName)
                Input(1, strStartDate)
                Input(1, sinDepAmt)
                Input(1, sinSavBalance)
                Input(1, strDateLastDeposit)


                ' With no last deposit date, the start date is used instead, as the deposit
                ' routine does.
                If strDateLastDeposit <> "" Then datLastDepDate = CDate(strDateLastDeposit) Else datLastDepDate = CDate(strStartDate)

                ' Transactions.txt is reread in full for each account, on file number 3, because
                ' number 1 is holding the savings file.
                If File.Exists(CommonDirectory & "\Transactions.txt") Then
                    FileClose(3)
                    FileOpen(3, CommonDirectory & "\Transactions.txt", OpenMode.Input)

                    While Not EOF(3)

                        Input(3, strDate)
                        Input(3, strCategory)
                        Input(3, strDescript)
                        Input(3, sinAmount)
                        Input(3, intAssetNum)
                        Input(3, intTransNum)

                        'Find transactions that have already been posted this month and calculate
                        datConvertDate = CDate(strDate)

                        ' If the last deposit was in another month, withdrawals from that month are
                        ' subtracted. Otherwise withdrawals from the current month are.
                        If DateDiff(DateInterval.Month, datLastDepDate, DateAndTime.Today) <> 0 Then

                            If strCategory = strSavName And datConvertDate.Month = datLastDepDate.Month And datConvertDate.Year = datLastDepDate.Year Then

                                sinSavBalance = sinSavBalance - sinAmount

                            End If
                        Else
                            If strCategory = strSavName And datConvertDate.Month = DateAndTime.Today.Month And datConvertDate.Year = DateAndTime.Today.Year Then

                                sinSavBalance = sinSavBalance - sinAmount

                            End If

                        End If

                    End While
                    FileClose(3)
                End If

                ' Each account's adjusted balance is money set aside, so it is taken out of what
                ' is available to spend.
                sinAvailBalance = sinAvailBalance - sinSavBalance

            End While

            FileClose(1)



            ' The budget's SAVINGS lines are subtracted only inside the savings-file branch, so
            ' with no SavingsAccounts.txt they are not deducted.
            If BalanceLessCurrentDep = False Then
                If File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt") Then
                    FileClose(1)
                    FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt", OpenMode.Input)
                    While Not EOF(1)

                        Input(1, strCategory)
                        Input(1, sinAmount)
                        Input(1, booExpTypeFixed)
                        Input(1, sinExpPercent)
                        Input(1, strGroup)

                        If strGroup = "SAVINGS" Then

                            sinAvailBalance = sinAvailBalance - sinAmount

                        End If

                    End While
                    FileClose(1)
                End If
            End If
        End If
    End Sub

    Sub CheckFirstStartup()
        'Purpose:
        ' Checks for the initial balance file.  If it does not exist, then
        ' it is assumed that the program hasn't been commisioned yet, so the Get
        ' Started screen is shown.

        If Not File.Exists(CommonDirectory & "\InitialBalance.txt") Then

            ' Creating this nested folder also creates CommonDirectory if it is missing, which the
            ' InitialBalance.txt write below needs.
            My.Computer.FileSystem.CreateDirectory(CommonDirectory & "\MoneyPlan")


            sinInitialBalance = 0
            strDate = Format(DateAndTime.Today, "dd-MMM-yy")
            FileClose(1)
            FileOpen(1, CommonDirectory & "\InitialBalance.txt", OpenMode.Append)
            ' Write quotes and comma-separates the fields, matching the Input reads elsewhere: a
            ' zero balance dated today.
            Write(1, sinInitialBalance, strDate)
            FileClose(1)


        End If

        If My.Settings.booFirstTimeOpen = True Then

            frmGetStarted.Show()
            frmGetStarted.BringToFront()
            frmGetStarted.Focus()
            My.Settings.booFirstTimeOpen = False

            If Not My.Settings.booFullVersActivated Then
                MsgBox("Welcome to the Trial Version of MoneyPlan.  You will be limited to a total number of " & MaxTransactions & " transactions, after which you must purchase the full version unlock key to continue using the product.  To do so go to www.unlockkey.example.", vbInformation, "Trial Version")
            End If

            ' The PIN joins the unpadded day, month, hour and minute, so day 5, month 3 at 14:07
            ' gives 53147.
            Dim strTempDate As String = DateAndTime.Today.Day
            Dim strTempMonth As String = DateAndTime.Today.Month
            Dim strTempTime As String = DateAndTime.TimeOfDay.Hour & DateAndTime.TimeOfDay.Minute

            My.Settings.strUserPin = strTempDate & strTempMonth & strTempTime

        End If


    End Sub
    ''' <summary>
    ''' Must run after sinAvailBalance is current. Each deposit reduces it, so accounts that come
    ''' earlier in the budget file get funds first. With 150 available and two accounts budgeted 100
    ''' each, the first is paid and the second sets booFailedDeposits.
    ''' </summary>
    Sub CheckSavingsDeposits()

        'Purpose: Checks the savings account values based on the current month vs. the last time the 
        'account was visited. If a new month, automatically makes the monthly deposit.

        Dim strSavName, strDateLastDeposit, strStartDate, strTransCategory As String

        Dim sinBudgetDep, sinDepAmt, sinSavBalance As Single
        Dim datLastDepDate As Date


        strSavName = ""
        strDateLastDeposit = ""
        sinDepAmt = 0


        sinSavBalance = 0
        strStartDate = ""

        If File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt") Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt", OpenMode.Input)
            While Not EOF(1)

                Input(1, strCategory)
                Input(1, sinBudgetDep)
                Input(1, booExpTypeFixed)
                Input(1, sinExpPercent)
                Input(1, strGroup)

                ' For every SAVINGS budget line, the whole SavingsAccounts.txt is copied into the
                ' buffer file, the matching record is updated, and the copy is swapped in. The
                ' file is therefore rewritten once per SAVINGS line.
                If strGroup = "SAVINGS" Then

                    'From the budget file, read in the savings accounts and compare to the list in savings files
                    If File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then
                        FileClose(2, 4)
                        FileOpen(2, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)
                        FileOpen(4, CommonDirectory & "\SavingsAccounts - Buf.txt", OpenMode.Append)
                        While Not EOF(2)

                            Input(2, strSavName)
                            Input(2, strStartDate)
                            Input(2, sinDepAmt)
                            Input(2, sinSavBalance)
                            Input(2, strDateLastDeposit)

                            'when matched, check last accessed date and look at transactions.
                            'if there was a deposit in the current month, don't add
                            'if the last accessed month is different that the current month,
                            'add the account transaction to the transaction file.
                            'then update savings with buffer
                            If strSavName = strCategory Then

                                ' With no last deposit date, the start date is used instead.
                                If strDateLastDeposit <> "" Then
                                    datLastDepDate = CDate(strDateLastDeposit)
                                Else
                                    datLastDepDate = CDate(strStartDate)
                                End If


                                'Check if a deposit has already been made, then make a deposit if this is a new month and deposit has not been made
                                If DateDiff(DateInterval.Month, datLastDepDate, DateAndTime.Today) > 0 Then

                                    'compare the savings account balance to the savings amount to be deposited and make a deposit only if there is 
                                    'sufficicent free savings balance 
                                    If sinAvailBalance >= sinBudgetDep Then

                                        ' Reached when a calendar month boundary lies between the
                                        ' last deposit and today and the available balance covers
                                        ' the budgeted amount. A deposit on a month's last day
                                        ' therefore makes the next one due the following day.
                                        sinSavBalance = sinSavBalance + sinBudgetDep

                                        sinAvailBalance = sinAvailBalance - sinBudgetDep

                                        strDateLastDeposit = Format(DateAndTime.Today.Date, "dd-MMM-yy")

                                        If File.Exists(CommonDirectory & "\Transactions.txt") Then

                                            FileClose(3)
                                            FileOpen(3, CommonDirectory & "\Transactions.txt", OpenMode.Input)
                                            While Not EOF(3)

                                                Input(3, strDate)
                                                Input(3, strTransCategory)
                                                Input(3, strDescript)
                                                Input(3, sinAmount)
                                                Input(3, intAssetNum)
                                                Input(3, intTransNum)

                                                'Find transactions that have already been posted this month and calculate
                                                datConvertDate = CDate(strDate)

                                                ' Withdrawals from the month of the previous deposit
                                                ' are now folded into the stored balance: a stored
                                                ' 300 plus a 100 deposit less 50 withdrawn gives
                                                ' 350. Until this happens, FindFreeBalance subtracts
                                                ' the same withdrawals live.
                                                If datConvertDate.Month = datLastDepDate.Month And datConvertDate.Year = datLastDepDate.Year And strTransCategory = strSavName Then

                                                    sinSavBalance = sinSavBalance - sinAmount

                                                End If

                                            End While
                                            FileClose(3)
                                        End If

                                            ' Each account also keeps its own history file,
                                            ' recording the deposit date, the amount and the
                                            ' resulting balance.
                                            FileOpen(3, CommonDirectory & "\SavingsAccounts - " & strSavName & ".txt", OpenMode.Append)
                                            WriteLine(3, strDateLastDeposit, sinBudgetDep, sinSavBalance)
                                            FileClose(3)

                                        booDepositsMade = True

                                    Else

                                        booFailedDeposits = True

                                    End If

                                End If

                            End If

                            ' Every record, changed or not, goes to the buffer, so the buffer is a
                            ' full replacement for SavingsAccounts.txt.
                            WriteLine(4, strSavName, strStartDate, sinDepAmt, sinSavBalance, strDateLastDeposit)

                        End While

                        FileClose(2, 3, 4)
                        ' The file is deleted before the rename. If only the delete happens,
                        ' UpdateSavingsAccountDepAmts renames the leftover buffer on its next run.
                        Kill(CommonDirectory & "\SavingsAccounts.txt")
                        My.Computer.FileSystem.RenameFile(CommonDirectory & "\SavingsAccounts - Buf.txt", "SavingsAccounts.txt")
                    End If

                End If

            End While

            FileClose(1)

        End If

    End Sub

    ''' <summary>
    ''' Opens a note window for every Notes.txt note dated today or earlier that is pinned to the
    ''' given form, compared by form name. A note already showing with the same text and date is not
    ''' opened twice.
    ''' </summary>
    Sub ReadNotes(ByRef FormName As Form)


        Dim booIsPinned As Boolean = False


        'Read in notes
        If File.Exists(CommonDirectory & "\" & "Notes.txt") Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & "Notes.txt", OpenMode.Input)
            While Not EOF(1)
                Dim booAlreadyShown As Boolean

                Input(1, strNote)
                Input(1, booPinBudget)
                Input(1, booPinTranLog)
                Input(1, booPinBills)
                Input(1, booPinAssets)
                ' Each record holds the note text, the four pin flags (budget, transaction log,
                ' bills, assets) and a date.
                Input(1, datConvertDate)

                If datConvertDate.Date <= Date.Today.Date Then
                    If booPinBudget And FormName.Name = "frmBudget" Then
                        booIsPinned = True
                    End If

                    If booPinTranLog And FormName.Name = "frmTransactions" Then
                        booIsPinned = True
                    End If

                    If booPinBills And FormName.Name = "frmBills" Then
                        booIsPinned = True
                    End If

                    If booPinAssets And FormName.Name = "frmAssets" Then
                        booIsPinned = True
                    End If
                End If

                Dim frmNoteDS As Form

                If booIsPinned Then 'The focus needs to be on the note form.

                    'Look for already open Notedisplay forms, and don't repost them.
                    booAlreadyShown = False
                    ' Every open form named like frmNoteDisplay is checked. Its date label is
                    ' parsed back with CDate, which has to accept the month-name form written
                    ' below.
                    For Each frmNoteDS In My.Application.OpenForms()
                        If frmNoteDS.Name = frmNoteDisplay.Name Then
                            With CType(frmNoteDS, frmNoteDisplay)

                                If .lblNote.Text = strNote AndAlso CDate(.lblDate.Text).Date = datConvertDate.Date Then

                                    booAlreadyShown = True

                                End If
                            End With
                        End If
                    Next frmNoteDS


                    If Not booAlreadyShown Then
                        Dim frmNoteDS2 As New frmNoteDisplay
                        frmNoteDS2.Show()
                        frmNoteDS2.BringToFront()
                        frmNoteDS2.lblNote.Text = strNote
                        frmNoteDS2.lblDate.Text = MonthName(datConvertDate.Month) & " " & datConvertDate.Day & ", " & datConvertDate.Year

                    End If

                    ' Reset so that the next note starts unpinned.
                    booIsPinned = False

                End If


            End While

            FileClose(1)

        End If

    End Sub

    ''' <summary>
    ''' Refills the budget combo box from BudgetFileRegistry.txt, one name per record, then selects
    ''' the budget in use.
    ''' </summary>
    Sub UpdateBudgetList()

        Dim strBudgetInUse As String
        Dim intIndexLoop As Integer
        Dim strNameIndex As String = ""
        booUpdatingControl = True

        frmMain.ToolStripCmbBudgets.Items.Clear()
        If File.Exists(CommonDirectory & "\" & "BudgetFileRegistry.txt") Then

            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & "BudgetFileRegistry.txt", OpenMode.Input)
            While Not EOF(1)

                Input(1, strNameIndex)
                frmMain.ToolStripCmbBudgets.Items.Add(strNameIndex)

            End While
            FileClose(1)
        End If

        strBudgetInUse = My.Settings.BudgetInUse

        ' Selects each index in turn until the text matches My.Settings.BudgetInUse. If none
        ' matches, the last entry stays selected; an empty list selects nothing.
        ' booUpdatingControl stays True across all these selection changes.
        For intIndexLoop = 0 To frmMain.ToolStripCmbBudgets.Items.Count - 1

            frmMain.ToolStripCmbBudgets.SelectedIndex = intIndexLoop

            If frmMain.ToolStripCmbBudgets.Text = strBudgetInUse Then Exit For

        Next
        booUpdatingControl = False
    End Sub


    ''' <summary>
    ''' Keeps digits, "." and "-" and drops everything else, so "$1,234.50" becomes "1234.50". The
    ''' result is not checked to be a valid number, so "1-2" passes through. Nothing returns
    ''' Nothing, and an empty string returns "".
    ''' </summary>
    Function RemNonNums(ByRef strText As String)

        Dim strOutPut As String = ""
        Dim strInpChar As String = ""

        If Not strText Is Nothing Then
            For i As Integer = 1 To strText.Length

                strInpChar = Mid(strText, i, 1)

                If IsNumeric(strInpChar) Or strInpChar = "." Or strInpChar = "-" Then

                    strOutPut = strOutPut & strInpChar

                End If
            Next

            RemNonNums = strOutPut
        Else

            RemNonNums = Nothing

        End If



    End Function
    ''' <summary>
    ''' Resets each savings account's deposit amount to the amount of the live budget's SAVINGS line
    ''' with the same name. It uses 0 when no line matches or the budget file is missing, and copies
    ''' the rest of each record unchanged.
    ''' </summary>
    Sub UpdateSavingsAccountDepAmts()

        Dim strSavName, strDateLastDeposit, strStartDate As String

        Dim sinDepAmt, sinSavBalance As Single

        'Purpose: To change deposit amounts using budget.txt because savingsaccounts.txt shouldn't hold this data
        If File.Exists(CommonDirectory & "\SavingsAccounts - Buf.txt") And Not File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then
            My.Computer.FileSystem.RenameFile(CommonDirectory & "\SavingsAccounts - Buf.txt", "SavingsAccounts.txt")
        End If

        strSavName = ""
        strStartDate = ""
        strDateLastDeposit = ""
        sinDepAmt = 0


        sinSavBalance = 0

        If File.Exists(CommonDirectory & "\" & "SavingsAccounts.txt") Then
            FileClose(3, 4)
            FileOpen(3, CommonDirectory & "\" & "SavingsAccounts.txt", OpenMode.Input)
            FileOpen(4, CommonDirectory & "\" & "SavingsAccounts - Buf.txt", OpenMode.Append)

            Dim booIsMatch As Boolean

            While Not EOF(3)

                Input(3, strSavName)
                Input(3, strStartDate)
                Input(3, sinDepAmt)
                Input(3, sinSavBalance)
                Input(3, strDateLastDeposit)

                booIsMatch = False

                If File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt") Then
                    FileClose(1)
                    FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt", OpenMode.Input)
                    While Not EOF(1)

                        Input(1, strCategory)
                        Input(1, sinAmount)
                        Input(1, booExpTypeFixed)
                        Input(1, sinExpPercent)
                        Input(1, strGroup)

                        ' The name match is exact and case-sensitive, and the first matching line
                        ' wins.
                        If strCategory = strSavName And strGroup = "SAVINGS" Then

                            sinDepAmt = sinAmount
                            booIsMatch = True
                            Exit While

                        End If

                    End While
                    FileClose(1)
                End If

                If Not booIsMatch Then
                    sinDepAmt = 0
                End If


                WriteLine(4, strSavName, strStartDate, sinDepAmt, sinSavBalance, strDateLastDeposit)


            End While

            FileClose(3, 4)
            Kill(CommonDirectory & "\" & "SavingsAccounts.txt")
            My.Computer.FileSystem.RenameFile(CommonDirectory & "\" & "SavingsAccounts - Buf.txt", "SavingsAccounts.txt")
        End If

    End Sub

    ''' <summary>
    ''' Each call pays each automatic bill at most once, for the first due date after its last
    ''' payment, and only if that date has already passed. A bill several periods behind therefore
    ''' catches up one period per call. Each payment goes to Transactions.txt and to the bill's pay
    ''' history.
    ''' </summary>
    Sub PayAutoBills()

        'records paid autopayment bills to the transactions log
        'modify value to boolean if any payments have been made so refresh can be activated

        Dim sinBillAmount As Single

        Dim strDescriptRead As String = ""
        Dim strCategoryRead As String = ""
        Dim strDueDateIter As String = ""
        Dim strDueDate As String = ""
        Dim strMostRecentPay As String = ""
        Dim strPayDate As String

        If My.Settings.booAutoPayBills And File.Exists(CommonDirectory & "\" & "BillList.txt") Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & "BillList.txt", OpenMode.Input)


            While Not EOF(1)

                'Load data from account
                Input(1, intIDNum)
                Input(1, strDescriptRead)
                Input(1, strCategoryRead)
                Input(1, strInterval)
                Input(1, sinBillAmount)
                Input(1, strInitialDate)

                Input(1, strDueDateIter)
                Input(1, strDueDate)
                Input(1, strMostRecentPay)
                ' BillList.txt records have eleven fields. The tenth, read into strCategory, is
                ' the category the payment is posted under, and the eleventh decides whether the
                ' bill is paid automatically.
                Input(1, strCategory)
                Input(1, strMethodPayment)

                If strMethodPayment = "Automatic Withdrawal" Then

                    ' CalcDueDate reads the intIDNum, strInterval and strInitialDate just loaded,
                    ' and returns the next due date in datConvertDate.
                    CalcDueDate()
                    ' A two-digit year read into the 1900s is moved to the 2000s, as the notices do.
                    If datConvertDate.Year < 2000 Then datConvertDate = datConvertDate.AddYears(100)
                    ' Only due dates strictly before today are paid, so a bill due today waits.
                    If datConvertDate.Date < Date.Today.Date Then

                        strPayDate = Format(datConvertDate, "dd-MMM-yy")


                        If File.Exists(CommonDirectory & "\Transactions.txt") Then

                            FileClose(2)
                            FileOpen(2, CommonDirectory & "\Transactions.txt", OpenMode.Input)

                            Dim strTempVar As String = ""
                            Dim sinTempVar As Single

                            ' The file is read to its end only to take the last record's
                            ' transaction number; the new number is one more. Without
                            ' Transactions.txt, numbering starts at 1.
                            While Not EOF(2)
                                Input(2, strTempVar)
                                Input(2, strTempVar)
                                Input(2, strTempVar)

                                Input(2, sinTempVar)
                                Input(2, sinTempVar)

                                Input(2, intTransNum)

                            End While
                            FileClose(2)
                            intTransNum = intTransNum + 1
                        Else
                            intTransNum = 1
                        End If

                        strDescript = strDescriptRead
                        strDate = strPayDate
                        intAssetNum = 0

                        FileClose(3)
                        FileOpen(3, CommonDirectory & "\Transactions.txt", OpenMode.Append)
                        WriteLine(3, strPayDate, strCategory, strDescript, sinBillAmount, intAssetNum, intTransNum)
                        FileClose(3)

                        FileOpen(3, CommonDirectory & "\PayHistory" & intIDNum & ".txt", OpenMode.Append)
                        ' The pay date is written as both the paid date and the due date. The next
                        ' CalcDueDate call then sees it as the latest paid due date and steps past
                        ' it.
                        WriteLine(3, strPayDate, strPayDate, sinBillAmount, strMethodPayment)
                        FileClose(3)

                        booBillsAutoPaid = True

                    End If
                End If
            End While
            FileClose(1)

        End If

        If booBillsAutoPaid Then
            ' The transaction view is rebuilt only when it is showing; notifications are
            ' recompiled either way.
            If frmTransactions.Visible Then UpdateTransactions()
            frmMain.CompileNotifications()
        End If

    End Sub

    ''' <summary>
    ''' Shrinks the label's font when its text overflows the label at the current size, and never
    ''' enlarges it.
    ''' </summary>
    Sub CheckFontsFit(ByRef LabelControl As Label, ByVal CurrentForm As Form)

        Dim strText As String = LabelControl.Text
        If strText.Length > 0 Then
            Dim intFont As Integer = 100

            'MeasureString method to calculate the size of the string when displayed
            ' at different font sizes. Find the largest font that is smaller than 
            ' maximum width and height of the Label.
            'The drawing area
            Dim drawingWidth As Integer = LabelControl.DisplayRectangle.Width - 0
            Dim drawingHeight As Integer = LabelControl.DisplayRectangle.Height - 0

            ' Create a Graphics object to measure the text's width and height.
            Using grFont As Graphics = LabelControl.CreateGraphics()

                Using cntrlFont As New Font(LabelControl.Font.FontFamily, LabelControl.Font.SizeInPoints, LabelControl.Font.Style)

                    'Measure the string.
                    Dim stringSize As SizeF = grFont.MeasureString(LabelControl.Text, cntrlFont, drawingWidth)

                    'See if the text is too large.
                    If (stringSize.Width > drawingWidth) Or (stringSize.Height > drawingHeight) Then

                        ' The default cntrlFont is too large. Make a smaller cntrlFont.
                        For intSize As Integer = 5 To 100
                            ' Sizes are tried from smallest up, and the one before the first
                            ' overflow is kept, giving the largest whole size that fits.
                            ' MeasureString is given the drawing width, so text wraps and height
                            ' is usually what overflows. The new font takes the form's font
                            ' family, not the label's.
                            Using nextFont As New Font(LabelControl.Font.FontFamily, intSize, LabelControl.Font.Style)
                                ' Measure the string.
                                stringSize = grFont.MeasureString(LabelControl.Text, nextFont, drawingWidth)

                                ' See how it fits.
                                If (stringSize.Width > drawingWidth) Or (stringSize.Height > drawingHeight) Then
                                    ' The cntrlFont is now too big. Use the previous size.
                                    intFont = intSize - 1
                                    Exit For
                                End If
                            End Using
                        Next intSize


                        ' If size 5 already overflows, intFont is 4. If no size up to
                        ' 100 overflows, it stays 100.
                        LabelControl.Font = New Font(CurrentForm.Font.FontFamily, intFont, LabelControl.Font.Style)
                    End If
                End Using
            End Using
        End If

        LabelControl.Text = strText

    End Sub

    Sub ShowCommentBox(ByVal fxgFlexGrid As DataGridView, ByVal intFxgCol As Integer, ByVal intFxgRow As Integer)

        ' In VB, comparing with Nothing treats an empty string as Nothing. Cells with empty text
        ' therefore count as empty and close the comment form.
        If fxgFlexGrid(intFxgCol, intFxgRow).Value <> Nothing Then

            If My.Settings.booShowComments Then

                ' The form is closed before Show so that it opens anew for each cell.
                frmComment.Close()
                frmComment.Show()

                If intCommentX <> 0 And intCommentY <> 0 Then
                    frmComment.Left = intCommentX
                    frmComment.Top = intCommentY

                Else
                    frmComment.Left = Cursor.Position.X + 50
                    frmComment.Top = Cursor.Position.Y

                End If

                strCurrentCellText = fxgFlexGrid(intFxgCol, intFxgRow).Value
                frmComment.lblCellName.Text = strCurrentCellText

                ' The label keeps the raw text, but the ">" of a savings row is dropped for
                ' lookups, so an account shares comments with its plain name.
                If Mid(strCurrentCellText, 1, 1) = ">" Then
                    strCurrentCellText = Mid(strCurrentCellText, 2)
                End If


                If File.Exists(CommonDirectory & "\" & "Comments.txt") Then
                    FileClose(1)
                    FileOpen(1, CommonDirectory & "\" & "Comments.txt", OpenMode.Input)
                    While Not EOF(1)

                        Input(1, strCellText)
                        Input(1, strComment)

                        If fxgFlexGrid(intFxgCol, intFxgRow).Value <> Nothing Then
                            Dim strGetColCellText As String = fxgFlexGrid(intFxgCol, intFxgRow).Value.ToString

                            If Mid(strGetColCellText, 1, 1) = ">" Then
                                strGetColCellText = Mid(strGetColCellText, 2)
                            End If


                            ' The first record whose key equals the cell text wins. Its comment
                            ' fills the text box and also becomes the cell's tooltip.
                            If strGetColCellText = strCellText Then

                                frmComment.txtComment.Text = strComment
                                fxgFlexGrid(intFxgCol, intFxgRow).ToolTipText = "Comment:" & ControlChars.NewLine & strComment


                                Exit While
                            End If

                        End If
                    End While
                    FileClose(1)
                End If
            End If
            ' Focus runs whenever the cell has a value, even when comments are turned off.
            frmComment.txtComment.Focus()
        Else
            frmComment.Close()

        End If

    End Sub

    ''' <summary>
    ''' Shows the comment saved for one cell in the shared tooltip, or clears the grid's tooltip
    ''' when the cell has none.
    ''' </summary>
    Public Sub LoadCommentsIntoToolTips(ByVal fxgFlexGrid As DataGridView, ByVal intFxgCol As Integer, ByVal intFxgRow As Integer)

        ' The grid's own cell tooltips are turned off so that only the shared tooltip shows.
        fxgFlexGrid.ShowCellToolTips = False

        CommentToolTip.ToolTipIcon = ToolTipIcon.Info
        CommentToolTip.InitialDelay = 10
        CommentToolTip.UseFading = True
        CommentToolTip.UseAnimation = True
        CommentToolTip.AutoPopDelay = 5000
        ' Under Mono a tip shows on hover only in the active form, which for this MDI child is the main window.
        CommentToolTip.ShowAlways = True

        ' Any exception, such as a cell index out of range, is caught and ignored. File number 1
        ' may then stay open, but every reader in this module closes its number before opening it.
        Try

            Dim strModCellText As String

            Dim booShowTip As Boolean = False

            If File.Exists(CommonDirectory & "\" & "Comments.txt") Then
                FileClose(1)
                FileOpen(1, CommonDirectory & "\" & "Comments.txt", OpenMode.Input)
                While Not EOF(1)

                    Input(1, strCellText)
                    Input(1, strComment)

                    ' The cell text is read and stripped of a leading ">" for every record, so
                    ' savings rows match comments stored under the plain account name.
                    strModCellText = fxgFlexGrid(intFxgCol, intFxgRow).Value
                    If Mid(strModCellText, 1, 1) = ">" Then
                        strModCellText = Mid(strModCellText, 2)
                    End If


                    If strCellText = strModCellText Then


                        CommentToolTip.Active = True

                        CommentToolTip.SetToolTip(fxgFlexGrid, strComment)


                        CommentToolTip.ToolTipTitle = "Comment: " & strCellText

                        CommentToolTip.Show(strComment, fxgFlexGrid)

                        booShowTip = True

                        Exit While

                    End If
                End While
                FileClose(1)
            End If

            ' Clearing the tip when nothing matched stops a comment from an earlier cell staying
            ' on the grid.
            If Not booShowTip Then
                CommentToolTip.SetToolTip(fxgFlexGrid, "")
            End If

        Catch

        End Try

    End Sub

End Module
