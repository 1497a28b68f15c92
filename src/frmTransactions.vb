' Shows one budget's transactions in three grids (expenses, income and per-category totals)
' alongside a balance panel, and lets the user move between month, year and all-time views. Each
' view change sets the shared month, year and view flags and relabels the totals, then calls
' UpdateTransactions to refill the grids. Editing passes a transaction number to frmAddTransaction
' through intTransNumEdit and booTransEdit. Deleting rewrites Transactions.txt without the chosen
' record. Column widths are saved to My.Settings on close and restored on load. On narrow windows
' the layout switches to a small mode that shows either income or expenses, not both.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Imaging
''' <summary>
''' The selected month, year, view flags and balances used here are not fields of this class; they
''' are shared values that each view change sets before it calls UpdateTransactions.
''' </summary>
Public Class frmTransactions
    ''' <summary>
    ''' Counts the timer ticks the balance label has spent held at its far point during a swipe; the
    ''' click handler resets it to 0.
    ''' </summary>
    Dim intCnt As Integer
    Dim intSelectedRow As Integer
    Dim intSelectedCol As Integer
    ''' <summary>
    ''' True during the first phase of the swipe, when each tick adds 30 to Left; set False once the
    ''' label has switched its text and starts moving back.
    ''' </summary>
    Dim booSwipingLeft As Boolean
    ''' <summary>
    ''' Resting Left of lblBalanceLabel, captured in Load; the swipe measures every offset from it
    ''' and snaps back to it at the end.
    ''' </summary>
    Dim intBalanceLabelStartLeft As Integer
    Dim booSmallModeShowExpenses As Boolean = False         'Denotes whether or not to show expenses or income when there isn't enough room for both datagrids to show
    ''' <summary>
    ''' Makes the right-edge hover zone in MouseMove toggle once per entry; it is cleared only when
    ''' the pointer moves back out of the zone.
    ''' </summary>
    Dim booAlreadySwitched As Boolean = False

    ''' <summary>
    ''' Saves the budget name and the three grids' column widths; Load reads the widths back in the
    ''' same column order.
    ''' </summary>
    Private Sub frmTransactions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Save column width settings for form
        My.Settings.BudgetInUse = strRealBudgetInUse

        ' Widths are stored as numbers each followed by a space, e.g. columns of 80, 120 and 60
        ' give "80 120 60 ", so splitting yields one extra empty element at the end.
        My.Settings.strExpendColWidths = ""
        For x = 0 To fxgExpend.ColumnCount - 1
            My.Settings.strExpendColWidths = My.Settings.strExpendColWidths & fxgExpend.Columns(x).Width & " "
        Next
        My.Settings.strIncomeColWidths = ""
        For x = 0 To fxgIncome.ColumnCount - 1
            My.Settings.strIncomeColWidths = My.Settings.strIncomeColWidths & fxgIncome.Columns(x).Width & " "
        Next
        My.Settings.strCatTotalsColWidths = ""
        For x = 0 To fxgCatTotals.ColumnCount - 1
            My.Settings.strCatTotalsColWidths = My.Settings.strCatTotalsColWidths & fxgCatTotals.Columns(x).Width & " "
        Next

    End Sub

    ''' <summary>
    ''' Order matters here: the row templates and the current month are set before
    ''' UpdateTransactions fills the grids, and the saved widths are applied to the columns once the
    ''' grids are filled.
    ''' </summary>
    Private Sub frmTransactions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Makes this window an MDI child shown inside frmMain's client area.
        MdiParent = frmMain

        ' The frame shape sits behind the title label with a 10 px margin at each side and 1 px
        ' above and below.
        shpFilterTitle.Width = lblTransFilterTitle.Width + 20
        shpFilterTitle.Left = lblTransFilterTitle.Left - 10
        shpFilterTitle.Height = lblTransFilterTitle.Height + 2
        shpFilterTitle.Top = lblTransFilterTitle.Top - 1

        calMonthPicker.Location = New Point(501, 36)
        intBalanceLabelStartLeft = lblBalanceLabel.Left
        ' The form always opens in month view on the current month and year.
        booShowByMonth = True
        booShowEverything = False

        lblTransFilterTitle.Text = MonthName(Today.Month, False) & " " & Today.Year
        intSelectedMonth = Today.Month
        intSelectedYear = Today.Year

        ' Set before UpdateTransactions fills the grids, so the new rows are created at these heights.
        fxgExpend.RowTemplate.Height = 21
        fxgExpend.RowTemplate.MinimumHeight = 21
        fxgCatTotals.RowTemplate.Height = 24      'Under 23 px Mono draws no 12 pt bold budget or spent figure

        ' The custom-filter panel lines up under the label that opens it.
        panFilter.Left = lblCustomFilter.Left


        UpdateTransactions()
        ReadNotes(Me)       'Read comments and display them for Enter Spending, Income, and Savings categories

        'Fix fonts so they fit:
        For Each ctr As Label In Me.Controls.OfType(Of Label)()
            CheckFontsFit(ctr, Me)
        Next

        ' An empty setting means nothing was saved, so the designer widths stay; otherwise element
        ' x of the split string sets column x, and Val turns each piece into a number.
        If My.Settings.strExpendColWidths <> "" Then
            Dim strWidths() As String = My.Settings.strExpendColWidths.Split(" ")
            For x = 0 To fxgExpend.ColumnCount - 1
                fxgExpend.Columns(x).Width = Val(strWidths(x))
            Next
        End If
        If My.Settings.strIncomeColWidths <> "" Then
            ' The one-element array is replaced at once by the array that Split returns.
            Dim strWidths(0) As String
            strWidths = My.Settings.strIncomeColWidths.Split(" ")
            For x = 0 To fxgIncome.ColumnCount - 1
                fxgIncome.Columns(x).Width = Val(strWidths(x))
            Next
        End If
        If My.Settings.strCatTotalsColWidths <> "" Then
            Dim strWidths(0) As String
            strWidths = My.Settings.strCatTotalsColWidths.Split(" ")
            For x = 0 To fxgCatTotals.ColumnCount - 1
                fxgCatTotals.Columns(x).Width = Val(strWidths(x))
            Next
        End If

        ' The tips setting drives both the main menu check mark and whether this form's tooltips
        ' appear.
        If My.Settings.booShowTips Then
            frmMain.ShowTipsToolStripMenuItem.Checked = True
            Me.ToolTip.Active = True
        Else
            frmMain.ShowTipsToolStripMenuItem.Checked = False
            Me.ToolTip.Active = False
        End If

        'The following two lines fix a weird padding bug that occurs with the blue floating toolbar on this form
        Me.Hide()
        Me.Show()

    End Sub

    ''' <summary>
    ''' Lets the user replace the running balance with a corrected starting balance and the date it
    ''' applies from, then stores both in InitialBalance.txt and recalculates.
    ''' </summary>
    Private Sub lblBalance_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBalance.DoubleClick

        Dim strInput As String
        ' The prompt is prefilled with the current balance; Cancel or a blank entry returns "" and
        ' nothing changes.
        strInput = InputBox("Enter a new balance", "Balance Correction", Format(sinBalance, "###0.00"))
        If strInput = "" Then
            Exit Sub
        End If
        ' For example, an entry of 1250.50 becomes 1250.5 and is shown as "$  1250.50".
        sinInitialBalance = Val(RemNonNums(strInput))
        lblInitialBalance.Text = Format(sinInitialBalance, "$  #0.00")

        strDate = InputBox("Enter the date for the balance correction (all transactions before this date will be ignored in balance calculations)", "Balance Correction - Date", Format(Date.Today, "dd-MMM-yy"))
        If Not IsDate(strDate) Then Exit Sub 'Cancel or a date CDate can't read leaves the file as it was
        ' File number 1 is closed first so that FileOpen does not fail if it is still open; Output
        ' mode replaces the whole file.
        FileClose(1)
        FileOpen(1, CommonDirectory & "\InitialBalance.txt", OpenMode.Output)
        ' Write puts both values on one line, separated by a comma, with the date string quoted.
        Write(1, sinInitialBalance, strDate)
        FileClose(1)
        ' UpdateTransactions runs last, so the grids and totals are recomputed against the new
        ' balance and date.
        lblCorrectedBalanceDate.Text = strDate
        UpdateTransactions()

    End Sub

    Private Sub mnuDeleteTransaction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeleteTransaction.Click

        Dim intResult As Integer
        Dim intDelTransNum As Long
        ' Which grid has focus decides which column supplies the transaction number. The grids'
        ' MouseClick handlers focus the grid before the menu opens. Column 5 is "Tr #" in
        ' fxgExpend's column order (Date, Description, Amount, Category, Asset, Tr). Column 3 is
        ' "Tr #" in fxgIncome (Date, Source, Amount, Tr). Reordering columns in the designer means
        ' changing these indexes here, in the edit handlers and in the filters.
        If fxgExpend.Focused Then
            If fxgExpend.RowCount <= 0 Then
                Exit Sub
            End If
            ' Val turns an empty or non-numeric cell into 0.
            intDelTransNum = Val(fxgExpend(5, fxgExpend.CurrentCell.RowIndex).Value)
            intResult = MsgBox("Are you sure you want to delete the selected transaction? (Transaction # " & fxgExpend(5, fxgExpend.CurrentCell.RowIndex).Value & ")", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Delete Transaction")
        Else
            If fxgIncome.RowCount <= 0 Then
                Exit Sub
            End If
            intDelTransNum = Val(fxgIncome(3, fxgIncome.CurrentCell.RowIndex).Value)
            intResult = MsgBox("Are you sure you want to delete the selected transaction? (Transaction # " & fxgIncome(3, fxgIncome.CurrentCell.RowIndex).Value & ")", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Delete Transaction")
        End If

        ' Only an explicit Yes continues past this point.
        If intResult <> MsgBoxResult.Yes Then Exit Sub 'User clicked No, don't delete the transaction

        ' With no transactions file there is nothing to rewrite, so the method stops before
        ' touching the buffer file.
        If Not System.IO.File.Exists(CommonDirectory & "\Transactions.txt") Then Exit Sub
        FileClose(1, 2)
        FileOpen(1, CommonDirectory & "\Transactions.txt", OpenMode.Input)
        FileOpen(2, CommonDirectory & "\Transactions - Buf.txt", OpenMode.Append)
        ' Each record is six fields in this order, and every record that is kept is written back
        ' with WriteLine in the same order.
        Do Until EOF(1)
            Input(1, strDate)
            Input(1, strCategory)
            Input(1, strDescript)
            Input(1, sinAmount)
            Input(1, intAssetNum)
            Input(1, intTransNum)
            datConvertDate = CDate(strDate)
            ' Every record that carries the chosen number is skipped, so records sharing that
            ' number are removed together.
            If intDelTransNum = intTransNum Then Continue Do
            WriteLine(2, strDate, strCategory, strDescript, sinAmount, intAssetNum, intTransNum)
        Loop
        FileClose(1, 2)
        ' The original file is deleted before the buffer takes its name, because RenameFile fails
        ' if the target exists.
        Kill(CommonDirectory & "\Transactions.txt")
        My.Computer.FileSystem.RenameFile(CommonDirectory & "\Transactions - Buf.txt", "Transactions.txt")

        UpdateTransactions()

    End Sub

    ''' <summary>
    ''' Opens the double-clicked expense for editing; column 5 supplies the transaction number.
    ''' </summary>
    Private Sub fxgExpend_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles fxgExpend.CellDoubleClick

        ' Double-clicking the header row gives a row index of -1, and this check ignores it.
        If fxgExpend.CurrentCell Is Nothing OrElse fxgExpend.CurrentCell.RowIndex < 0 Then Exit Sub
        intTransNumEdit = Val(fxgExpend(5, fxgExpend.CurrentCell.RowIndex).Value)
        booTransEdit = True
        frmAddTransaction.Close()       'An open window would keep what it holds, as Load runs only once
        frmAddTransaction.Show()
        frmAddTransaction.BringToFront()

    End Sub

    ''' <summary>
    ''' Same as the expense handler, but income rows keep the transaction number in column 3.
    ''' </summary>
    Private Sub fxgIncome_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles fxgIncome.CellDoubleClick

        If fxgIncome.CurrentCell Is Nothing OrElse fxgIncome.CurrentCell.RowIndex < 0 Then Exit Sub
        intTransNumEdit = Val(fxgIncome(3, fxgIncome.CurrentCell.RowIndex).Value)
        booTransEdit = True
        frmAddTransaction.Close()       'An open window would keep what it holds, as Load runs only once
        frmAddTransaction.Show()
        frmAddTransaction.BringToFront()

    End Sub

    ''' <summary>
    ''' Only acts in small mode, where the pointer coming within 30 px of the form's right edge
    ''' toggles between the income and expense grids.
    ''' </summary>
    Private Sub frmTransactions_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        'This sub hides either the income or the expenditure datagrids in order to fit everything into the screen when the user is using small mode
        Dim booFullSize As Boolean = False
        If My.Settings.booShowSideBar Then
            ' With the sidebar showing, its width is taken off the main window; for example, a
            ' client width of 1400 with a 200 px sidebar leaves 1200, which is not above 1230, so
            ' the form is in small mode.
            If frmMain.ClientSize.Width - frmMain.SideBar.Width > 1230 Then
                booFullSize = True
            Else
                booFullSize = False
            End If
        Else
            If frmMain.ClientSize.Width > 1230 Then
                booFullSize = True
            Else
                booFullSize = False
            End If
        End If

        If Not booFullSize Then
            ' This branch makes the same changes as lblToggleIncExp_Click, so the two must be kept
            ' in step.
            If e.X > Me.Width - 30 And Not booAlreadySwitched Then
                If booSmallModeShowExpenses Then
                    booSmallModeShowExpenses = False
                    fxgIncome.Visible = True
                    lblIncomeLabel.Visible = True
                    fxgExpend.Visible = False
                    lblExpendLabel.Visible = False
                    lblToggleIncExp.BackColor = Color.Red
                    panBalanceGroup.Visible = True
                    lblToggleIncExp.Text = "Show Expenses"
                Else
                    booSmallModeShowExpenses = True
                    fxgIncome.Visible = False
                    lblIncomeLabel.Visible = False
                    fxgExpend.Visible = True
                    lblExpendLabel.Visible = True
                    lblToggleIncExp.BackColor = Color.Lime
                    panBalanceGroup.Visible = False
                    lblToggleIncExp.Text = "Show Income"
                End If
                booAlreadySwitched = True
            ElseIf e.X <= Me.Width - 30 Then
                booAlreadySwitched = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sizes the grids to the form height and picks the full or small layout from the same 1230 px
    ''' test that MouseMove uses.
    ''' </summary>
    Private Sub frmTransactions_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' The margin grows by 20 px when the horizontal scrollbar takes room; for example, an 800
        ' px high form gives grids 610 px high, or 590 px with the scrollbar.
        Dim intDefBottomMargin% = 190
        If Me.HorizontalScroll.Visible Then
            intDefBottomMargin = 210
        End If

        fxgCatTotals.Height = Me.Height - intDefBottomMargin
        fxgExpend.Height = Me.Height - intDefBottomMargin
        fxgIncome.Height = Me.Height - intDefBottomMargin

        Dim booFullSize As Boolean = False
        If My.Settings.booShowSideBar Then
            If frmMain.ClientSize.Width - frmMain.SideBar.Width > 1230 Then
                booFullSize = True
            Else
                booFullSize = False
            End If
        Else
            If frmMain.ClientSize.Width > 1230 Then
                booFullSize = True
            Else
                booFullSize = False
            End If
        End If

        ' In full layout, income sits at a fixed place to the right of the expense grid and both
        ' grids are shown.
        If booFullSize Then
            lblToggleIncExp.Visible = False

            'Show balance info if not in small mode
            panBalanceGroup.Left = 877
            panBalanceGroup.Width = 330
            panBalanceGroup.Visible = True

            lblHeader.Width = 1200
            lblIncomeLabel.Left = 874

            fxgIncome.Left = 877
            fxgIncome.Width = 329
            fxgIncome.Visible = True
            lblIncomeLabel.Visible = True

            fxgExpend.Visible = True
            lblExpendLabel.Visible = True

            ' Setting Width here raises Resize again when the width changes, and that second pass
            ' takes this same branch.
            Me.Width = 1250
        Else
            'Move balance info and show button that toggles between showing income and expenses
            lblToggleIncExp.Visible = True
            ' In small layout the income grid takes the expense grid's place and size, and
            ' booSmallModeShowExpenses decides which of the two is visible.
            panBalanceGroup.Left = 10
            panBalanceGroup.Width = 345

            ' The header is stretched to end at the right edge of the next-month button.
            lblHeader.Width = lblNextMonthButton.Width + lblNextMonthButton.Left - Me.lblHeader.Left
            
            fxgIncome.Width = fxgExpend.Width
            fxgIncome.Left = fxgExpend.Left
            lblIncomeLabel.Left = lblExpendLabel.Left
            If booSmallModeShowExpenses Then
                fxgIncome.Visible = False
                lblIncomeLabel.Visible = False
                fxgExpend.Visible = True
                lblExpendLabel.Visible = True
            Else
                fxgExpend.Visible = False
                lblExpendLabel.Visible = False
                fxgIncome.Visible = True
                lblIncomeLabel.Visible = True
            End If
        End If

        ' The header line is kept ending at the header's right edge in either layout.
        lneHeader.X2 = lblHeader.Width + lblHeader.Left
    End Sub

    ''' <summary>
    ''' Filters the expense grid to the category clicked in column 0 of the totals grid; the three
    ''' summary rows do not filter.
    ''' </summary>
    Private Sub fxgCatTotals_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles fxgCatTotals.CellClick

        Dim intRow As Integer

        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 AndAlso fxgCatTotals(0, e.RowIndex).Value <> "SAVINGS" AndAlso fxgCatTotals(0, e.RowIndex).Value <> "MONTHLY BUDGET" AndAlso fxgCatTotals(0, e.RowIndex).Value <> "INACTIVE" Then
            'Go through fxgExpend and hide all rows whose category (column 3), with or without a leading ">", doesn't equal the clicked cell

            For intRow = 0 To fxgExpend.RowCount - 1
                ' A totals name may carry a leading ">"; for example, the total ">Groceries"
                ' matches expense rows whose category is "Groceries". Rows are hidden rather than
                ' removed, so Show All can bring them back.
                If fxgExpend(3, intRow).Value = fxgCatTotals(e.ColumnIndex, e.RowIndex).Value Or ">" & fxgExpend(3, intRow).Value = fxgCatTotals(e.ColumnIndex, e.RowIndex).Value Then
                    fxgExpend.Rows(intRow).Visible = True
                Else
                    fxgExpend.Rows(intRow).Visible = False
                End If
            Next

            ' The ">" is dropped from the heading, so ">Groceries" is shown as "Expenditures -
            ' Groceries".
            If Mid(fxgCatTotals(0, e.RowIndex).Value, 1, 1) <> ">" Then
                lblExpendLabel.Text = "Expenditures - " & fxgCatTotals(0, e.RowIndex).Value
            Else
                lblExpendLabel.Text = "Expenditures - " & Mid(fxgCatTotals(0, e.RowIndex).Value, 2)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Column 0 is passed as the comment column, whichever cell the pointer entered.
    ''' </summary>
    Private Sub fxgCatTotals_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles fxgCatTotals.CellMouseEnter

        'If cell has a comment then display comment in a tooltip
        Call LoadCommentsIntoToolTips(fxgCatTotals, 0, e.RowIndex)

        'Highlight cell so user knows they can click on it to see associated transactions
        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            ' Only category rows are highlighted, matching the rows that CellClick will filter on.
            If fxgCatTotals(0, e.RowIndex).Value <> "MONTHLY BUDGET" And fxgCatTotals(0, e.RowIndex).Value <> "SAVINGS" And fxgCatTotals(0, e.RowIndex).Value <> "INACTIVE" Then
                fxgCatTotals(e.ColumnIndex, e.RowIndex).Style.BackColor = Color.Silver
            End If
        End If

    End Sub

    ''' <summary>
    ''' Restores white only on the cells that CellMouseEnter highlighted, leaving the summary rows'
    ''' colors alone.
    ''' </summary>
    Private Sub fxgCatTotals_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles fxgCatTotals.CellMouseLeave

        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            If fxgCatTotals(0, e.RowIndex).Value <> "MONTHLY BUDGET" And fxgCatTotals(0, e.RowIndex).Value <> "SAVINGS" And fxgCatTotals(0, e.RowIndex).Value <> "INACTIVE" Then
                fxgCatTotals(0, e.RowIndex).Style.BackColor = Color.White
            End If
        End If

    End Sub

    ''' <summary>
    ''' A right-click moves the current cell to the cell under the pointer, so mnuCommentsub_Click
    ''' acts on that row rather than the previously selected one.
    ''' </summary>
    Private Sub fxgCatTotals_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fxgCatTotals.MouseClick

        If e.Button = Windows.Forms.MouseButtons.Right And Not fxgCatTotals.CurrentCell Is Nothing Then
            mnuComment.Show()
            mnuComment.Left = MousePosition.X
            mnuComment.Top = MousePosition.Y
            intRow = fxgCatTotals.HitTest(e.X, e.Y).RowIndex
            Dim intColumn As Integer = fxgCatTotals.HitTest(e.X, e.Y).ColumnIndex
            If intColumn >= 0 And intRow >= 0 Then
                fxgCatTotals.CurrentCell = fxgCatTotals(intColumn, intRow)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shared by all three grids; the sender identifies which grid's selection to add up.
    ''' </summary>
    Private Sub SumSelectedCells(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fxgCatTotals.SelectionChanged, fxgExpend.SelectionChanged, fxgIncome.SelectionChanged

        Dim sinSum As Single = 0
        Dim fxgSender As DataGridView = CType(sender, DataGridView)   'Identifies the datagridview that the sub was sent from.
        Dim booNoNumbers As Boolean = True
        Dim intSelectedCellCount As Integer = 0

        For Each c As DataGridViewCell In fxgSender.SelectedCells
            intSelectedCellCount = intSelectedCellCount + 1
            ' Val reads leading numbers and gives 0 for text; for example, selecting 12.50, 7.25
            ' and "Food" shows a sum of 19.75.
            sinSum += Val(c.Value)
        Next

        frmMain.toolSum.Text = "Sum of Selected Cells " & Format(sinSum, "#0.00")
        ' A single cell or an empty selection hides the sum, since there is nothing to add.
        If intSelectedCellCount <= 1 Then
            frmMain.toolSum.Visible = False
        Else
            frmMain.toolSum.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Undoes a category or text filter by making every expense row visible again.
    ''' </summary>
    Private Sub lblShowAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblShowAllButton.Click

        Dim intRow As Integer
        For intRow = 0 To fxgExpend.RowCount - 1
            fxgExpend.Rows(intRow).Visible = True
        Next
        lblExpendLabel.Text = "Expenditures - All Categories"

    End Sub

    ''' <summary>
    ''' Shared hover effect: any of these label buttons turns red under the pointer.
    ''' </summary>
    Sub ChangeButtonColorMouseOn(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblShowAllButton.MouseMove, lblShowByYearButton.MouseMove, lblShowByMonthButton.MouseMove, lblShowEverythingButton.MouseMove, lblPrevMonthButton.MouseMove, lblNextMonthButton.MouseMove, lblCustomFilter.MouseMove

        Dim lblButton As Label = sender
        lblButton.BackColor = Color.Red

    End Sub

    ''' <summary>
    ''' The button for the active view stays red. The two flags define the view: everything is
    ''' (True, False), month is (False, True) and year is (False, False).
    ''' </summary>
    Sub ChangeButtonColorMouseOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblShowAllButton.MouseLeave, lblShowByYearButton.MouseLeave, lblShowEverythingButton.MouseLeave, lblShowByMonthButton.MouseLeave, lblPrevMonthButton.MouseLeave, lblNextMonthButton.MouseLeave, lblCustomFilter.MouseLeave

        Dim lblButton As Label = sender
        If lblButton.Name = "lblShowEverythingButton" And booShowEverything Then Exit Sub
        If lblButton.Name = "lblShowByYearButton" And booShowEverything = False And booShowByMonth = False Then Exit Sub
        If lblButton.Name = "lblShowByMonthButton" And booShowEverything = False And booShowByMonth = True Then Exit Sub
        lblButton.BackColor = Color.SandyBrown

    End Sub

    ''' <summary>
    ''' In month view, January steps back to December of the previous year; in year view, only the
    ''' year steps back.
    ''' </summary>
    Private Sub lblPrevMonthButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPrevMonthButton.Click

        If booShowByMonth Then
            If intSelectedMonth > 1 Then
                intSelectedMonth = intSelectedMonth - 1
            Else
                intSelectedYear = intSelectedYear - 1
                intSelectedMonth = 12
            End If
            lblTransFilterTitle.Text = MonthName(intSelectedMonth, False) & " " & intSelectedYear
            ' Month labels use the first three letters of the month name, for example "Unspent
            ' Budget - Mar" followed by the year.
            lblUnspentBudLabel.Text = "Unspent Budget - " & Mid(MonthName(intSelectedMonth, False), 1, 3) & " " & intSelectedYear
            lblTotalIncomeLabel.Text = "Total Income - " & Mid(MonthName(intSelectedMonth, False), 1, 3) & " " & intSelectedYear
            lblTotalSpendingLabel.Text = "Total Spending - " & Mid(MonthName(intSelectedMonth, False), 1, 3) & " " & intSelectedYear
        Else
            intSelectedYear = intSelectedYear - 1
            lblTransFilterTitle.Text = intSelectedYear
            lblUnspentBudLabel.Text = "Unspent Budget - " & intSelectedYear
            lblTotalIncomeLabel.Text = "Total Income - " & intSelectedYear
            lblTotalSpendingLabel.Text = "Total Spending - " & intSelectedYear
        End If
        UpdateTransactions()
        ' The heading is reset after the refill, since any category or text filter chosen earlier
        ' no longer applies to the new view.
        lblExpendLabel.Text = "Expenditures - All Categories"

    End Sub

    ''' <summary>
    ''' Steps forward a month or a year, mirroring lblPrevMonthButton_Click.
    ''' </summary>
    Private Sub lblNextMonthButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNextMonthButton.Click

        If booShowByMonth Then
            ' Month view stops at the current month of the current year; at that point the labels
            ' are rewritten with the same values and the grids refreshed. Year view has no such
            ' limit.
            If intSelectedMonth >= Today.Month And intSelectedYear = Today.Year Then
                'Do nothing - don't let users view the future.
            ElseIf intSelectedMonth < 12 Then
                intSelectedMonth = intSelectedMonth + 1
            Else
                ' December rolls over to January of the next year.
                intSelectedMonth = 1
                intSelectedYear = intSelectedYear + 1
            End If
            lblTransFilterTitle.Text = MonthName(intSelectedMonth, False) & " " & intSelectedYear
            lblUnspentBudLabel.Text = "Unspent Budget - " & Mid(MonthName(intSelectedMonth, False), 1, 3) & " " & intSelectedYear
            lblTotalIncomeLabel.Text = "Total Income - " & Mid(MonthName(intSelectedMonth, False), 1, 3) & " " & intSelectedYear
            lblTotalSpendingLabel.Text = "Total Spending - " & Mid(MonthName(intSelectedMonth, False), 1, 3) & " " & intSelectedYear
        Else
            intSelectedYear = intSelectedYear + 1
            lblTransFilterTitle.Text = intSelectedYear
            lblUnspentBudLabel.Text = "Unspent Budget - " & intSelectedYear
            lblTotalIncomeLabel.Text = "Total Income - " & intSelectedYear
            lblTotalSpendingLabel.Text = "Total Spending - " & intSelectedYear
        End If
        UpdateTransactions()
        lblExpendLabel.Text = "Expenditures - All Categories"

    End Sub

    Private Sub lblShowEverythingButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblShowEverythingButton.Click

        ' Prev and Next are disabled, so the selected month and year stay fixed while all
        ' transactions are shown. Unspent budget is N/A, as in the year view.
        booShowEverything = True
        booShowByMonth = False
        lblShowEverythingButton.BackColor = Color.Red
        lblShowByMonthButton.BackColor = Color.SandyBrown
        lblShowByYearButton.BackColor = Color.SandyBrown
        lblTransFilterTitle.Text = "Showing All Transactions"
        lblExpendLabel.Text = "Expenditures - All Categories"
        lblNextMonthButton.Enabled = False
        lblPrevMonthButton.Enabled = False
        lblUnspentBudLabel.Text = "Unspent Budget - " & Mid(MonthName(intSelectedMonth, False), 1, 3) & " " & intSelectedYear
        lblTotalIncomeLabel.Text = "Total Income - All Time"
        lblTotalSpendingLabel.Text = "Total Spending - All Time"
        UpdateTransactions()

    End Sub

    ''' <summary>
    ''' Switches to month view on the stored month and year and re-enables Prev and Next, which the
    ''' all-time view disables.
    ''' </summary>
    Private Sub lblShowByMonthButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblShowByMonthButton.Click

        booShowEverything = False
        booShowByMonth = True
        lblShowEverythingButton.BackColor = Color.SandyBrown
        lblShowByMonthButton.BackColor = Color.Red
        lblShowByYearButton.BackColor = Color.SandyBrown
        lblTransFilterTitle.Text = MonthName(intSelectedMonth, False) & " " & intSelectedYear
        lblExpendLabel.Text = "Expenditures - All Categories"
        lblNextMonthButton.Enabled = True
        lblPrevMonthButton.Enabled = True
        lblTransFilterTitle.Text = MonthName(intSelectedMonth, False) & " " & intSelectedYear
        lblUnspentBudLabel.Text = "Unspent Budget - " & Mid(MonthName(intSelectedMonth, False), 1, 3) & " " & intSelectedYear
        lblTotalIncomeLabel.Text = "Total Income - " & Mid(MonthName(intSelectedMonth, False), 1, 3) & " " & intSelectedYear
        lblTotalSpendingLabel.Text = "Total Spending - " & Mid(MonthName(intSelectedMonth, False), 1, 3) & " " & intSelectedYear
        UpdateTransactions()

    End Sub

    ''' <summary>
    ''' Year view keeps the stored month, so switching back to month view returns to that month.
    ''' </summary>
    Private Sub lblShowByYearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblShowByYearButton.Click

        booShowEverything = False
        booShowByMonth = False
        lblShowEverythingButton.BackColor = Color.SandyBrown
        lblShowByMonthButton.BackColor = Color.SandyBrown
        lblShowByYearButton.BackColor = Color.Red
        lblTransFilterTitle.Text = intSelectedYear
        lblExpendLabel.Text = "Expenditures - All Categories"
        lblNextMonthButton.Enabled = True
        lblPrevMonthButton.Enabled = True
        lblTransFilterTitle.Text = intSelectedYear
        lblUnspentBudLabel.Text = "Unspent Budget - " & Mid(MonthName(intSelectedMonth, False), 1, 3) & " " & intSelectedYear
        lblTotalIncomeLabel.Text = "Total Income - " & intSelectedYear
        lblTotalSpendingLabel.Text = "Total Spending - " & intSelectedYear
        UpdateTransactions()

    End Sub

    ''' <summary>
    ''' The grid that has focus decides which row is edited; with neither grid focused, nothing
    ''' happens.
    ''' </summary>
    Private Sub mnuEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit.Click

        If fxgExpend.Focused And Not fxgExpend.CurrentCell Is Nothing Then
            If fxgExpend.RowCount = 0 Then Exit Sub
            intTransNumEdit = Val(fxgExpend(5, fxgExpend.CurrentCell.RowIndex).Value)
        ElseIf fxgIncome.Focused And Not fxgIncome.CurrentCell Is Nothing Then
            If fxgIncome.RowCount = 0 Then Exit Sub
            intTransNumEdit = Val(fxgIncome(3, fxgIncome.CurrentCell.RowIndex).Value)
        Else
            Exit Sub
        End If
        booTransEdit = True
        frmAddTransaction.Close()       'An open window would keep what it holds, as Load runs only once
        frmAddTransaction.Show()
        frmAddTransaction.BringToFront()

    End Sub

    ''' <summary>
    ''' Enter in the filter box triggers cmdFilter while the panel is open, because cmdFilter
    ''' becomes the form's AcceptButton.
    ''' </summary>
    Private Sub lblCustomFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCustomFilter.Click

        panFilter.Visible = True
        Me.AcceptButton = cmdFilter
        txtFilterKey.Focus()

    End Sub

    ''' <summary>
    ''' Shows only the expense rows whose description, amount or category contains the typed text,
    ''' ignoring case.
    ''' </summary>
    Private Sub cmdFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFilter.Click

        Dim strLabelText As String = ""
        Dim intRow As Integer
        Dim intColumn As Integer

        ' Every row is made visible first, so a new filter starts from all rows rather than from
        ' an earlier filter's result.
        For intRow = 0 To fxgExpend.RowCount - 1
            fxgExpend.Rows(intRow).Visible = True
        Next

        For intRow = 0 To fxgExpend.RowCount - 1
            ' This is a substring test, so the key "12" matches amounts of 12.50 and 112.00. An
            ' empty key matches every row.
            If LCase(fxgExpend(1, intRow).Value.ToString).Contains(LCase(txtFilterKey.Text)) _
            Or LCase(fxgExpend(2, intRow).Value.ToString).Contains(LCase(txtFilterKey.Text)) _
            Or LCase(fxgExpend(3, intRow).Value.ToString).Contains(LCase(txtFilterKey.Text)) Then
                fxgExpend.Rows(intRow).Visible = True
            Else
                fxgExpend.Rows(intRow).Visible = False
            End If
        Next
        lblExpendLabel.Text = "Expenditures - Containing '" & txtFilterKey.Text & "'"
        panFilter.Visible = False
        ' The key is cleared and AcceptButton released after use, so Enter no longer runs the
        ' filter.
        txtFilterKey.Text = ""
        Me.AcceptButton = Nothing

    End Sub

    ''' <summary>
    ''' Hides the panel and leaves the grid rows as they were.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        panFilter.Visible = False

    End Sub

    Private Sub fxgExpend_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles fxgExpend.CellClick
        On Error Resume Next
    End Sub

    Private Sub mnuCommentsub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCommentsub.Click

        ' Relies on the right-click handler having moved the current cell to the clicked row.
        ShowCommentBox(fxgCatTotals, 0, fxgCatTotals.CurrentCell.RowIndex)

    End Sub

    ''' <summary>
    ''' Focusing the grid first makes the Edit and Delete menu items act on this grid.
    ''' </summary>
    Private Sub fxgExpend_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fxgExpend.MouseClick

        fxgExpend.Focus()
        If e.Button = Windows.Forms.MouseButtons.Right And Not fxgExpend.CurrentCell Is Nothing Then
            If fxgExpend.HitTest(e.X, e.Y).RowIndex >= 0 Then 'Check to make sure that the mouse was over a cell. Sometimes slow computers don't register that clicks outside the cells are outside
                mnuRtClick.Show()
                mnuRtClick.Left = MousePosition.X
                mnuRtClick.Top = MousePosition.Y
                intRow = fxgExpend.HitTest(e.X, e.Y).RowIndex
                Dim intColumn As Integer = fxgExpend.HitTest(e.X, e.Y).ColumnIndex
                If intColumn >= 0 And intRow >= 0 Then
                    ' The current cell moves to the clicked cell, so Edit and Delete act on the
                    ' row under the pointer.
                    fxgExpend.CurrentCell = fxgExpend(intColumn, intRow)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same as the expense handler, with the row check folded into a single condition.
    ''' </summary>
    Private Sub fxgIncome_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fxgIncome.MouseClick

        fxgIncome.Focus()
        If e.Button = Windows.Forms.MouseButtons.Right And Not fxgIncome.CurrentCell Is Nothing And fxgIncome.HitTest(e.X, e.Y).RowIndex >= 0 Then
            mnuRtClick.Show()
            mnuRtClick.Left = MousePosition.X
            mnuRtClick.Top = MousePosition.Y
            intRow = fxgIncome.HitTest(e.X, e.Y).RowIndex
            Dim intColumn As Integer = fxgIncome.HitTest(e.X, e.Y).ColumnIndex
            If intColumn >= 0 And intRow >= 0 Then
                fxgIncome.CurrentCell = fxgIncome(intColumn, intRow)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clicking the title opens the calendar; moving the pointer off the calendar hides it again.
    ''' </summary>
    Private Sub lblTransFilterTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTransFilterTitle.Click

        calMonthPicker.Visible = True

    End Sub

    Private Sub calMonthPicker_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calMonthPicker.MouseLeave

        calMonthPicker.Visible = False

    End Sub

    ''' <summary>
    ''' Takes the month and year from the first selected day. In all-time view, only the stored
    ''' month and year change.
    ''' </summary>
    Private Sub calMonthPicker_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles calMonthPicker.DateChanged
        intSelectedYear = calMonthPicker.SelectionStart.Year
        intSelectedMonth = calMonthPicker.SelectionStart.Month
        If booShowEverything Then
            'All transactions stay shown, under their own title and labels
        ElseIf booShowByMonth = True Then
            lblTransFilterTitle.Text = MonthName(intSelectedMonth, False) & " " & intSelectedYear
            lblTotalIncomeLabel.Text = "Total Income - " & Mid(MonthName(intSelectedMonth, False), 1, 3) & " " & intSelectedYear
            lblTotalSpendingLabel.Text = "Total Spending - " & Mid(MonthName(intSelectedMonth, False), 1, 3) & " " & intSelectedYear
            lblUnspentBudLabel.Text = "Unspent Budget - " & Mid(MonthName(intSelectedMonth, False), 1, 3) & " " & intSelectedYear
        Else
            lblTransFilterTitle.Text = intSelectedYear
            lblTotalIncomeLabel.Text = "Total Income - " & intSelectedYear
            lblTotalSpendingLabel.Text = "Total Spending - " & intSelectedYear
            lblUnspentBudLabel.Text = "Unspent Budget - " & intSelectedYear
        End If
        UpdateTransactions()
        lblExpendLabel.Text = "Expenditures - All Categories"
    End Sub

    ''' <summary>
    ''' Title label and frame change color together on hover, and MouseLeave returns both to their
    ''' resting blue.
    ''' </summary>
    Private Sub lblTransFilterTitle_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTransFilterTitle.MouseEnter

        lblTransFilterTitle.BackColor = Color.Navy
        shpFilterTitle.BackColor = Color.Navy

    End Sub

    Private Sub lblTransFilterTitle_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTransFilterTitle.MouseLeave

        lblTransFilterTitle.BackColor = Color.FromArgb(130, 130, 255)
        shpFilterTitle.BackColor = Color.FromArgb(130, 130, 255)

    End Sub

    ''' <summary>
    ''' Starts the swipe that toggles the balance display between the total balance and the amount
    ''' available to spend.
    ''' </summary>
    Private Sub lblBalanceLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBalanceLabel.Click

        timSwipeBalance.Enabled = True
        booSwipingLeft = True
        intCnt = 0

    End Sub

    ''' <summary>
    ''' Worked example from resting Left S: steps of 30 reach S+150, the label then holds at S+145
    ''' for four ticks while intCnt counts to 4, the text and setting switch, and steps of -30 reach
    ''' S-5, which is clamped to S and stops the timer.
    ''' </summary>
    Private Sub timSwipeBalance_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timSwipeBalance.Tick

        If booSwipingLeft Then
            ' While the label is short of S+125, it moves right by 30 each tick.
            If lblBalanceLabel.Left < intBalanceLabelStartLeft + 125 Then
                lblBalanceLabel.Left = lblBalanceLabel.Left + 30
            ElseIf lblBalanceLabel.Left > intBalanceLabelStartLeft + 125 And intCnt <= 3 Then
                lblBalanceLabel.Left = intBalanceLabelStartLeft + 145
                intCnt = intCnt + 1
            ElseIf lblBalanceLabel.Left > intBalanceLabelStartLeft + 140 Then
                booSwipingLeft = False
                If My.Settings.booShowFreeBalance Then
                    My.Settings.booShowFreeBalance = False
                    lblBalanceLabel.Text = "Total Balance"
                    lblBalance.Text = Format(sinBalance, "$  ###,##0.00")
                Else
                    My.Settings.booShowFreeBalance = True
                    lblBalanceLabel.Text = "Available to Spend"
                    lblBalance.Text = Format(sinAvailBalance, "$  ###,##0.00")
                End If
            End If
        Else
            lblBalanceLabel.Left = lblBalanceLabel.Left - 30
        End If

        ' The timer is stopped only here, once the return trip passes the start point.
        If lblBalanceLabel.Left < intBalanceLabelStartLeft Then
            lblBalanceLabel.Left = intBalanceLabelStartLeft
            timSwipeBalance.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' Gray hover highlight for the balance label and figure, which both respond to the pointer.
    ''' </summary>
    Private Sub GrayButtonsMouseOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBalanceLabel.MouseEnter, lblBalance.MouseEnter
        Dim GrayButton As Label = CType(sender, Label)
        GrayButton.BackColor = Color.Gainsboro

    End Sub

    Private Sub GrayButtonsMouseOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBalanceLabel.MouseLeave, lblBalance.MouseLeave
        Dim GrayButton As Label = CType(sender, Label)
        GrayButton.BackColor = Color.White

    End Sub

    ''' <summary>
    ''' Switches the single visible grid in small mode. Showing income also shows the balance panel,
    ''' and the button turns red; showing expenses hides the panel, and the button turns lime.
    ''' </summary>
    Private Sub lblToggleIncExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblToggleIncExp.Click

        If booSmallModeShowExpenses Then
            booSmallModeShowExpenses = False
            fxgIncome.Visible = True
            lblIncomeLabel.Visible = True
            fxgExpend.Visible = False
            lblExpendLabel.Visible = False
            lblToggleIncExp.BackColor = Color.Red
            panBalanceGroup.Visible = True
            lblToggleIncExp.Text = "Show Expenses"
        Else
            booSmallModeShowExpenses = True
            fxgIncome.Visible = False
            lblIncomeLabel.Visible = False
            fxgExpend.Visible = True
            lblExpendLabel.Visible = True
            lblToggleIncExp.BackColor = Color.Lime
            panBalanceGroup.Visible = False
            lblToggleIncExp.Text = "Show Income"
        End If

    End Sub

    Private Sub lblToggleIncExp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblToggleIncExp.MouseEnter

        lblToggleIncExp.BackColor = Color.SandyBrown

    End Sub

    ''' <summary>
    ''' Restores the color that marks the current side, because hovering replaced it with sandy
    ''' brown.
    ''' </summary>
    Private Sub lblToggleIncExp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblToggleIncExp.MouseLeave

        If booSmallModeShowExpenses Then
            lblToggleIncExp.BackColor = Color.Lime

        Else
            lblToggleIncExp.BackColor = Color.Red
        End If

    End Sub
End Class
