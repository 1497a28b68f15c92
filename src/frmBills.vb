''' <summary>
''' Bill tracking form. Reads and rewrites BillList.txt, one PayHistory&lt;ID&gt;.txt per bill and
''' Transactions.txt under CommonDirectory, using module-level variables as the working record.
''' </summary>
Public Class frmBills
    Dim strAccountNum As String     'Temporary holding variables for return of data from files
    Dim strCompany As String
    Dim strService As String
    Dim strWeblink As String
    Dim strDueDate As String
    Dim strTelephone As String
    Dim intSelRow As Integer
    Public Sub New()
        InitializeComponent()
        Me.MdiParent = frmMain                           'Sets the MDI parent before the window is made
    End Sub
    Private Sub frmBills_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IO.File.Exists(CommonDirectory + "\" + strRealBudgetInUse + "_Cat.txt") = True Then      'Checks if the file exists
            FileClose(1)                                                                                                'Closes file # 1
            FileOpen(1, CommonDirectory + "\" + strRealBudgetInUse + "_Cat.txt", OpenMode.Input)                        'Opens file #1, inputs
            Do Until EOF(1)                                                                                         'Loops until end of file #1
                Input(1, strCategory)                                                                               'Brings data in from file
                cmbCategory.Items.Add(strCategory)
            Loop
            FileClose(1)
        End If

        UpdateBillList()
        RecordSelected(0)
        ' Notes are read only when the user opened the form, and the flag is reset so later loads
        ' skip them.
        If booBillsOpenedByUser = True Then
            ReadNotes(Me)
            booBillsOpenedByUser = False
        End If
    End Sub
    Private Sub cmdAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddNew.Click      'Prepares form to be able to put in a new bill
        txtAccountNum.Clear()
        txtCompany.Clear()
        txtAmount.Clear()
        txtService.Clear()
        txtWeblink.Clear()
        txtTelephone.Clear()
        fxgPayHistory.Rows.Clear()
        intIDNum = 0
        ' The new ID is one past the highest ID in the grid, e.g. IDs 1, 4, 2 give 5; gaps left by
        ' deleted bills are not reused.
        For i = 0 To fxgBills.RowCount - 1                  'Check through all IDNums in order to determine the newest idnumber
            If Val(fxgBills(0, i).Value) > intIDNum Then
                intIDNum = Val(fxgBills(0, i).Value)
            End If
        Next
        intIDNum = intIDNum + 1     'Increases ID Number by one
        lblIDNum.Text = intIDNum
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim booBillPreExisting As Boolean = False
        ' With no bills, the ID is forced to 1 and the bill is treated as new below.
        If fxgBills.RowCount = 0 Then      'If a new bill is being created.
            lblIDNum.Text = "1"
            intIDNum = 1
        End If
        For i = 0 To fxgBills.RowCount - 1              'Check whether or not bill is being updated or is being created new
            ' A bill is an update only when lblIDNum matches an ID already in the grid; after
            ' cmdAddNew the ID is one past the highest, so Save appends instead.
            If Val(fxgBills(0, i).Value) = Val(lblIDNum.Text) Then
                booBillPreExisting = True           'If pre existing, booleon set as true
                Exit For
            End If
        Next
        If booBillPreExisting = True Then                                                       'If bill has pre existed, then cycle through
            ' If BillList.txt is missing, the edited bill is not written anywhere.
            If IO.File.Exists(CommonDirectory + "\BillList.txt") = True Then      'Checks if file exists
                FileClose(1)
                FileClose(2)                                                                    'Closes files 1 and 2
                FileOpen(1, CommonDirectory + "\BillList.txt", OpenMode.Input)                  'Opens file 1, inputs
                ' Append mode keeps anything already in the buffer file, so it is deleted after
                ' each copy back.
                FileOpen(2, CommonDirectory + "\BillList - Buf.txt", OpenMode.Append)           'Opens file 2, appends
                Do Until EOF(1)                                                                 'Loops until end of file 1
                    ' Every BillList.txt record is these 11 fields in this order; all readers and
                    ' WriteLine calls in this form must keep it.
                    Input(1, intIDNum)                                                          'Brings data in from file
                    Input(1, strService)                                                        'Brings data from file
                    Input(1, strCompany)
                    Input(1, strInterval)
                    Input(1, sinAmount)
                    Input(1, strInitialDate)
                    Input(1, strAccountNum)
                    Input(1, strWeblink)
                    Input(1, strTelephone)
                    Input(1, strCategory)
                    Input(1, strMethodPayment)
                    If intIDNum = Val(lblIDNum.Text) Then   'If the bill with altered data is found then insert new data
                        strService = txtService.Text.Replace(Chr(34), "''")        'Insert new data
                        strCompany = txtCompany.Text.Replace(Chr(34), "''")
                        strInterval = cmbInterval.Text
                        ' RemNonNums strips formatting first so Val reads the full amount.
                        sinAmount = Val(RemNonNums(txtAmount.Text))         'Insert new data clear formatting
                        datConvertDate = datInitialDate.Value
                        strInitialDate = Format(datConvertDate, "dd-MMM-yy")
                        strAccountNum = txtAccountNum.Text.Replace(Chr(34), "''")
                        strWeblink = txtWeblink.Text.Replace(Chr(34), "''")
                        strTelephone = txtTelephone.Text.Replace(Chr(34), "''")
                        strCategory = cmbCategory.Text
                        strMethodPayment = cmbPayMethod.Text
                    End If
                    ' Every record is written back, changed or not, so the buffer ends as a full
                    ' copy of the list.
                    WriteLine(2, intIDNum, strService, strCompany, strInterval, sinAmount, strInitialDate, strAccountNum, strWeblink, strTelephone, strCategory, strMethodPayment)
                Loop
                FileClose(1)
                FileClose(2)                                                        'Closes files 1 and 2
                Kill(CommonDirectory + "\BillList.txt")                             'Removes old file
                FileCopy(CommonDirectory + "\BillList - Buf.txt", CommonDirectory + "\BillList.txt")    'Copies buffer file to original
                Kill(CommonDirectory + "\BillList - Buf.txt")                       'Removes buffer file
            End If
        ElseIf booBillPreExisting = False Then                  'If booleon is at its initialized state of FALSE then do the following
            strService = txtService.Text.Replace(Chr(34), "''")                        'Creates and reads in the information from the form
            strCompany = txtCompany.Text.Replace(Chr(34), "''")
            strInterval = cmbInterval.Text
            ' Takes Val of the text directly; txtAmount_LostFocus has normally already reduced it
            ' to "#0.00" digits.
            sinAmount = Val(txtAmount.Text)
            datConvertDate = datInitialDate.Value
            strInitialDate = Format(datConvertDate, "dd-MMM-yy")
            strAccountNum = txtAccountNum.Text.Replace(Chr(34), "''")
            strWeblink = txtWeblink.Text.Replace(Chr(34), "''")
            strTelephone = txtTelephone.Text.Replace(Chr(34), "''")
            strCategory = cmbCategory.Text
            strMethodPayment = cmbPayMethod.Text
            FileClose(1)
            FileOpen(1, CommonDirectory + "\BillList.txt", OpenMode.Append)                                         'Opens the file for appending
            intIDNum = Val(lblIDNum.Text)                       'The new bill takes the ID shown on the form
            WriteLine(1, intIDNum, strService, strCompany, strInterval, sinAmount, strInitialDate, strAccountNum, strWeblink, strTelephone, strCategory, strMethodPayment)    'Outputs the information to the file
            FileClose(1)                                                                                            'Closes file #1
            ' Opening in Append mode creates an empty history file for the new ID so the bill list
            ' and history readers find it.
            FileOpen(1, CommonDirectory + "\PayHistory" + CStr(intIDNum) + ".txt", OpenMode.Append)                 'Creates a new history file for the bill
            FileClose(1)                                                                                            'Closes file #1
        End If
        UpdateBillList()                                                                                            'Updates the bill list
        UpdatePayHistory()                                                                                          'Updates pay history
    End Sub
    Private Sub RecordSelected(ByVal intRow As Integer)
        ' A header click gives row -1; the lookup is skipped but the pay history still refreshes
        ' for the current lblIDNum.
        If intRow >= 0 Then
            If IO.File.Exists(CommonDirectory + "\BillList.txt") = False Then Exit Sub
            FileClose(1)
            FileOpen(1, CommonDirectory + "\BillList.txt", OpenMode.Input)
            Do Until EOF(1)
                Input(1, intIDNum)
                Input(1, strService)
                Input(1, strCompany)
                Input(1, strInterval)
                Input(1, sinAmount)
                Input(1, strInitialDate)
                Input(1, strAccountNum)
                Input(1, strWeblink)
                Input(1, strTelephone)
                Input(1, strCategory)
                Input(1, strMethodPayment)
                If intIDNum = Val(fxgBills(0, intRow).Value) Then
                    lblIDNum.Text = intIDNum
                    txtService.Text = strService
                    txtCompany.Text = strCompany
                    txtAmount.Text = Format(sinAmount, "#0.00")
                    txtAccountNum.Text = strAccountNum
                    txtWeblink.Text = strWeblink
                    txtTelephone.Text = strTelephone
                    ' strInitialDate is stored as "dd-MMM-yy" text.
                    datConvertDate = CDate(strInitialDate)
                    datInitialDate.Value = datConvertDate
                    ' Steps through each item until the text matches; if none matches, the last
                    ' item stays selected.
                    For i = 0 To cmbInterval.Items.Count - 1
                        cmbInterval.SelectedIndex = i
                        If strInterval = cmbInterval.Text Then
                            Exit For
                        End If
                    Next
                    For i = 0 To cmbCategory.Items.Count - 1
                        cmbCategory.SelectedIndex = i
                        If strCategory = cmbCategory.Text Then
                            Exit For
                        End If
                    Next
                    For i = 0 To cmbPayMethod.Items.Count - 1
                        cmbPayMethod.SelectedIndex = i
                        If strMethodPayment = cmbPayMethod.Text Then
                            Exit Do
                        End If
                    Next
                    Exit Do
                End If
            Loop
        End If
        FileClose(1)
        UpdatePayHistory()
    End Sub
    Private Sub fxgBills_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles fxgBills.CellClick
        RecordSelected(e.RowIndex)
    End Sub
    Public Sub UpdateBillList()
        Dim booFoundPaid As Boolean
        Dim booFoundSoonNotify As Boolean
        Dim booFoundOverdueNotify As Boolean
        If IO.File.Exists(CommonDirectory + "\BillList.txt") = True Then
            fxgBills.Rows.Clear()               'Clears all of the data in the grid view
            FileClose(1)                        'Closes file # 1
            FileOpen(1, CommonDirectory + "\BillList.txt", OpenMode.Input)          'Opens file #1 inputs
            Do Until EOF(1)                     'Does until end of file#1
                Input(1, intIDNum)              'All data is input and variables are populated
                Input(1, strService)
                Input(1, strCompany)
                Input(1, strInterval)
                Input(1, sinAmount)
                Input(1, strInitialDate)
                Input(1, strAccountNum)
                Input(1, strWeblink)
                Input(1, strTelephone)
                Input(1, strCategory)
                Input(1, strMethodPayment)
                fxgBills.Rows.Add()                                             'New row is added
                ' Column order is 0 ID, 1 service, 2 due date, 3 amount, 4 paid status (hidden);
                ' other code reads these by index.
                fxgBills(0, fxgBills.RowCount - 1).Value = intIDNum             'Adds the population of variables to a single row in the datagridview
                fxgBills(1, fxgBills.RowCount - 1).Value = strService
                ' The amount column is filled before the pay history loop because that loop reads
                ' into the same sinAmount and strMethodPayment.
                fxgBills(3, fxgBills.RowCount - 1).Value = Format(sinAmount, "#0.00")
                ' The row's due date is read from datConvertDate once CalcDueDate returns.
                CalcDueDate()                                                       'Due date is calculated
                fxgBills(2, fxgBills.RowCount - 1).Value = Format(datConvertDate, "dd-MMM-yy")
                booFoundPaid = False                                                'The bill is assumed to be UNPAID and must be proved PAID if possible
                If IO.File.Exists(CommonDirectory + "\PayHistory" & fxgBills(0, fxgBills.RowCount - 1).Value & ".txt") = True Then
                    FileClose(2)
                    FileOpen(2, CommonDirectory + "\PayHistory" & fxgBills(0, fxgBills.RowCount - 1).Value & ".txt", OpenMode.Input)    'Opens payement history file that corresponds to bill 
                    Do Until EOF(2)                                                 'Enters input from payment history file
                        Input(2, strDate)
                        Input(2, strDueDate)
                        Input(2, sinAmount)
                        Input(2, strMethodPayment)
                        ' Paid means a pay history line whose due date text equals this row's due
                        ' date in "dd-MMM-yy" form, e.g. "05-Mar-25"; both sides must keep that
                        ' exact format.
                        If strDueDate = fxgBills(2, fxgBills.RowCount - 1).Value Then
                            fxgBills(4, fxgBills.RowCount - 1).Value = "PAID"           'IF pay history file proves that the bill is paid then set as PAID
                            booFoundPaid = True
                        End If
                    Loop
                    FileClose(2)
                End If
                If booFoundPaid = False Then        'If the bill is not paid then set as UNPAID
                    fxgBills(4, fxgBills.RowCount - 1).Value = "UNPAID"
                End If
            Loop
            FileClose(1)                            'Closes file # 1
        End If
        For i = 0 To fxgBills.RowCount - 1              'Runs all bills in the list to check which are soon due and which are overdue
            ' Converts the due date to a Date so the comparisons and the sort below work on dates
            ' instead of text.
            fxgBills(2, i).Value = CDate(fxgBills(2, i).Value)
            ' Two-digit "yy" years can parse into the 1900s; a year starting "19" in the last four
            ' characters of the date's string form is moved forward 100 years, e.g. 1931 becomes
            ' 2031. This relies on that string ending in a four-digit year.
            If Mid(Microsoft.VisualBasic.Right(fxgBills(2, i).Value, 4), 1, 2) = "19" Then      'Tests whether or not date is 1900s and corrects
                fxgBills(2, i).Value = CDate(fxgBills(2, i).Value).AddYears(100)                'to a 2000s date
            End If
            ' Paid bills are always white whatever their date; the yellow band reaches as far
            ' as My.Settings.intSoonBills.
            If fxgBills(2, i).Value > Today.AddDays(My.Settings.intSoonBills) Or fxgBills(4, i).Value = "PAID" Then
                fxgBills.Rows.Item(i).DefaultCellStyle.BackColor = Color.White                  'If bill is paid then set background to be white
                fxgBills.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Black                  'and foreground text to be black
                fxgBills.Rows.Item(i).DefaultCellStyle.SelectionBackColor = Color.White
            ElseIf fxgBills(2, i).Value > Today And fxgBills(2, i).Value <= Today.AddDays(My.Settings.intSoonBills) Then
                fxgBills.Rows.Item(i).DefaultCellStyle.BackColor = Color.Yellow                 'If bill is due soon (within set Days) set background yellow
                fxgBills.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Black                  'and foreground text to be black
                fxgBills.Rows.Item(i).DefaultCellStyle.SelectionBackColor = Color.Yellow
                booFoundSoonNotify = False                                                      'For each bill that is due soon, add notification to notifications list
                For o = 0 To frmMain.lstNotifications.Items.Count - 1
                    ' Duplicates are found by exact text, so a changed service name or amount adds
                    ' a second entry.
                    If frmMain.lstNotifications.Items.Item(o) = "Bill Due Soon - " & fxgBills(1, i).Value & " - $ " & fxgBills(3, i).Value Then
                        booFoundSoonNotify = True
                        Exit For
                    End If
                Next
                If booFoundSoonNotify = False Then
                    frmMain.lstNotifications.Items.Add("Bill Due Soon - " & fxgBills(1, i).Value & " - $ " & fxgBills(3, i).Value)
                End If

            ElseIf fxgBills(2, i).Value <= Today Then
                fxgBills.Rows.Item(i).DefaultCellStyle.BackColor = Color.Red                    'If bill is already overdue set background red
                fxgBills.Rows.Item(i).DefaultCellStyle.ForeColor = Color.White                  'and foreground text to be white
                fxgBills.Rows.Item(i).DefaultCellStyle.SelectionBackColor = Color.Red
                booFoundOverdueNotify = False
                For o = 0 To frmMain.lstNotifications.Items.Count - 1                           'For each bill that is overdue add notification to notifications list
                    If frmMain.lstNotifications.Items.Item(o) = "Bill Overdue - " & fxgBills(1, i).Value & " - $ " & fxgBills(3, i).Value Then
                        booFoundOverdueNotify = True
                        Exit For
                    End If
                Next
                If booFoundOverdueNotify = False Then
                    frmMain.lstNotifications.Items.Add("Bill Overdue - " & fxgBills(1, i).Value & " - $ " & fxgBills(3, i).Value)
                End If
            End If
        Next
        ' Must run while column 2 still holds Date values; sorting the "dd-MMM-yy" text would
        ' order by day number first.
        fxgBills.Sort(fxgBills.Columns(2), System.ComponentModel.ListSortDirection.Ascending)      'Sorts from soonest due to latest
        ' Dates go back to "dd-MMM-yy" text only after sorting, the same form used to match pay
        ' history due dates.
        For i = 0 To fxgBills.RowCount - 1
            fxgBills(2, i).Value = Format(CDate(fxgBills(2, i).Value), "dd-MMM-yy")
        Next
        If chkHidePaid.Checked = True Then                  'If paid bills are to be hidden then do so
            For i = 0 To fxgBills.RowCount - 1
                If fxgBills(4, i).Value = "PAID" Then
                    fxgBills.Rows.Item(i).Visible = False
                Else
                    fxgBills.Rows.Item(i).Visible = True
                End If
            Next
        Else
            For i = 0 To fxgBills.RowCount - 1              'If paid bills are not to be hidden then show all
                fxgBills.Rows.Item(i).Visible = True
            Next
        End If
    End Sub
    Public Sub UpdatePayHistory()
        fxgPayHistory.Rows.Clear()                          'Clears the datagridview for the pay history
        If IO.File.Exists(CommonDirectory + "\PayHistory" + lblIDNum.Text + ".txt") = False Then Exit Sub    'If file does not exist exits sub
        FileClose(1)                            'Closes file #1
        FileOpen(1, CommonDirectory + "\PayHistory" + lblIDNum.Text + ".txt", OpenMode.Input)   'Opens file #1 inputs
        ' The first pass only counts records by adding one empty row each; the second pass below
        ' fills them.
        Do Until EOF(1)                                                                         'Does until end of file # 1
            Input(1, strDate)                                                           'All data is input and variables are populated
            Input(1, strDueDate)
            Input(1, sinAmount)
            Input(1, strMethodPayment)
            fxgPayHistory.Rows.Add()                                                                    'New row is created
        Loop
        FileClose(1)                                                                            'Closes file # 1
        FileOpen(1, CommonDirectory + "\PayHistory" + lblIDNum.Text + ".txt", OpenMode.Input)   'Opens file # 1 inputs
        Dim intAlignCount As Integer
        ' Rows are filled from the last grid row upward, so file order lands reversed until the
        ' sort below reorders by due date.
        intAlignCount = fxgPayHistory.RowCount - 1                                                      'Row count is set to alignment count
        Do Until EOF(1)
            Input(1, strDate)                                           'All data is input and variables are populated
            Input(1, strDueDate)
            Input(1, sinAmount)
            Input(1, strMethodPayment)
            ' Only reached when the first pass added no rows but this pass still finds a record,
            ' so a row exists before filling.
            If intAlignCount = -1 Then
                fxgPayHistory.Rows.Add()
                intAlignCount = intAlignCount + 1                                               'increases alignment count
            End If
            fxgPayHistory(0, intAlignCount).Value = strDate                             'Populations of variables to row in datagridview
            fxgPayHistory(1, intAlignCount).Value = strDueDate
            fxgPayHistory(2, intAlignCount).Value = Format(sinAmount, "#0.00")
            fxgPayHistory(3, intAlignCount).Value = strMethodPayment
            intAlignCount = intAlignCount - 1                               'Decreases Alignment count
        Loop
        FileClose(1)                                                                                    'Closes payhistory file
        ' Same order as the bill list: convert to Date, sort, then format back to text.
        For i = 0 To fxgPayHistory.RowCount - 1                                                 'Converts all dates to date formatting for proper sorting
            fxgPayHistory(1, i).Value = CDate(fxgPayHistory(1, i).Value)
        Next
        fxgPayHistory.Sort(fxgPayHistory.Columns(1), System.ComponentModel.ListSortDirection.Descending)    'Sorts the datagridview so that the latest bills are first.
        For i = 0 To fxgPayHistory.RowCount - 1                                                 'Converts all dates into the string format of dd-MMM-yy
            datConvertDate = fxgPayHistory(1, i).Value
            fxgPayHistory(1, i).Value = Format(datConvertDate, "dd-MMM-yy")
        Next
    End Sub
    Private Sub cmdPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPay.Click              'Pay a bill
        Dim strDatePaid As String   'Variable that will hold the date on which the bill was paid
        Dim sinActualPaid As Single   'Variable that will hold the actual amount paid
        Dim intChk As Integer        'Holds the return value from the msgbox
        strDatePaid = InputBox("Enter the date the bill was paid.", "Date Paid", Format(Today, "dd-MMM-yy"))   'Input gets date paid
        If strDatePaid = "" Then Exit Sub           'If nothing is entered then exit
        If Not IsDate(strDatePaid) Then MsgBox(strDatePaid & " is not a date.", MsgBoxStyle.Exclamation, "Date Paid") : Exit Sub
        Dim strActualPaid As String
        strActualPaid = InputBox("Enter the actual amount owing on the bill.  ($)", "Actual Amount Owing", Format(Val(txtAmount.Text), "#0.00"))        'Input gets actual paid
        If strActualPaid = "" Then Exit Sub         'If nothing is entered then exit
        intIDNum = Val(lblIDNum.Text)                           'CalcDueDate works on the selected bill
        strInitialDate = Format(datInitialDate.Value, "dd-MMM-yy")
        strInterval = cmbInterval.Text
        CalcDueDate()                                           'Clalculate Due Date
        ' Offers the calculated due date first; the user may type another.
        strDueDate = Format(datConvertDate, "dd-MMM-yy")        'Assumes First Due Date
        intChk = MsgBox("Is this payment for the bill due on " + strDueDate + "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Which Bill")
        If intChk = MsgBoxResult.No Then                        'Checks what the return value from the date message box is
            strDueDate = InputBox("Enter the date for which this bill was due on", "Date Bill Was Due", strDueDate)
            If strDueDate = "" Then Exit Sub                    'IF nothing is entered then exit
            If Not IsDate(strDueDate) Then MsgBox(strDueDate & " is not a date.", MsgBoxStyle.Exclamation, "Date Bill Was Due") : Exit Sub
            datConvertDate = CDate(strDueDate)
            strDueDate = Format(datConvertDate, "dd-MMM-yy")
        End If
        sinActualPaid = Val(RemNonNums(strActualPaid))          'Converts string to single
        datConvertDate = CDate(strDatePaid)                     'Converts the string to a date
        strDatePaid = Format(datConvertDate, "dd-MMM-yy")       'Formats the date
        intChk = MsgBox("Would you like to post this as a transaction?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Post as Transaction?")   'Checks whether or not to post a transaction to the transactions list
        If intChk = MsgBoxResult.Yes Then                                                                   'Posts Transaction to main Transactions list
            If IO.File.Exists(CommonDirectory + "\Transactions.txt") = True Then
                FileClose(1)
                FileOpen(1, CommonDirectory + "\Transactions.txt", OpenMode.Input)                          'Opens the Transactions txt file
                ' Only the last record's transaction number survives this loop, so the new number
                ' is that value plus one, not the highest in the file.
                Do Until EOF(1)
                    Input(1, strDate)
                    Input(1, strCategory)
                    Input(1, strDescript)
                    Input(1, sinAmount)
                    Input(1, intAssetNum)
                    Input(1, intTransNum)
                Loop
                FileClose(1)
                intTransNum = intTransNum + 1                       'Creates a new transaction number.
            Else
                intTransNum = 1                                     'If no other transactions then assign 1 to transaction number
            End If
            strDate = strDatePaid                                   'Writes the information into the appropriate areas
            strCategory = cmbCategory.Text
            strDescript = txtService.Text.Replace(Chr(34), "''")
            intAssetNum = 0
            FileClose(1)                                            'Closes file # 1
            FileOpen(1, CommonDirectory + "\Transactions.txt", OpenMode.Append)     'Opens the file # 1 to append
            ' A Transactions.txt record is six fields: date, category, description, amount, asset
            ' number, transaction number.
            WriteLine(1, strDatePaid, strCategory, strDescript, sinActualPaid, intAssetNum, intTransNum)
            FileClose(1)    'Closes file #1
            ' Only refreshes the transactions list when its form is showing.
            If frmTransactions.Visible = True Then      'Updates the transactions listing if the form is already open
                UpdateTransactions()
            End If
        End If
        strMethodPayment = cmbPayMethod.Text
        ' The method recorded is whatever cmbPayMethod shows now, not a value asked for during
        ' this payment.
        FileOpen(1, CommonDirectory + "\PayHistory" + lblIDNum.Text + ".txt", OpenMode.Append)              'Appends the payment history file for the specified bill
        ' Each history record is date paid, due date, amount, method; every reader takes these
        ' four in this order.
        WriteLine(1, strDatePaid, strDueDate, sinActualPaid, strMethodPayment)
        FileClose(1)        'Closes file #1
        UpdateBillList()
        UpdatePayHistory()
        frmMain.CompileNotifications()  'Updates the list of notifications
    End Sub
    Private Sub cmdDeleteBill_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDeleteBill.Click    'Deletes a bill
        Dim intChk As Integer      'Holds the return value from the msgbox
        intChk = MsgBox("Are you sure you want to delete this Bill and all of its records?  This cannot be undone.", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Delete Bill")
        If intChk = MsgBoxResult.Ok Then
            If IO.File.Exists(CommonDirectory + "\BillList.txt") = True Then
                FileClose(1)
                FileClose(2)
                FileOpen(1, CommonDirectory + "\BillList.txt", OpenMode.Input)              'Writes a new billlist file without the deleted record
                FileOpen(2, CommonDirectory + "\BillList - Buf.txt", OpenMode.Append)       'Opens two files one to input and one to write too
                Do Until EOF(1)         'Loops until end of file #1 
                    Input(1, intIDNum)  'Inputs records into appropriate variables
                    Input(1, strService)
                    Input(1, strCompany)
                    Input(1, strInterval)
                    Input(1, sinAmount)
                    Input(1, strInitialDate)
                    Input(1, strAccountNum)
                    Input(1, strWeblink)
                    Input(1, strTelephone)
                    Input(1, strCategory)
                    Input(1, strMethodPayment)
                    ' The matching bill's pay history file is deleted with it; the bill record
                    ' itself is simply not copied.
                    If intIDNum = Val(lblIDNum.Text) Then       'If the requested record is found don't copy it to the buffer file
                        If IO.File.Exists(CommonDirectory + "\PayHistory" + CStr(intIDNum) + ".txt") = True Then
                            Kill(CommonDirectory + "\PayHistory" + CStr(intIDNum) + ".txt")     'Also deletes the reecord in the pay history text file
                        End If
                    Else
                        WriteLine(2, intIDNum, strService, strCompany, strInterval, sinAmount, strInitialDate, strAccountNum, strWeblink, strTelephone, strCategory, strMethodPayment)
                    End If
                Loop
                FileClose(1)
                FileClose(2)
                Kill(CommonDirectory + "\BillList.txt")
                FileCopy(CommonDirectory + "\BillList - Buf.txt", CommonDirectory + "\BillList.txt")
                Kill(CommonDirectory + "\BillList - Buf.txt")           'This code preforms the replacement of the original file with the buffer file that doesn't include the deleted record
                UpdateBillList()                                                            'Updates the list of bills
                ' Runs after UpdateBillList so row 0 comes from the new list.
                RecordSelected(0)                                           'Records the selected bill
            End If
        End If
    End Sub
    Private Sub lblOpenBrowser_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOpenBrowser.LinkClicked
        If txtWeblink.Text <> "" Then           'If weblink is not blank then open in browser
            ' The text is handed as typed to the desktop's opener (xdg-open), which opens it in the
            ' browser; Mono's shell-execute of an address alone finds no program.
            Process.Start("xdg-open", txtWeblink.Text)
        End If
    End Sub
    Private Sub chkHidePaid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHidePaid.CheckedChanged
        If chkHidePaid.Checked = True Then          'updates list of bills according to whether or not the box is checked
            For i = 0 To fxgBills.RowCount - 1
                If fxgBills(4, i).Value = "PAID" Then
                    fxgBills.Rows.Item(i).Visible = False
                Else
                    fxgBills.Rows.Item(i).Visible = True
                End If
            Next
        Else
            For i = 0 To fxgBills.RowCount - 1
                fxgBills.Rows.Item(i).Visible = True
            Next
        End If
    End Sub
    Private Sub mnuDeletePay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeletePay.Click        'Deletes the Payment record from payment history file
        If MessageBox.Show("Are you sure you want to delete this payment?", "Delete Payment?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then  'Checks if user is sure they want to delete
            If IO.File.Exists(CommonDirectory + "\PayHistory" + lblIDNum.Text + ".txt") = True Then
                Dim sinAmountTester As Single
                FileClose(1)
                FileClose(2)
                FileClose(3)
                FileOpen(1, CommonDirectory + "\PayHistory" + lblIDNum.Text + ".txt", OpenMode.Input)
                FileOpen(2, CommonDirectory + "\PayHistory" + lblIDNum.Text + " - Buf.txt", OpenMode.Append)  'Opens 2 files, one to input data from original file, one to append to the buffer file from the original file
                Do Until EOF(1)
                    Input(1, strDate)
                    Input(1, strDueDate)
                    Input(1, sinAmount)
                    Input(1, strMethodPayment)
                    ' The grid shows the amount as "#0.00" text, so it is turned back into a
                    ' number to compare with the Single read from the file, e.g. "12.50" gives
                    ' 12.5.
                    sinAmountTester = Val(fxgPayHistory(2, fxgPayHistory.CurrentRow.Index).Value)
                    ' Matches on all four fields; every identical line in the file is dropped, not
                    ' just one.
                    If strDate = fxgPayHistory(0, fxgPayHistory.CurrentRow.Index).Value And strDueDate = fxgPayHistory(1, fxgPayHistory.CurrentRow.Index).Value And sinAmount = sinAmountTester And strMethodPayment = fxgPayHistory(3, fxgPayHistory.CurrentRow.Index).Value Then
                        ' DO NOTHING
                    Else                                                        'If the record as selected is not the one being looked at then write it onto the buffer file
                        WriteLine(2, strDate, strDueDate, sinAmount, strMethodPayment)
                    End If
                Loop
                FileClose(1)
                FileClose(2)
                Kill(CommonDirectory + "\PayHistory" + lblIDNum.Text + ".txt")
                FileCopy(CommonDirectory + "\PayHistory" + lblIDNum.Text + " - Buf.txt", CommonDirectory + "\PayHistory" + lblIDNum.Text + ".txt")
                Kill(CommonDirectory + "\PayHistory" + lblIDNum.Text + " - Buf.txt")
                UpdateBillList()
                UpdatePayHistory()
            End If
        End If
    End Sub
    Private Sub frmBills_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize      'Resizes the form components according to form resize
        ' Fixed offsets keep the grids' bottoms a set distance from the form's bottom edge.
        fxgBills.Height = Me.Height - 115
        fxgPayHistory.Height = Me.Height - 404
        shpDetailsBack.Width = fxgPayHistory.Width
        shpDetailsBack.Left = fxgPayHistory.Left
        shpDetailsBack.Top = fxgBills.Top
        ' The details background stops 10 pixels above the Pay button.
        shpDetailsBack.Height = cmdPay.Top - shpDetailsBack.Top - 10
    End Sub
    Private Sub txtAmount_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAmount.LostFocus   'Reformats the textbox
        txtAmount.Text = Format(Val(RemNonNums(txtAmount.Text)), "#0.00")
    End Sub
    Private Sub fxgBills_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fxgBills.MouseClick   'Right click menu items for the bill list
        If e.Button = MouseButtons.Right And fxgBills.CurrentCell IsNot Nothing And fxgBills.HitTest(e.X, e.Y).RowIndex >= 0 Then
            mnuComments.Show()                                              'Sets the menu for shwoing and the location tat it will be displaed
            mnuComments.Left = MousePosition.X
            mnuComments.Top = MousePosition.Y
            intRow = fxgBills.HitTest(e.X, e.Y).RowIndex            'Sets the Row that is being handled
            Dim colnumber As Integer
            colnumber = fxgBills.HitTest(e.X, e.Y).ColumnIndex
            If colnumber >= 0 And intRow >= 0 Then                  'If a cell was hit then make it the current cell
                fxgBills.CurrentCell = fxgBills(colnumber, intRow)
            End If
        End If
    End Sub
    Private Sub fxgBills_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fxgBills.SelectionChanged
        Dim NumCellSum As Single = 0
        Dim grid = CType(sender, DataGridView)
        Dim firstCell As Boolean = True
        ' Sums column 3 of each selected row; SumSelectedCells also handles this event and writes
        ' the same status text, so whichever runs last sets it.
        For Each row As DataGridViewRow In grid.SelectedRows
            NumCellSum += Val(row.Cells(3).Value)
        Next
        frmMain.toolSum.Text = "Sum of Selected Cells " + Format(NumCellSum, "#0.00") : frmMain.toolSum.Visible = grid.SelectedRows.Count > 1
    End Sub

    Private Sub fxgPayHistory_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fxgPayHistory.MouseClick
        ' Focus first so the grid holds the current cell before the menu opens.
        fxgPayHistory.Focus()
        If e.Button = MouseButtons.Right And fxgPayHistory.CurrentCell IsNot Nothing And fxgPayHistory.HitTest(e.X, e.Y).RowIndex >= 0 Then
            mnuDeletePayment.Show()                         'Shows the pop up menu for the pay history
            mnuDeletePayment.Left = MousePosition.X
            mnuDeletePayment.Top = MousePosition.Y
            intRow = fxgPayHistory.HitTest(e.X, e.Y).RowIndex
            Dim colnumber As Integer
            colnumber = fxgPayHistory.HitTest(e.X, e.Y).ColumnIndex     'Sets the cell that is being handled
            If colnumber >= 0 And intRow >= 0 Then                      'Makes the hit cell the current cell
                fxgPayHistory.CurrentCell = fxgPayHistory(colnumber, intRow)
            End If
        End If
    End Sub
    Private Sub SumSelectedCells(ByVal sender As Object, ByVal e As System.EventArgs) Handles fxgPayHistory.SelectionChanged, fxgBills.SelectionChanged
        Dim NumCellSum As Single = 0
        Dim grid = CType(sender, DataGridView)
        Dim firstCell As Boolean = True
        For Each cell As DataGridViewCell In grid.SelectedCells        'Sums all selected cells in the grid
            NumCellSum += Val(cell.Value)
        Next
        frmMain.toolSum.Text = "Sum of Selected Cells " + Format(NumCellSum, "#0.00") : frmMain.toolSum.Visible = grid.SelectedCells.Count > 1
    End Sub

    Private Sub CommentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommentsToolStripMenuItem.Click
        ShowCommentBox(fxgBills, 1, fxgBills.CurrentCell.RowIndex)
    End Sub

    Private Sub fxgBills_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles fxgBills.CellMouseEnter
        LoadCommentsIntoToolTips(fxgBills, 1, e.RowIndex)
    End Sub

    Private Sub fxgBills_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles fxgBills.CellContentClick
        ' Resets every cell to regular, then bolds the current row, so only one row is bold.
        For i = 0 To fxgBills.RowCount - 1
            For u = 0 To fxgBills.ColumnCount - 1
                fxgBills(u, i).Style.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
            Next
        Next
        For u = 0 To fxgBills.ColumnCount - 1
            fxgBills(u, fxgBills.CurrentRow.Index).Style.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
        Next
    End Sub
End Class
