' Saves the budget form's expense and income grids to per-budget text files, keeps the shared
' savings-fund list in step with the grid, and handles category editing, grouping and the pie
' chart's layout. SaveAsBudget renames the budget in use and then calls SaveBudget. SaveBudget
' writes _Bud.txt and _Inc.txt, rewrites SavingsAccounts.txt through a buffer file, and copies the
' results into HistoricalBudgets. Files go through the runtime's numbered file handles, so each
' step closes the handle numbers it uses before opening them again. In the expense grid, column 0
' holds the name, 1 the amount, 2 the fixed marker, 3 the percentage and 4 the category, and a
' category of SAVINGS ties a row to the fund of the same name.
Imports System.ComponentModel

Partial Public Class frmBudget
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the picked category into the selected row; for SAVINGS it then looks for a fund named
    ''' like the row's column 0 and offers to create one if none is found.
    ''' </summary>
    Private Sub mnuCategories_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnuCategories.ItemClicked
        fxgExpBudget(4, intSelectedRow).Value = e.ClickedItem.Text
        booBudgetChangesMade = True

        'now check if new possible savings account and ask to add
        If fxgExpBudget(4, intSelectedRow).Value = "SAVINGS" Then
            ' Opening for Append and closing at once creates an empty SavingsAccounts.txt when
            ' none exists, so the Input reads below have a file to open.
            FileClose(1) : FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Append) : FileClose(1)
            If IO.File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then
                Dim name, strStartDate, strDateLastDeposit As String, sinDepAmt As Single
                Dim sinSavBalance As Single, intI As Integer
                Dim booIsSavings As Boolean

                name = ""
                strStartDate = ""
                sinDepAmt = 0
                strDateLastDeposit = ""
                booIsSavings = False
                ' Each record has five fields: name, start date, deposit amount, balance, last deposit
                ' date. The reads must keep this order, and the loop stops at the first name match.
                FileClose(1) : FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)
                While Not EOF(1)
                    Input(1, name)
                    Input(1, strStartDate)
                    Input(1, sinDepAmt)
                    Input(1, sinSavBalance)
                    Input(1, strDateLastDeposit)

                    ' A fund matches only when its name equals the row's column 0 exactly; with an
                    ' empty file the loop never runs and the row counts as having no fund.
                    If name = fxgExpBudget(0, intSelectedRow).Value Then
                        booIsSavings = True
                        Exit While
                    End If
                End While
                FileClose(1)

                If booIsSavings = False Then
                    intI = MsgBox("The savings fund you have defined (" & fxgExpBudget(0, intSelectedRow).Value & ") does not exist as a savings fund.  Would you like to create a savings fund under this name?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Invalid Savings Fund")

                    If intI = vbYes Then
                        'user clicked on yes
                        name = fxgExpBudget(0, intSelectedRow).Value
                        ' Both dates get today's date. The deposit amount and the balance start at
                        ' zero.
                        strStartDate = Format(Today, "dd-MMM-yy")
                        sinDepAmt = 0
                        sinSavBalance = 0
                        strDateLastDeposit = Format(Today, "dd-MMM-yy")

                        FileClose(1) : FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Append)
                        ' WriteLine writes the five fields in the order every reader of this file
                        ' expects, so the new record reads back both here and in SaveBudget.
                        WriteLine(1, name, strStartDate, sinDepAmt, sinSavBalance, strDateLastDeposit)
                        FileClose(1)

                        ' Opening in Output mode and closing creates an empty file for the fund,
                        ' or empties one of that name if it already exists.
                        FileOpen(1, CommonDirectory & "\SavingsAccounts - " & name & ".txt", OpenMode.Output)
                        FileClose(1)
                        intI = MsgBox("A new savings fund has been created.  You can view/edit further details under the Financial -> Savings Funds menu", vbOKOnly + vbInformation, "MoneyPlan")
                    Else
                        'user clicked on NO
                        fxgExpBudget(4, intSelectedRow).Value = ""
                    End If
                End If

            End If
        End If
    End Sub

    Private Sub cmdSaveAs_Click(sender As System.Object, e As System.EventArgs) Handles cmdSaveAs.Click
        SaveAsBudget()
    End Sub

    ''' <summary>
    ''' Runs in a fixed order: it flags rows with no category, writes expenses, updates fund deposit
    ''' amounts, writes income, and finally copies the files into HistoricalBudgets.
    ''' </summary>
    Public Sub SaveBudget()
        'save current budget for this date
        Dim intI, intJ, intK, intL As Integer
        Dim sinDepAmt, sinSavBalance As Single
        Dim name, strStartDate, strDateLastDeposit As String
        Dim booMissingGroups As Boolean = False

        'check all expenses assigned to a category
        For intI = 0 To fxgExpBudget.RowCount - 2
            ' Only a category cell that is Nothing is marked red; the save goes ahead after the
            ' warning.
            If IsNothing(fxgExpBudget(4, intI).Value) Then
                fxgExpBudget(4, intI).Style.BackColor = System.Drawing.Color.Red
                booMissingGroups = True
            End If
        Next intI
        If booMissingGroups = True Then
            'alert user to unassigned category items
            MessageBox.Show("There are some expenses that have not been assigned to a category.  This is an important step in creating a proper budget." & vbCrLf & vbCrLf & "For each expense row, click on the far right column and choose a category from the drop down list.", "MoneyPlan", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' File names below follow strRealBudgetInUse. SaveAsBudget relies on this, because it sets
        ' that field to the new name before calling here.
        My.Settings.BudgetInUse = strRealBudgetInUse
        ' Handles 1 to 4 are closed so the opens below can't fail because a handle is still in
        ' use.
        FileClose(1, 2, 3, 4)

        'save expenses
        If IO.File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt") Then
            ' Deleting first and then opening for Append gives a fresh file on each save.
            Kill(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt")
        End If
        FileOpen(1, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt", OpenMode.Append)
        For intI = 0 To fxgExpBudget.RowCount - 2
            ' WriteLine wraps strings in double quotes, so an inner double quote is replaced with
            ' two single quotes to keep the field whole, e.g. Car "B" becomes Car ''B''.
            strCategory = Replace(fxgExpBudget(0, intI).Value, Chr(34), "''")

            Try
                ' Any exception while converting the cell gives an amount of 0.
                sinAmount = RemNonNums(fxgExpBudget(1, intI).Value)
            Catch
                sinAmount = 0
            End Try

            Try
                sinExpPercent = RemNonNums(fxgExpBudget(3, intI).Value)
            Catch
                sinExpPercent = 0
            End Try

            ' The flag is true only for the exact text "< FIXED"; any other value, including
            ' empty, saves as false.
            If fxgExpBudget(2, intI).Value = "< FIXED" Then booExpTypeFixed = True Else booExpTypeFixed = False
            strGroup = fxgExpBudget(4, intI).Value
            ' Nothing is turned into "" so both text fields are written as strings.
            If strGroup = Nothing Then strGroup = ""
            If strCategory = Nothing Then strCategory = ""

            ' Record layout is name, amount, fixed flag, percent, category, and whatever reads
            ' _Bud.txt must take them in this order.
            WriteLine(1, strCategory, sinAmount, booExpTypeFixed, sinExpPercent, strGroup)
        Next intI
        FileClose(1, 2, 3, 4)

        'now save savings accounts assigned with expenses
        For intL = 0 To fxgExpBudget.RowCount - 2
            name = ""
            strStartDate = ""
            sinDepAmt = 0
            strDateLastDeposit = ""
            If IO.File.Exists(CommonDirectory & "\" & "SavingsAccounts.txt") Then
                FileClose(3, 4)
                FileOpen(3, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)
                FileOpen(4, CommonDirectory & "\SavingsAccounts - Buf.txt", OpenMode.Output)

                While Not EOF(3)
                    Input(3, name)
                    Input(3, strStartDate)
                    Input(3, sinDepAmt)
                    Input(3, sinSavBalance)
                    Input(3, strDateLastDeposit)

                    ' Only a row whose category is SAVINGS and whose expense name matches this
                    ' fund changes the fund's third field to that row's amount, cleaned of currency
                    ' symbols and separators as the budget file's amount is. Every other record is
                    ' copied through unchanged.
                    If name = fxgExpBudget(0, intL).Value And fxgExpBudget(4, intL).Value = "SAVINGS" Then sinDepAmt = Val(RemNonNums(fxgExpBudget(1, intL).Value))

                    ' Each record goes to the buffer in the same five-field order, so after the
                    ' rename the file stays readable by the loops in this class.
                    WriteLine(4, name, strStartDate, sinDepAmt, sinSavBalance, strDateLastDeposit)
                End While
                FileClose(3, 4)
                ' The old file is deleted first because RenameFile throws when a file with the
                ' target name already exists.
                Kill(CommonDirectory & "\" & "SavingsAccounts.txt")
                My.Computer.FileSystem.RenameFile(CommonDirectory & "\" & "SavingsAccounts - Buf.txt", "SavingsAccounts.txt")
            End If
        Next

        'save income
        If IO.File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc.txt") Then
            Kill(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc.txt")
        End If
        FileClose(1)
        ' Income records have two fields, name and amount.
        FileOpen(1, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc.txt", OpenMode.Append)
        For intJ = 0 To fxgIncome.RowCount - 2
            strCategory = Replace(fxgIncome(0, intJ).Value, Chr(34), "''")

            Try
                ' Unlike the expense amount, the cleaned text goes through Val here; any exception
                ' still gives 0.
                sinAmount = Val(RemNonNums(fxgIncome(1, intJ).Value))
            Catch
                sinAmount = 0
            End Try

            If strCategory = Nothing Then strCategory = ""
            WriteLine(1, strCategory, sinAmount)
        Next intJ
        FileClose(1)

        ' The unsaved-changes flag is cleared only after both budget files are written.
        booBudgetChangesMade = False

        'also save the date of saving the budget
        My.Computer.FileSystem.CreateDirectory(CommonDirectory & "\HistoricalBudgets")
        If IO.File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt") Then
            ' The snapshot name joins the unpadded month and the four-digit year with no
            ' separator. Because the copy overwrites, later saves in the same month replace that
            ' month's snapshot.
            My.Computer.FileSystem.CopyFile(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt", CommonDirectory & "\HistoricalBudgets\Historical Budget_" & Today.Month & Today.Year & "_Bud.txt", True)
        End If

        If IO.File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc.txt") Then
            My.Computer.FileSystem.CopyFile(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc.txt", CommonDirectory & "\HistoricalBudgets\Historical Budget_" & Today.Month & Today.Year & "_Inc.txt", True)
        End If

        ' The categories file is snapshotted too, but only if this budget has one.
        If IO.File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt") Then
            My.Computer.FileSystem.CopyFile(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt", CommonDirectory & "\HistoricalBudgets\Historical Budget_" & Today.Month & Today.Year & "_Cat.txt", True)
        End If

    End Sub

    ''' <summary>
    ''' Asks for a new name, copies the old budget's categories file to it, saves the grids under
    ''' the new name and adds the name to BudgetFileRegistry.txt.
    ''' </summary>
    Public Sub SaveAsBudget()
        Dim p As String

        ' Settings holds the old name until after the category copy, so the copy below reads the
        ' old budget's file.
        My.Settings.BudgetInUse = strRealBudgetInUse
        ' An empty answer or Cancel gives "", so nothing is renamed or saved. A name with a character
        ' a file name can't hold is refused the same way.
        p = InputBox("New budget name", "Save As", "Budget_" & Format(Today, "dd-MMM-yy"))
        ' Any one of the nine characters listed causes the name to be refused.
        If p.IndexOfAny("\/:*?""<>|".ToCharArray()) <> -1 Then
            MessageBox.Show("A budget name can't contain any of these characters: \ / : * ? "" < > |", "MoneyPlan", MessageBoxButtons.OK, MessageBoxIcon.Error)
            p = ""
        End If
        If p <> "" Then
            ' Setting the field before SaveBudget makes it write under the new name; files under
            ' the old name are left as they were.
            strRealBudgetInUse = p

            'copy categories
            If IO.File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt") Then
                FileCopy(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt", CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt")
            End If

            SaveBudget()

            My.Settings.BudgetInUse = p

            'Register new budget title in budget registry
            FileClose(1)
            FileOpen(1, CommonDirectory & "\BudgetFileRegistry.txt", OpenMode.Append)
            ' Write adds the name in quotes followed by a comma and no line break, so registry
            ' entries build up as comma-separated quoted values.
            Write(1, p)
            FileClose(1)

            Me.Text = "Edit Budget - " & My.Settings.BudgetInUse
            lblBudgetHeader.Text = "Budget - " & My.Settings.BudgetInUse

            UpdateBudgetList()
        End If
        ' Handle 1 is closed whether or not a name was given.
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Toggles the chart between its normal spot and filling the form. Enlarging stores the chart's
    ''' height and top, and shrinking restores those stored values with a fixed width of 357.
    ''' Printing the budget is disabled while the chart is large.
    ''' </summary>
    Private Sub chtPie_Click(sender As Object, e As System.EventArgs) Handles chtPie.Click
        If booPieBig = True Then
            booPieBig = False
            chtPie.Dock = DockStyle.None
            panIncomeSection.Dock = DockStyle.None
            chtPie.Height = sinChtHt
            chtPie.Width = 357
            chtPie.Top = sinChtTop
            chtPie.Left = 0
            chtPie.Legends(0).Font = New Font("Microsoft Sans Serif", 7)
            chtPie.Series(0).Font = New Font("Microsoft Sans Serif", 8)
            chtPie.Series(0).CustomProperties = ""
            panIncomeSection.SendToBack()
            frmMain.PrintBudgetToolStripMenuItem.Enabled = True
        Else
            sinChtHt = chtPie.Height
            sinChtTop = chtPie.Top
            booPieBig = True
            chtPie.Visible = False
            chtPie.Top = 0
            chtPie.Left = 0
            chtPie.Legends(0).Font = New Font("Microsoft Sans Serif", 10)
            chtPie.Series(0).Font = New Font("Microsoft Sans Serif", 11)
            chtPie.Dock = DockStyle.Fill

            panIncomeSection.Dock = DockStyle.Fill
            panIncomeSection.BringToFront()

            chtPie.Visible = True
            frmMain.PrintBudgetToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' After saving, both grids are emptied and refilled by running the form's load handler again.
    ''' </summary>
    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        SaveBudget()
        UpdateBudgetList()
        UpdateTransactions()

        'clear report and save memory
        fxgExpBudget.Rows.Clear()
        fxgIncome.Rows.Clear()

        frmBudget_Load(sender, e)
    End Sub

    ''' <summary>
    ''' Opens the comment box for column 0 of the income grid when it has focus, and of the expense
    ''' grid otherwise.
    ''' </summary>
    Private Sub CommentToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles CommentToolStripMenuItem.Click
        If fxgIncome.Focused = True Then
            ShowCommentBox(fxgIncome, 0, fxgIncome.CurrentCell.RowIndex)
        Else
            ShowCommentBox(fxgExpBudget, 0, fxgExpBudget.CurrentCell.RowIndex)
        End If
    End Sub


    Private Sub CreateGroupToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles CreateGroupToolStripMenuItem.Click
        Dim p As String

        ' The group name is uppercased; an empty answer or Cancel stops here.
        p = UCase(InputBox("Name of New Group", "New Group", ""))
        If p = "" Then Exit Sub

        'create a row addition
        fxgExpBudget.Rows.Insert(fxgExpBudget.CurrentCell.RowIndex, 1)
        ' The code expects the current cell to move down with its row after the insert, so the new
        ' row is addressed at RowIndex - 1.
        With fxgExpBudget.Rows(fxgExpBudget.CurrentCell.RowIndex - 1)
            .DefaultCellStyle.BackColor = Color.MediumBlue
            .DefaultCellStyle.ForeColor = Color.White
        End With
        fxgExpBudget(0, fxgExpBudget.CurrentCell.RowIndex - 1).Value = p

        ' Each new group also gets a menu entry that runs AddToGroupMenuItem_Click.
        mnuAddToGroup.DropDownItems.Add(p, Nothing, AddressOf AddToGroupMenuItem_Click)
    End Sub


    ''' <summary>
    ''' Parses the category text box and saves it to _Cat.txt, then rebuilds the category list and
    ''' puts back only those row categories that are still listed.
    ''' </summary>
    Private Sub cmdOk_Click(sender As System.Object, e As System.EventArgs) Handles cmdOk.Click
        Dim p() As String, q() As String
        Dim intI As Integer, intJ As Integer, intK As Integer

        strCats = txtCategories.Text.Replace(Chr(34), "''")
        ' Splitting on CR alone leaves each later line starting with the LF of CRLF, which the
        ' loop strips, e.g. "FOOD" CRLF "RENT" gives "FOOD" and "RENT".
        p = strCats.Split(Chr(13))
        intCnt = p.GetLength(0)
        For intI = 1 To intCnt - 1
            p(intI) = Mid(p(intI), 2)
        Next intI

        'save categories to file
        If IO.File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt") Then
            Kill(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt")
        End If
        FileClose(1)
        FileOpen(1, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt", OpenMode.Append)
        For intK = 0 To intCnt - 1
            If p(intK) <> "" Then
                ' Write stores each non-empty category quoted and comma-separated.
                Write(1, p(intK))
            End If
        Next
        FileClose(1)

        ' ReDim with upper bound RowCount - 1 gives one slot per row, the last row included.
        ReDim q(fxgExpBudget.RowCount - 1)
        For intI = 0 To fxgExpBudget.RowCount - 1
            q(intI) = fxgExpBudget(4, intI).Value
            ' Cells are emptied before the item list is rebuilt, so no cell holds a value missing
            ' from the list while it changes.
            fxgExpBudget(4, intI).Value = Nothing
        Next intI

        Category.Items.Clear()

        For intJ = 0 To p.Count - 1
            ' Entries that are empty or a single space are skipped.
            If p(intJ) <> " " And p(intJ) <> "" Then
                Category.Items.Add(p(intJ))
            End If
        Next intJ
        ' SAVINGS is always added after the user's categories, so rows set to it keep their value.
        Category.Items.Add("SAVINGS")

        For intI = 0 To fxgExpBudget.RowCount - 1
            If Not q(intI) Is Nothing Then
                If Category.Items.Contains(q(intI)) Then
                    fxgExpBudget(4, intI).Value = q(intI)
                End If
            End If
        Next intI

        panCategories.Visible = False
    End Sub

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        panCategories.Visible = False
    End Sub

    Private Sub fxgExpBudget_ColumnWidthChanged(sender As Object, e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles fxgExpBudget.ColumnWidthChanged
        ResizeExpFlexgrid()
    End Sub

    Private Sub panIncomeSection_MouseEnter(sender As Object, e As System.EventArgs) Handles panIncomeSection.MouseEnter
        panIncomeSection.BringToFront()
    End Sub

    Private Sub fxgIncome_RowsAdded(sender As Object, e As System.EventArgs) Handles fxgIncome.RowsAdded, fxgIncome.UserAddedRow
        ResizeFxgIncome()
    End Sub

    Private Sub fxgIncome_RowsRemoved(sender As Object, e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles fxgIncome.RowsRemoved
        ResizeFxgIncome()
    End Sub

    ''' <summary>
    ''' Height is row height times row count plus 30, capped at 250; with 22-pixel rows, 5 rows give
    ''' 140 and 12 rows give 294, which is cut to 250. The summary sits 4 pixels below the grid and
    ''' the chart 6 below that, stretched down to 607.
    ''' </summary>
    Private Sub ResizeFxgIncome()
        fxgIncome.Height = (fxgIncome.RowTemplate.Height * fxgIncome.RowCount) + 30
        If fxgIncome.Height > 250 Then fxgIncome.Height = 250

        fraSummary.Top = fxgIncome.Top + fxgIncome.Height + 4

        chtPie.Top = fraSummary.Top + fraSummary.Height + 6
        chtPie.Height = 607 - chtPie.Top
    End Sub

End Class
