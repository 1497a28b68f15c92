''' <summary>
''' Manages savings accounts stored as comma-delimited text under CommonDirectory.
''' SavingsAccounts.txt holds one five-field record per account, and each account has a history file
''' "SavingsAccounts - &lt;name&gt;.txt" of date, signed amount and resulting balance. LoadAccounts
''' rebuilds the grid, netting this month's matching Transactions.txt entries against each stored
''' balance, and the totals labels are then recomputed from the grid. Edits and deletions copy
''' records to a buffer file, delete the master and rename the buffer over it. Record fields pass
''' through shared form-level variables, and file numbers are reused, so each is closed before
''' opening.
''' </summary>
Public Class frmSavings
    ''' <summary>
    ''' Scratch slots for the five fields of one SavingsAccounts.txt record, filled by Input in file
    ''' order; the history readers also reuse sinDepAmt and sinSavBalance, so no value here survives
    ''' from one routine to the next.
    ''' </summary>
    Dim strSavName As String = ""
    Dim strStartDate As String = ""
    Dim sinDepAmt As Single = 0
    Dim sinSavBalance As Single
    Dim strDateLastDeposit As String = ""

    Private Sub frmSavings_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' FindFreeBalance runs before the main window's status text is rebuilt from sinBalance and
        ' sinAvailBalance on the next line.
        FindFreeBalance(False)
        ' "###,###,##0.00" groups thousands and keeps two decimals, so 1234.5 shows as "1,234.50".
        frmMain.toolBalance.Text = "Balance:  $  " & Format(sinBalance, "###,###,##0.00") & " | Available to Spend:  $  " & Format(sinAvailBalance, "###,###,##0.00")
        frmMain.Focus()

    End Sub

    Private Sub frmSavings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Gold is both the back colour and the transparency key, so the form's own background is
        ' see-through and only areas drawn in other colours show.
        Me.TransparencyKey = Color.Gold
        Me.BackColor = Color.Gold
        ' As an owned form it stays in front of frmMain and is minimized and closed with it.
        Me.Owner = frmMain

        Left = frmMain.Left + 140
        Top = frmMain.Top + 50

        ' Moving from no selection to index 0 raises SelectedIndexChanged, which shows the amount
        ' input for a deposit.
        cmbAction.SelectedIndex = 0
        
        UpdateSavingsAccountDepAmts()
        LoadAccounts()

        CalcBalanceMainScreen()
        FindFreeBalance(False)

        ' Column 1 holds the monthly amount and column 3 the balance, both as text written by
        ' LoadAccounts; Val reads them back, so rows of "25.00" and "10.50" give a monthly total
        ' of 35.5, shown as "$ 35.50".
        Dim sinTotMonAmt As Single = 0
        Dim sinTotSavBalance As Single = 0

        'Calculate the totals and add them to the labels
        For intSavRow As Integer = 0 To fxgSavings.RowCount - 1
            sinTotMonAmt = sinTotMonAmt + Val(fxgSavings(1, intSavRow).Value)
            sinTotSavBalance = sinTotSavBalance + Val(fxgSavings(3, intSavRow).Value)
        Next

        lblTotBalance.Text = Format(sinTotSavBalance, "$ ###,##0.00")
        lblTotMonAmt.Text = Format(sinTotMonAmt, "$ ###,##0.00")
        ' lblAvail is read back by cmdConfirm_Click as the upper limit for a deposit.
        lblAvail.Text = Format(sinAvailBalance, "#0.00")

    End Sub
    ''' <summary>
    ''' Rebuilds fxgSavings with one row per SavingsAccounts.txt record, showing each account's
    ''' stored balance less this month's spending booked under its name; the file itself is not
    ''' changed.
    ''' </summary>
    Public Sub LoadAccounts()

        ' Clearing first keeps repeated calls from appending duplicate rows.
        fxgSavings.RowCount = 0

        'Saving account details
        If System.IO.File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then
            ' A number already open cannot be opened again, so it is closed first in case another
            ' routine left it open.
            FileClose(1)
            FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)
            Do While Not EOF(1)
                ' The five reads must match the five fields written by cmdConfirm_Click,
                ' DeleteSavingsAccount and fxgSavings_CellEndEdit, or every later field shifts.
                Input(1, strSavName)
                Input(1, strStartDate)
                Input(1, sinDepAmt)
                Input(1, sinSavBalance)
                Input(1, strDateLastDeposit)

                FileClose(2)

                ' An empty Transactions.txt is created when missing so the Input open below
                ' succeeds; with an empty file the inner loop ends at once.
                If Not System.IO.File.Exists(CommonDirectory & "\Transactions.txt") Then 'Then check if the file exists
                    'If not, create the file
                    FileOpen(2, CommonDirectory & "\Transactions.txt", OpenMode.Output)
                    FileClose(2)
                End If

                'Using the savings account amounts from the SavingsAccounts.txt file
                'and the transactions in the trransaction.txt file, take from just the
                'savings accounts and compare the dates and if the categories match
                'recalculate the savings balances based on total savings - transactions spent per account
                FileOpen(2, CommonDirectory & "\Transactions.txt", OpenMode.Input)

                ' The whole transactions file is re-read once for every account record.
                Do While Not EOF(2)
                    Input(2, strDate)
                    Input(2, strCategory)
                    Input(2, strDescript)
                    Input(2, sinAmount)
                    Input(2, intAssetNum)
                    Input(2, intTransNum)

                    ' The date text is converted implicitly; text that is not a valid date raises
                    ' an error here.
                    datConvertDate = strDate

                    ' Only entries from the current calendar month and year whose category equals
                    ' the account name count; with a stored balance of 200, entries of 30 and 20
                    ' this month and 50 last month, the row shows 150.
                    If datConvertDate.Month = Today.Month And datConvertDate.Year = Today.Year And strCategory = strSavName Then
                        sinSavBalance = sinSavBalance - sinAmount
                    End If

                Loop

                FileClose(2)

                ' RowCount grows by one and the new last row is filled below.
                fxgSavings.RowCount = fxgSavings.RowCount + 1

                fxgSavings.Item(0, fxgSavings.RowCount - 1).Value = strSavName
                fxgSavings.Item(1, fxgSavings.RowCount - 1).Value = Format(sinDepAmt, "0.00")
                fxgSavings.Item(2, fxgSavings.RowCount - 1).Value = strStartDate
                ' "#0.00" has no thousands separator, so Val in the totals loops reads the full
                ' number; Val stops at a comma.
                fxgSavings.Item(3, fxgSavings.RowCount - 1).Value = Format(sinSavBalance, "#0.00")

            Loop
            FileClose(1)
        End If

    End Sub

    ''' <summary>
    ''' The press position within shpForm is kept so the form can follow the pointer without
    ''' jumping.
    ''' </summary>
    Private Sub shpForm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpForm.MouseDown

        booFormFrame = True
        intX = e.X
        intY = e.Y

    End Sub

    Private Sub shpForm_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpForm.MouseMove

        If booFormFrame = True Then
            ' New position is the pointer's screen position less the press offset; no control
            ' offset is subtracted here, unlike the title label handlers.
            Me.Left = MousePosition.X - intX
            Me.Top = MousePosition.Y - intY
        End If

    End Sub


    Private Sub shpForm_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpForm.MouseUp
        booFormFrame = False
    End Sub
    ''' <summary>
    ''' True only between MouseDown and MouseUp on shpForm or lblSavingsTitle; both sets of drag
    ''' handlers share it and intX/intY.
    ''' </summary>
    Private booFormFrame As Boolean = False
    Private intX As Integer
    Private intY As Integer
    Private intSelectedRow As Integer


    Private Sub lblClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the clicked row's account name and loads its history file into fxgSavingsHistory; a
    ''' header click gives RowIndex -1 and is ignored.
    ''' </summary>
    Private Sub fxgSavings_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles fxgSavings.CellClick

        If e.RowIndex >= 0 Then

            lblAccountName.Text = fxgSavings.Item(0, e.RowIndex).Value

            fxgSavingsHistory.Rows.Clear()

            If System.IO.File.Exists(CommonDirectory & "\SavingsAccounts - " & lblAccountName.Text & ".txt") Then
                FileClose(1)
                FileOpen(1, CommonDirectory & "\SavingsAccounts - " & lblAccountName.Text & ".txt", OpenMode.Input)
                ' Each history line holds three fields: date, signed amount and balance after that
                ' entry.
                Do While Not EOF(1)
                    Input(1, strDate)
                    Input(1, sinDepAmt)
                    Input(1, sinSavBalance)

                    fxgSavingsHistory.Rows.Add()

                    fxgSavingsHistory.Item(0, fxgSavingsHistory.RowCount - 1).Value = strDate
                    fxgSavingsHistory.Item(1, fxgSavingsHistory.RowCount - 1).Value = Format(sinDepAmt, "###,##0.00")
                    fxgSavingsHistory.Item(2, fxgSavingsHistory.RowCount - 1).Value = Format(sinSavBalance, "###,##0.00")

                Loop
                FileClose(1)

            Else
                FileClose(1)
                ' A missing history file is created empty so later reads of this account find it.
                FileOpen(1, CommonDirectory & "\SavingsAccounts - " & lblAccountName.Text & ".txt", OpenMode.Output)
                FileClose(1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs the cmbAction choice: 0 deposits into and 1 withdraws from the account named in
    ''' lblAccountName, 2 deletes the grid's current account, 3 creates an account named by
    ''' txtInput; unless a check exits early, the grid and totals are then rebuilt.
    ''' </summary>
    Private Sub cmdConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfirm.Click

        Dim booAdd As Boolean = False

        'DEPOSIT OR REMOVE MONEY ACTION
        If cmbAction.SelectedIndex = 0 Or cmbAction.SelectedIndex = 1 Then
            If cmbAction.SelectedIndex = 0 Then
                booAdd = True
                ' Val gives 0 for empty or non-numeric text.
                sinAmount = Val(RemNonNums(txtInput.Text))
                Dim sinAvailToSpend As Single = Val(RemNonNums(lblAvail.Text))
                'Check if user is trying to transfer more than what they have
                If sinAvailToSpend < sinAmount Then
                    'if yes - Display dialog
                    MsgBox("You can't deposit more money than you have available.", MsgBoxStyle.Critical, "Not Enough Money")
                    Exit Sub
                ElseIf lblAccountName.Text = Nothing Then
                    'If the label has no text, ask user to pick a savings account from the list
                    MsgBox("Please select a savings account from the list", MsgBoxStyle.Critical, "Select a Savings Account")
                    Exit Sub
                End If
            ElseIf cmbAction.SelectedIndex = 1 Then
                booAdd = False
                sinAmount = Val(RemNonNums(txtInput.Text))
            End If

            ' Without a master file nothing is written and execution falls through to the refresh.
            If System.IO.File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then

                FileClose(1, 2)

                FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)
                ' Records are copied into the buffer, which then replaces the master file.
                FileOpen(2, CommonDirectory & "\SavingsAccounts - Buf.txt", OpenMode.Append) 'Create a buffer file

                Do While Not EOF(1)
                    Input(1, strSavName)
                    Input(1, strStartDate)
                    Input(1, sinDepAmt)
                    Input(1, sinSavBalance)
                    Input(1, strDateLastDeposit)

                    ' Only the record whose name equals lblAccountName changes; creation rejects
                    ' an exact duplicate name, so at most one record matches.
                    If strSavName = lblAccountName.Text Then 'Is this where we update the amounts/balances?

                        If booAdd Then                                  'DEPOSITING
                            If sinAvailBalance < sinAmount Then         'Check if user is trying to transfer more than what they have
                                MsgBox("You can't deposit more money than you have available.", MsgBoxStyle.Critical, "Not Enough Money")
                            
                            Else
                                ' With a balance of 100 and a deposit of 40 the record becomes 140
                                ' and the history gets the line date, 40, 140.
                                sinSavBalance = sinSavBalance + sinAmount
                                FileClose(3)
                                FileOpen(3, CommonDirectory & "\SavingsAccounts - " & strSavName & ".txt", OpenMode.Append)
                                ' WriteLine quotes strings and separates fields with commas,
                                ' matching the three Input reads in the history readers.
                                WriteLine(3, Format(Today.Date, "dd-MMM-yy"), sinAmount, sinSavBalance)
                                FileClose(3)
                            End If
                        Else                                            'REMOVING
                            ' A withdrawal may not exceed the account balance; when refused, the
                            ' record is still copied unchanged below.
                            If sinSavBalance < sinAmount Then           'Check if user is trying to transfer more than what they have
                                MsgBox("You can't withdraw more money than what is in the account.", MsgBoxStyle.Critical, "Not Enough Money")
                            Else
                                sinSavBalance = sinSavBalance - sinAmount
                                FileClose(3)
                                FileOpen(3, CommonDirectory & "\SavingsAccounts - " & strSavName & ".txt", OpenMode.Append)
                                ' The amount is stored negative, so a 30 withdrawal from 140
                                ' writes date, -30, 110.
                                WriteLine(3, Format(Today.Date, "dd-MMM-yy"), -sinAmount, sinSavBalance)
                                FileClose(3)
                            End If
                        End If
                    End If
                    ' Every record, changed or not, is copied, so the buffer holds the complete
                    ' file.
                    WriteLine(2, strSavName, strStartDate, sinDepAmt, sinSavBalance, strDateLastDeposit)
                Loop

                ' Files must be closed before the master can be deleted and the buffer renamed.
                FileClose(1, 2, 3)

                Kill(CommonDirectory & "\SavingsAccounts.txt")

                ' RenameFile takes a bare new name, so the file stays in CommonDirectory.
                My.Computer.FileSystem.RenameFile(CommonDirectory & "\SavingsAccounts - Buf.txt", "SavingsAccounts.txt")

            End If

        ElseIf cmbAction.SelectedIndex = 2 Then                         'DELETE SELECTED SAVINGS ACCOUNT

            ' With no current row, reading CurrentRow.Index throws and the Catch leaves without
            ' the refresh below.
            Try

                Dim intResult As Integer

                intResult = MsgBox("Are sure you want to delete the " & fxgSavings.Item(0, fxgSavings.CurrentRow.Index).Value & " Savings account?", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, "Delete Savings Account?")

                If intResult = MsgBoxResult.Ok Then

                    If System.IO.File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then

                        ' The record removed is the one named in lblAccountName, so that label
                        ' is set to the row named in the prompt.
                        lblAccountName.Text = fxgSavings.Item(0, fxgSavings.CurrentRow.Index).Value
                        DeleteSavingsAccount()

                    End If

                End If

            Catch

                Exit Sub

            End Try

        ElseIf cmbAction.SelectedIndex = 3 Then                         'CREATE NEW SAVINGS ACCOUNT

            Dim booDupName As Boolean

            If System.IO.File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then
                'If it exists, go through it and check the name that the user has entered against all of the accounts' names
                'If the name is a duplicate, disgregard the rest of the code

                booDupName = False

                FileClose(1)
                FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)
                Do While Not EOF(1)
                    Input(1, strSavName)
                    Input(1, strStartDate)
                    Input(1, sinDepAmt)
                    Input(1, sinSavBalance)
                    Input(1, strDateLastDeposit)

                    ' The comparison is an exact string match against every stored name.
                    If strSavName = txtInput.Text Then
                        booDupName = True
                    End If
                Loop
                FileClose(1)

                If booDupName = True Then
                    MessageBox.Show("This Savings Fund name already exists. You must choose a unique name.", "MoneyPlan", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

            End If

            ' A new account starts with zero monthly amount and balance, and both dates set to
            ' today as day, abbreviated month and two-digit year.
            strSavName = txtInput.Text
            strStartDate = Format(Today, "dd-MMM-yy")
            sinDepAmt = 0
            sinSavBalance = 0
            strDateLastDeposit = Format(Today, "dd-MMM-yy")

            FileClose(1)
            ' Append creates SavingsAccounts.txt when absent, so the first account needs no other
            ' setup.
            FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Append)
            WriteLine(1, strSavName, strStartDate, sinDepAmt, sinSavBalance, strDateLastDeposit)
            FileClose(1)

            ' Output mode creates the history file empty, or empties an existing one.
            FileOpen(1, CommonDirectory & "\SavingsAccounts - " & strSavName & ".txt", OpenMode.Output)
            FileClose(1)

        End If

        txtInput.Clear()

        LoadAccounts()

        FindFreeBalance(False)

        Dim sinTotMonAmt As Single = 0
        Dim sinTotSavBalance As Single = 0

        'Calculate the totals and add them to the labels
        For intSavRow As Integer = 0 To fxgSavings.RowCount - 1
            sinTotMonAmt = sinTotMonAmt + Val(fxgSavings(1, intSavRow).Value)
            sinTotSavBalance = sinTotSavBalance + Val(fxgSavings(3, intSavRow).Value)
        Next

        lblTotBalance.Text = Format(sinTotSavBalance, "$ ###,##0.00")
        lblTotMonAmt.Text = Format(sinTotMonAmt, "$ ###,##0.00")
        lblAvail.Text = Format(sinAvailBalance, "#0.00")

    End Sub
    Private Sub lblClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblClose.MouseHover
        lblClose.BackColor = Color.Red
    End Sub

    Private Sub lblClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblClose.MouseLeave
        lblClose.BackColor = Color.Salmon
    End Sub

    ''' <summary>
    ''' Shows the amount input for deposit and withdraw, hides it for delete, and relabels it for a
    ''' new account name.
    ''' </summary>
    Private Sub cmbAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAction.SelectedIndexChanged

        If cmbAction.SelectedIndex = 0 Or cmbAction.SelectedIndex = 1 Then
            lblInputLabel.Visible = True
            txtInput.Visible = True
            lblInputLabel.Text = "Amount                               $"
        ElseIf cmbAction.SelectedIndex = 2 Then
            lblInputLabel.Visible = False
            txtInput.Visible = False
        ElseIf cmbAction.SelectedIndex = 3 Then
            lblInputLabel.Visible = True
            txtInput.Visible = True
            lblInputLabel.Text = "New Account Name"
        End If

    End Sub

    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
        If cmbAction.SelectedIndex = 3 Then
            ' While creating an account, lblAccountName mirrors the name being typed.
            lblAccountName.Text = txtInput.Text
        End If
    End Sub

    ''' <summary>
    ''' Deletes the account named in lblAccountName, which fxgSavings_MouseClick sets to the
    ''' right-clicked row before this menu opens, then refreshes the grid and totals.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click

        Dim intResult As Integer

        intResult = MsgBox("Are sure you want to delete the " & fxgSavings.Item(0, fxgSavings.CurrentRow.Index).Value & " Savings account?", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, "Delete Savings Account?")

        If intResult = MsgBoxResult.Ok Then

            If System.IO.File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then

                DeleteSavingsAccount()

                txtInput.Clear()

                LoadAccounts()

                FindFreeBalance(False)

                Dim sinTotMonAmt As Single = 0
                Dim sinTotSavBalance As Single = 0

                'Calculate the totals and add them to the labels
                For intSavRow As Integer = 0 To fxgSavings.RowCount - 1
                    sinTotMonAmt = sinTotMonAmt + Val(fxgSavings(1, intSavRow).Value)
                    sinTotSavBalance = sinTotSavBalance + Val(fxgSavings(3, intSavRow).Value)
                Next

                lblTotBalance.Text = Format(sinTotSavBalance, "$ ###,##0.00")
                lblTotMonAmt.Text = Format(sinTotMonAmt, "$ ###,##0.00")
                lblAvail.Text = Format(sinAvailBalance, "#0.00")

            End If

        End If

    End Sub
    ''' <summary>
    ''' Whichever cell was edited, the row's column 1 text becomes the monthly amount in both the
    ''' budget file and SavingsAccounts.txt; balances and dates are kept.
    ''' </summary>
    Private Sub fxgSavings_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles fxgSavings.CellEndEdit

        'Update the savings balances in the budget file
        If System.IO.File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt") Then
            FileClose(1, 2)
            FileOpen(1, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt", OpenMode.Input)
            FileOpen(2, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud - Buf.txt", OpenMode.Append)
            Do While Not EOF(1)
                Input(1, strCategory)
                Input(1, sinAmount)
                Input(1, booExpTypeFixed)
                Input(1, sinExpPercent)
                Input(1, strGroup)

                ' Both the category name and the group "SAVINGS" must match, so a same-named
                ' category in another group keeps its amount.
                If strCategory = fxgSavings.Item(0, e.RowIndex).Value And strGroup = "SAVINGS" Then
                    sinAmount = Val(fxgSavings.Item(1, e.RowIndex).Value)
                End If

                WriteLine(2, strCategory, sinAmount, booExpTypeFixed, sinExpPercent, strGroup)
            Loop
            FileClose(1, 2)
            Kill(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt")
            My.Computer.FileSystem.RenameFile(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud - Buf.txt", My.Settings.BudgetInUse & "_Bud.txt")
        End If

        'Overwrite the SavingsAccounts.txt file with a new file retaining the original balances
        Dim strAccName As String = ""
        Dim strAccStartDate As String = ""
        Dim sinOrigDep As Single = 0
        Dim sinAccBal As Single
        Dim strLastDep As String = ""

        If System.IO.File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then

            FileClose(3, 4)

            FileOpen(3, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)
            FileOpen(4, CommonDirectory & "\SavingsAccounts - Buf.txt", OpenMode.Append) 'Create a buffer file

            Do While Not EOF(3)
                Input(3, strAccName)
                Input(3, strAccStartDate)
                Input(3, sinOrigDep)
                Input(3, sinAccBal)
                Input(3, strLastDep)

                If strAccName = fxgSavings.Item(0, e.RowIndex).Value Then
                    ' Val turns the edited text into the stored amount, so "12.5" stores 12.5 and
                    ' "abc" stores 0.
                    sinOrigDep = Val(fxgSavings.Item(1, e.RowIndex).Value)
                End If

                WriteLine(4, strAccName, strAccStartDate, sinOrigDep, sinAccBal, strLastDep)

            Loop

            FileClose(3, 4)
            Kill(CommonDirectory & "\SavingsAccounts.txt")
            My.Computer.FileSystem.RenameFile(CommonDirectory & "\SavingsAccounts - Buf.txt", "SavingsAccounts.txt")

        End If

        ' The cell is reformatted to match LoadAccounts, so "12.5" shows as "12.50".
        fxgSavings.Item(1, e.RowIndex).Value = Format(Val(fxgSavings.Item(1, e.RowIndex).Value), "#0.00")

    End Sub
    ''' <summary>
    ''' A right-click on a row shows mnuDelete at the pointer and makes the clicked cell current;
    ''' any click then rebuilds the history from the account's history file plus every transaction
    ''' booked under its name, sorted by date, with running balances filled in.
    ''' </summary>
    Private Sub fxgSavings_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fxgSavings.MouseClick

        fxgSavings.Focus()
        fxgSavingsHistory.RowCount = 0

        'Right click to show the delete menu
        If e.Button = Windows.Forms.MouseButtons.Right And Not fxgSavings.CurrentCell Is Nothing And fxgSavings.HitTest(e.X, e.Y).RowIndex >= 0 Then
            mnuDelete.Show()
            mnuDelete.Left = MousePosition.X
            mnuDelete.Top = MousePosition.Y

            intRow = fxgSavings.HitTest(e.X, e.Y).RowIndex
            Dim intCol As Integer = fxgSavings.HitTest(e.X, e.Y).ColumnIndex

            ' A column index of -1 means the row header was hit, and the current cell is left as
            ' it was.
            If intCol >= 0 And intRow >= 0 Then fxgSavings.CurrentCell = fxgSavings(intCol, intRow)

        End If

        'Display the selected account's name and history
        If Not fxgSavings.CurrentCell Is Nothing Then
            lblAccountName.Text = fxgSavings.Item(0, fxgSavings.CurrentCell.RowIndex).Value                 'Display the selected account's name

            fxgSavingsHistory.Rows.Clear()

            ' A missing history file is created empty so the Input open below succeeds.
            If Not System.IO.File.Exists(CommonDirectory & "\SavingsAccounts - " & lblAccountName.Text & ".txt") Then
                FileClose(1)
                FileOpen(1, CommonDirectory & "\SavingsAccounts - " & lblAccountName.Text & ".txt", OpenMode.Output)
                FileClose(1)
            End If

            FileClose(1)
            FileOpen(1, CommonDirectory & "\SavingsAccounts - " & lblAccountName.Text & ".txt", OpenMode.Input)
            Do While Not EOF(1)
                Input(1, strDate)
                Input(1, sinDepAmt)
                Input(1, sinSavBalance)

                datConvertDate = strDate

                fxgSavingsHistory.Rows.Add()

                ' Year-first text sorts in date order, which the text sort below relies on;
                ' day-first text would order by day number.
                fxgSavingsHistory.Item(0, fxgSavingsHistory.RowCount - 1).Value = Format(datConvertDate, "yyyy/MM/dd")
                fxgSavingsHistory.Item(1, fxgSavingsHistory.RowCount - 1).Value = Format(sinDepAmt, "###,##0.00")
                fxgSavingsHistory.Item(2, fxgSavingsHistory.RowCount - 1).Value = Format(sinSavBalance, "###,##0.00")

            Loop
            FileClose(1)

            FileClose(1)
            FileOpen(1, CommonDirectory & "\Transactions.txt", OpenMode.Input)
            Do While Not EOF(1)
                Input(1, strDate)
                Input(1, strCategory)
                Input(1, strDescript)
                Input(1, sinAmount)
                Input(1, intAssetNum)
                Input(1, intTransNum)

                datConvertDate = strDate

                ' Transactions from all months are listed, unlike LoadAccounts; these rows get no
                ' balance cell, and that empty cell marks them in the loop below.
                If strCategory = lblAccountName.Text Then

                    fxgSavingsHistory.Rows.Add()

                    fxgSavingsHistory.Item(0, fxgSavingsHistory.RowCount - 1).Value = Format(datConvertDate, "yyyy/MM/dd")
                    ' Spending lowers the account, so a transaction of 25 shows as -25.00.
                    fxgSavingsHistory.Item(1, fxgSavingsHistory.RowCount - 1).Value = Format(-sinAmount, "###,##0.00")

                End If

            Loop
            FileClose(1)

            ' The sort compares the date column as text, ordered by the year-first format.
            fxgSavingsHistory.Sort(fxgSavingsHistory.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

            Dim sinDepRow As Single = 0
            Dim sinWithRow As Single = 0
            Dim sinRowBalance As Single = 0

            For intHistRow As Integer = 0 To fxgSavingsHistory.RowCount - 1

                ' After sorting, dates go back to the day-first display format.
                fxgSavingsHistory.Item(0, intHistRow).Value = Format(CDate(fxgSavingsHistory.Item(0, intHistRow).Value), "dd-MMM-yy")      'converts dates to dd-MMM-yy format

                If fxgSavingsHistory.Item(2, intHistRow).Value = Nothing Then       'Find the blank row

                    If intHistRow > 0 Then
                        ' A transaction row's balance is the previous row's balance plus its own
                        ' amount; rows run in order, so each filled-in balance feeds the next
                        ' blank one.
                        Dim strTemp As String = fxgSavingsHistory.Item(2, intHistRow - 1).Value          'take each previous
                        fxgSavingsHistory.Item(2, intHistRow - 1).Value = strTemp
                        sinDepRow = Val(RemNonNums(strTemp))

                        strTemp = fxgSavingsHistory.Item(1, intHistRow).Value 'dep/with amount...
                        fxgSavingsHistory.Item(1, intHistRow).Value = strTemp
                        sinWithRow = Val(RemNonNums(strTemp))                         'and add the two together for each record

                        ' A previous balance of 140.00 and an amount of -25.00 give 115.00.
                        sinRowBalance = sinDepRow + sinWithRow

                        fxgSavingsHistory.Item(2, intHistRow).Value = Format(sinRowBalance, "###,##0.00")  'and place this added result in the blank balance row.

                    Else    'if blank row is the first row
                        ' With no earlier row, the balance comes from this row's amount alone; the
                        ' amount already carries the reversed sign.
                        fxgSavingsHistory.Item(2, intHistRow).Value = Format(Val(RemNonNums(fxgSavingsHistory.Item(1, intHistRow).Value)), "###,##0.00")


                    End If


                End If

            Next


        End If
    End Sub
    ''' <summary>
    ''' The press position is relative to the label, not the form.
    ''' </summary>
    Private Sub lblSavingsTitle_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblSavingsTitle.MouseDown

        booFormFrame = True
        intX = e.X
        intY = e.Y

    End Sub

    Private Sub lblSavingsTitle_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblSavingsTitle.MouseMove

        If booFormFrame = True Then
            ' The label's offset is subtracted so the form keeps its place under the pointer; with
            ' the label at (20, 5) and a press at (10, 3), Left becomes the pointer X minus 30.
            Me.Left = MousePosition.X - intX - lblSavingsTitle.Left
            Me.Top = MousePosition.Y - intY - lblSavingsTitle.Top
        End If

    End Sub

    Private Sub lblSavingsTitle_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblSavingsTitle.MouseUp

        booFormFrame = False

    End Sub
    ''' <summary>
    ''' Copies every record except the one named in lblAccountName to a buffer, deletes that
    ''' account's history file, then puts the buffer in place of SavingsAccounts.txt; callers check
    ''' that the master exists and set lblAccountName first.
    ''' </summary>
    Private Sub DeleteSavingsAccount()

        'Delete the line that is selected from the account file
        FileClose(1, 2)
        FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)
        FileOpen(2, CommonDirectory & "\SavingsAccounts - Buf.txt", OpenMode.Append) 'Create a buffer file

        Do While Not EOF(1)
            Input(1, strSavName)
            Input(1, strStartDate)
            Input(1, sinDepAmt)
            Input(1, sinSavBalance)
            Input(1, strDateLastDeposit)

            ' Transactions and budget entries under the deleted name are left as they are.
            If strSavName = lblAccountName.Text Then
                If System.IO.File.Exists(CommonDirectory & "\SavingsAccounts - " & strSavName & ".txt") Then
                    Kill(CommonDirectory & "\SavingsAccounts - " & strSavName & ".txt")
                End If
            Else
                WriteLine(2, strSavName, strStartDate, sinDepAmt, sinSavBalance, strDateLastDeposit)
            End If
        Loop

        FileClose(1, 2)

        Kill(CommonDirectory & "\SavingsAccounts.txt")

        My.Computer.FileSystem.RenameFile(CommonDirectory & "\SavingsAccounts - Buf.txt", "SavingsAccounts.txt")

    End Sub

End Class
