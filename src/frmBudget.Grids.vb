Imports System.Windows.Forms

Partial Public Class frmBudget
    Inherits System.Windows.Forms.Form

    Private Sub fxgExpBudget_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles fxgExpBudget.CellBeginEdit
        booEditingCell = True
    End Sub
    Private Sub fxgExpBudget_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles fxgExpBudget.CellClick
        ' Clicks on header cells give a row or column index of -1, and indexing with it raises an
        ' error. Any error here jumps to end1 and the handler leaves the row unchanged.
        On Error GoTo end1
        If e.ColumnIndex = 2 Then
            ' The literals "< FIXED" and "VARIABLE >" are the only two states. Load builds them
            ' from booExpTypeFixed, so any change to their text must match there.
            If fxgExpBudget(2, e.RowIndex).Value = "< FIXED" Then
                fxgExpBudget(2, e.RowIndex).Value = "VARIABLE >"
            Else
                fxgExpBudget(2, e.RowIndex).Value = "< FIXED"
            End If
            Call FormatFixedVariable(e.RowIndex)
            booBudgetChangesMade = True

        ElseIf e.ColumnIndex = 4 Then
            fxgExpBudget(4, e.RowIndex).Style.BackColor = Color.White
        End If

end1:
    End Sub
    Private Sub fxgExpBudget_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles fxgExpBudget.CellEndEdit
        Dim strStuff As String
        Dim Resp As Integer
        ' A new row's cell holds Nothing, which VB compares equal to "", so unedited rows default
        ' to fixed.
        If fxgExpBudget(2, e.RowIndex).Value = "" Then
            fxgExpBudget(2, e.RowIndex).Value = "< FIXED"
        End If

        strStuff = "" 'for percent
        If e.ColumnIndex = 1 Then 'trying to remove non-numeric characters
            Dim strTemp As String
            strTemp = CStr(fxgExpBudget(e.ColumnIndex, e.RowIndex).Value)
            fxgExpBudget(e.ColumnIndex, e.RowIndex).Value = strTemp
            ' This overwrites the value set just above. The stored text is Val of the cleaned
            ' input formatted to two decimals, e.g. 12.5 becomes "12.50". Val stops at the first
            ' character it cannot read and gives 0 for empty input.
            fxgExpBudget(e.ColumnIndex, e.RowIndex).Value = Format(Val(RemNonNums(strTemp)), "#0.00")
        ElseIf e.ColumnIndex = 3 Then
            Dim strTemp As String
            strTemp = CStr(fxgExpBudget(e.ColumnIndex, e.RowIndex).Value)
            fxgExpBudget(e.ColumnIndex, e.RowIndex).Value = strTemp
            ' Percent keeps one decimal, e.g. 7 becomes "7.0".
            fxgExpBudget(e.ColumnIndex, e.RowIndex).Value = Format(Val(RemNonNums(strTemp)), "#0.0")
        ElseIf e.ColumnIndex = 4 Then
            'If savings is selected, check if the savings fund exists [if not, prompt asks if user wants to create one]
            If fxgExpBudget(4, e.RowIndex).Value = "SAVINGS" Then
                ' Append makes an empty SavingsAccounts.txt when there is none, so the first fund is offered too.
                FileClose(1) : FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Append) : FileClose(1)
                If IO.File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then
                    Dim strSavingsName As String = ""
                    Dim strDate As String = ""
                    Dim sinDepAmt As Single = 0
                    Dim sinSavBalance As Single
                    Dim strDateLastDeposit As String = ""
                    Dim QuitLoop As Boolean = False 'true = SavingsAccounts.txt has the savings fund's name, false = doesnt

                    ' File number 1 is shared by every file read on this form. Opening a number
                    ' that is still open raises an error, so it is closed first.
                    FileClose(1)
                    FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)
                    While Not EOF(1)
                        ' Each record is five fields in this order, the same layout that WriteLine
                        ' appends below. Reading fewer fields would misalign every later record.
                        Input(1, strSavingsName) 'name
                        Input(1, strDate) 'date
                        Input(1, sinDepAmt) 'deposit amount
                        Input(1, sinSavBalance) 'balance
                        Input(1, strDateLastDeposit) 'last deposit date
                        ' The match is on the exact expense name in column 0. Only the first
                        ' matching record is needed.
                        If strSavingsName = fxgExpBudget(0, e.RowIndex).Value Then
                            QuitLoop = True
                            Exit While
                        End If
                    End While
                    FileClose(1)

                    If QuitLoop = False Then
                        'If savings fund does NOT exist
                        Resp = (MsgBox("The savings fund you have defined (" & fxgExpBudget(0, e.RowIndex).Value & ") does not exist as a savings fund.  Would you like to create a savings fund under this name?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "MoneyPlan"))
                        If Resp = vbYes Then
                            'define initial values for the savings fund to be created
                            strSavingsName = fxgExpBudget(0, e.RowIndex).Value
                            strDate = Format(Today, "dd-MMM-yy")
                            sinDepAmt = 0
                            sinSavBalance = 0
                            ' The fifth field starts as today's date, like the second.
                            strDateLastDeposit = Format(Today, "dd-MMM-yy")

                            'insert new savings account into SavingsAccounts.txt
                            FileClose(1)
                            FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Append)
                            WriteLine(1, strSavingsName, strDate, sinDepAmt, sinSavBalance, strDateLastDeposit)
                            FileClose(1)

                            'create notes file
                            FileOpen(1, CommonDirectory & "\SavingsAccounts - " & strSavingsName & ".txt", OpenMode.Output)
                            FileClose(1)
                            Resp = (MsgBox("A new savings fund has been created.  You can view/edit further details under the Financial -> Savings Funds menu", MsgBoxStyle.Information, "MoneyPlan"))
                        End If
                    End If

                End If

            End If
        End If
        FormatFixedVariable(e.RowIndex)
        booBudgetChangesMade = True
        ' The chart divides by the income shown in lblIncome and uses the totals, so it is redrawn
        ' after CalcSummary.
        CalcSummary()
        UpdateChart()
        booEditingCell = False

        ' Colours are reapplied after every edit: light green for SAVINGS, orange for any other
        ' value, including an empty one.
        If fxgExpBudget(4, e.RowIndex).Value = "SAVINGS" Then
            fxgExpBudget(4, e.RowIndex).Style.BackColor = Color.LightGreen
        Else
            fxgExpBudget(4, e.RowIndex).Style.BackColor = Color.FromArgb(255, 192, 128)
        End If
    End Sub
    Private Sub fxgIncome_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles fxgIncome.CellBeginEdit
        booEditingCell = True
    End Sub
    Private Sub fxgIncome_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles fxgIncome.CellEndEdit
        ' Only the amount column is cleaned. Names in column 0 are kept as typed.
        If e.ColumnIndex = 1 Then 'remove non-numeric characters
            Dim strTemp As String
            strTemp = CStr(fxgIncome(e.ColumnIndex, e.RowIndex).Value)
            fxgIncome(e.ColumnIndex, e.RowIndex).Value = strTemp
            fxgIncome(e.ColumnIndex, e.RowIndex).Value = Format(Val(RemNonNums(strTemp)), "#0.00")
        End If
        booBudgetChangesMade = True
        CalcSummary()
        ' The chart's percentages depend on the income, so it is redrawn too.
        UpdateChart()
        booEditingCell = False
    End Sub
    Public Sub UpdateChart()
        Dim intCatCount As Integer
        ' Both arrays start with one element. If _Cat.txt is missing, they stay at one empty
        ' entry, the Count > 1 test below fails, and the chart keeps its old points.
        Dim strCategories(0) As String ' holds categories
        Dim strCategory As String
        Dim sinCatPercent(0) As Single 'holds percentage of category
        Dim sinPercent As Single

        Dim j, k As Integer

        'Populating array "strCategories" wi/ income expenditures
        If IO.File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt") Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt", OpenMode.Input)
            ' intCnt is shared with Load and is reset here before counting.
            intCnt = 0
            strCategory = "" 'get category (income)
            While Not EOF(1)
                Input(1, strCategory)

                'Make array one spot bigger
                ReDim Preserve strCategories(intCnt)
                'Make sinCatPercent array one spot bigger
                ReDim Preserve sinCatPercent(intCnt)
                strCategories(intCnt) = strCategory
                intCnt = intCnt + 1
            End While
            'Make array one spot bigger
            ReDim Preserve strCategories(intCnt)
            ' SAVINGS always takes the last slot. With 3 categories, indexes 0 to 2 hold them,
            ' index 3 holds SAVINGS, and both arrays have length 4.
            strCategories(intCnt) = "SAVINGS"
            'Make sinCatPercent array one spot bigger
            ReDim Preserve sinCatPercent(intCnt)
            FileClose(1)
        End If

        'Populating sinCatPercent wi/ amounts of budget
        For j = 0 To strCategories.Count - 1
            ' The last grid row is excluded. It is the empty entry row that AddRows and the menu
            ' handlers also leave at the end.
            For k = 0 To fxgExpBudget.Rows.Count - 2
                If strCategories(j) = fxgExpBudget(4, k).Value Then
                    ' Amounts are summed per category. Rows whose category is not in the list,
                    ' including blank ones, add to no slice.
                    sinCatPercent(j) = sinCatPercent(j) + Val(fxgExpBudget(1, k).Value)
                End If
            Next k
        Next j

        sinPercent = 0
        'Below: populating the chart(PIE)
        If strCategories.Count > 1 Then
            'clear existing points
            chtPie.Series("Categories").Points.Clear()

            'For each point, add x&y
            For intCatCount = 0 To strCategories.Count - 1
                ' Mid from position 3 skips the first two characters of the income label. Example:
                ' a category total of 250 with income 1000 gives 25.0%, and any total with no income 0%.
                sinPercent = If(sinTotIncome = 0, 0, Math.Round(sinCatPercent(intCatCount) / Val(RemNonNums(Mid(lblIncome.Text, 3))) * 100, 1)) 'Calculating percentage of total income each category makes up
                ' Categories with a zero or negative total get no slice.
                If sinCatPercent(intCatCount) > 0 Then 'display slice for all fxgExpBudget categories with a total > 0
                    ' The slice value is the amount, not the percentage. Only when a surplus slice
                    ' is present do the slice sizes match the income percentages in the labels.
                    ' Example: income 1000 and expenses 600 and 300 give slices of 600, 300 and a
                    ' surplus of 100.
                    chtPie.Series("Categories").Points.AddXY(strCategories(intCatCount) & " " & sinPercent & "%", sinCatPercent(intCatCount))
                End If
            Next

            'Adding surplus if earnings exceeds budgeted expenses
            If (sinTotIncome - sinTotBudget) > 1 Then 'using 1 so that a tiny leftover amount is not shown as a surplus slice
                chtPie.Series("Categories").Points.AddXY("Surplus", sinTotIncome - sinTotBudget)
            End If
        End If

    End Sub

    Private Sub frmBudget_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'If changes were made, ask user if they want to save
        If booBudgetChangesMade = True Then
            Dim msg As Integer
            msg = MsgBox("Would you like to save your changes to your current budget?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Save Changes?")
            ' No closes without saving.
            If msg = vbYes Then SaveBudget()
            If msg = vbCancel Then e.Cancel = True
        End If

        'Disable the save budget menu item, unless the window stays open
        If e.Cancel = True Then Exit Sub
        frmMain.SaveBudgetToolStripMenuItem.Enabled = False
        frmMain.SaveBudgetAsToolStripMenuItem.Enabled = False
        frmMain.DeleteBudgetToolStripMenuItem.Enabled = False
    End Sub

    Private Sub frmBudget_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sinDepAmt As Single
        Dim sinSavBalance As Single

        Dim i As Integer
        Dim strTempCategory As String
        Dim strDateLastDeposit As String
        Dim strSavName As String
        Dim strStartDate As String
        Dim booExists As Boolean
        Dim strTemp As String
        Dim booGroupListed As Boolean
        Dim strIsFixed As String
        Dim intCnt2 As Integer
        Dim lbl As Label
        Dim intFontMin As Integer
        Dim intrCnt As Integer
        Dim chk As CheckBox
        Me.MdiParent = frmMain

        'set the row height for expenditures (otherwise the current default is almost double the height)
        With fxgExpBudget.RowTemplate
            .Height = 20
            .MinimumHeight = 20
        End With
        With fxgIncome.RowTemplate
            .Height = 21
            .MinimumHeight = 21
        End With
        ResizeFxgIncome()

        'Determine width of flexgrid (sum of the column widths)
        lblExpBudgetTitle.Width = 26
        For i = 0 To fxgExpBudget.ColumnCount - 1
            lblExpBudgetTitle.Width = lblExpBudgetTitle.Width + fxgExpBudget.Columns(i).Width
        Next
        fxgExpBudget.Width = lblExpBudgetTitle.Width

        'Determine Budget title display width
        lblBudgetHeader.Width = lblExpBudgetTitle.Left - lblBudgetHeader.Left + lblExpBudgetTitle.Width

        'Enabling budget menu items
        frmMain.SaveBudgetToolStripMenuItem.Enabled = True
        frmMain.SaveBudgetAsToolStripMenuItem.Enabled = True
        frmMain.DeleteBudgetToolStripMenuItem.Enabled = True


        ' The empty check below relies on this copy of strRealBudgetInUse.
        My.Settings.BudgetInUse = strRealBudgetInUse
        booNewBudget = False

        'get a list of available budgets (case for loading when no budget is active)
        'If file BudgetFileRegistry exists, then set 'Budget to be used' from it
        If My.Settings.BudgetInUse = "" Then
            ' open budget filelist
            strTemp = ""
            booExists = False
            If IO.File.Exists(CommonDirectory & "\BudgetFileRegistry.txt") Then
                FileClose(1)
                FileOpen(1, CommonDirectory & "\BudgetFileRegistry.txt", OpenMode.Input)
                ' Every line overwrites the previous one, so the last name in the registry is
                ' used.
                While Not EOF(1)
                    Input(1, strTemp)
                    My.Settings.BudgetInUse = strTemp
                    strRealBudgetInUse = strTemp
                    booExists = True
                End While
                FileClose(1)
            End If

            'create a new budget if none exists
            If booExists = False Then
                ' Under Mono a window closed during its own Load brings the program down, so New Budget
                ' (which closes this window and shows the new one, or only closes it when cancelled) waits until it is shown.
                RemoveHandler Shown, AddressOf frmMain.NewBudgetToolStripMenuItem_Click
                AddHandler Shown, AddressOf frmMain.NewBudgetToolStripMenuItem_Click
                Exit Sub
            End If
        End If

        Me.Text = "Edit Budget - " & strRealBudgetInUse
        lblBudgetHeader.Text = "Budget - " & strRealBudgetInUse

        'Add categories (income selections) to the Category dropdowns
        strTempCategory = ""
        Category.Items.Clear()
        If IO.File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt") Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt", OpenMode.Input)
            While Not EOF(1)
                Input(1, strTempCategory)
                Category.Items.Add(strTempCategory)
            End While
            FileClose(1)
            'Append 'savings' to the list (just as a category not as an actual account)
            Category.Items.Add("SAVINGS")
        End If
        'add saving accts to dropdown (lookup savingsaccts.txt for accts names)
        strSavName = ""
        strStartDate = ""
        strDateLastDeposit = ""
        mnuSavingsAccounts.DropDownItems.Clear()
        If IO.File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)
            While Not EOF(1)
                Input(1, strSavName)
                Input(1, strStartDate)
                ' These variables only consume the date and amount fields so the next name lines
                ' up. Only the name is used.
                Input(1, sinDepAmt)
                Input(1, sinSavBalance)
                Input(1, strDateLastDeposit)
                mnuSavingsAccounts.DropDownItems.Add(strSavName, Nothing, AddressOf Me.SavingsAccountMenuItem_Click)
            End While
            FileClose(1)
        End If


        If Not booNewBudget Then
            ' Under Mono, Show runs Load a second time after Load sets MdiParent, so the rows are read afresh.
            fxgExpBudget.Rows.Clear() : fxgIncome.Rows.Clear()
            If IO.File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt") Then
                FileClose(1)
                FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt", OpenMode.Input)
                intCnt = 0
                While Not EOF(1)
                    Input(1, strCategory)
                    Input(1, sinAmount) 'amount
                    Input(1, booExpTypeFixed) 'fixed/var
                    Input(1, sinExpPercent) 'percent
                    Input(1, strGroup)

                    If booExpTypeFixed = True Then
                        strIsFixed = "< FIXED"
                    Else
                        strIsFixed = "VARIABLE >"
                    End If

                    'Checking if group from budget file still exists (could have been created/deleted)
                    'if not, set the group to be blank
                    booGroupListed = False
                    For intCnt2 = 0 To Category.Items.Count - 1
                        If Category.Items.Contains(strGroup) Then
                            booGroupListed = True
                            Exit For
                        End If
                    Next
                    ' A combo cell whose value is not in its Items list raises a DataError, so
                    ' unknown groups are blanked.
                    If booGroupListed = False Then
                        strGroup = Nothing
                    End If

                    ' Column order: 0 name, 1 amount, 2 fixed/variable, 3 percent, 4 category.
                    fxgExpBudget.Rows.Add({strCategory, sinAmount, strIsFixed, sinExpPercent, strGroup})
                    ' intCnt is the index of the row just added, because rows are appended from
                    ' index 0.
                    Call FormatFixedVariable(intCnt)
                    intCnt = intCnt + 1
                End While
                FileClose(1)
            End If

            'Reading income file contents
            If IO.File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Inc.txt") Then
                FileClose(1)
                FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Inc.txt", OpenMode.Input)
                intCnt = 0
                While Not EOF(1)
                    Input(1, strCategory) 'category
                    Input(1, sinAmount) 'amount

                    'Adding to flexgrid
                    fxgIncome.Rows.Add(1)
                    fxgIncome(0, intCnt).Value = strCategory
                    fxgIncome(1, intCnt).Value = sinAmount
                    intCnt = intCnt + 1
                End While
                FileClose(1) 'Close file
            End If
            CalcSummary()
            UpdateChart()
        End If

        Call ReadNotes(Me)

        'Set all Summary labels to the same font size (where the smallest label fits)
        intFontMin = 100 'some arbitrarily large number 
        For Each lbl In fraSummary.Controls.OfType(Of Label)()
            Call CheckFontsFit(lbl, Me)
            If lbl.Font.Size < intFontMin Then intFontMin = lbl.Font.Size
        Next
        For Each lbl In fraSummary.Controls.OfType(Of Label)()
            lbl.Font = New Font("Microsoft Sans Serif", intFontMin)
        Next

        'Set category cell colors
        If fxgExpBudget.RowCount > 1 Then
            For intrCnt = 0 To fxgExpBudget.RowCount - 1
                If fxgExpBudget(4, intrCnt).Value = "SAVINGS" Then
                    fxgExpBudget(4, intrCnt).Style.BackColor = Color.LightGreen
                ElseIf fxgExpBudget(4, intrCnt).Value Is Nothing Then
                    ' The last row is the entry row and stays white. Other rows with no category
                    ' are flagged red.
                    If intrCnt = fxgExpBudget.RowCount - 1 Then
                        fxgExpBudget(4, intrCnt).Style.BackColor = Color.White
                    Else
                        fxgExpBudget(4, intrCnt).Style.BackColor = Color.Red
                    End If
                Else
                    fxgExpBudget(4, intrCnt).Style.BackColor = Color.FromArgb(255, 192, 128)
                End If
            Next
        End If

        'Setting tips active/inactive based on user settings
        If My.Settings.booShowTips = True Then
            frmMain.ShowTipsToolStripMenuItem.Checked = True
            ToolTip.Active = True
        Else
            frmMain.ShowTipsToolStripMenuItem.Checked = False
            ToolTip.Active = False
        End If

        Try
            If My.Settings.booBudgetSimpleView = True Then
                chkSimpleView.Checked = True
                fxgExpBudget.Columns(2).Visible = False
                fxgExpBudget.Columns(3).Visible = False
            Else
                chkSimpleView.Checked = False
                fxgExpBudget.Columns(2).Visible = True
                fxgExpBudget.Columns(3).Visible = True
            End If
        Catch
        End Try
        ResizeExpFlexgrid() 'make correct width depending on simple/normal view

        ' Every control in panCatCheckboxes must be a CheckBox. Any other control fails the cast
        ' in this loop.
        For Each chk In panCatCheckboxes.Controls
            AddHandler chk.CheckedChanged, AddressOf Me.CategoryCheckBox_CheckChanged
        Next
    End Sub

    Private Sub SavingsAccountMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mnuItem As ToolStripMenuItem = TryCast(sender, ToolStripMenuItem)
        fxgExpBudget.Rows.Add(1)
        ' After Add, RowCount - 2 is the new row just above the entry row. The amount is left
        ' blank and the totals are not recalculated.
        fxgExpBudget(0, fxgExpBudget.RowCount - 2).Value = mnuItem.Text
        fxgExpBudget(2, fxgExpBudget.RowCount - 2).Value = "< FIXED"
        fxgExpBudget(4, fxgExpBudget.RowCount - 2).Value = "SAVINGS"
        booBudgetChangesMade = True
    End Sub
    Private Sub AddToGroupMenuItem_Click(ByVal sender As System.Object, ByVal e As EventArgs)
        Dim i As Integer
        Dim j As Integer
        Dim tempPadding As Padding
        Dim mnuItem As ToolStripMenuItem = TryCast(sender, ToolStripMenuItem)
        For i = 0 To fxgExpBudget.RowCount - 1
            ' Only the first row whose name equals the menu text is used.
            If mnuItem.Text = fxgExpBudget(0, i).Value Then
                fxgExpBudget.Rows.Insert(i + 1, 1)
                tempPadding = New Padding(20, 0, 0, 0)
                fxgExpBudget(0, i + 1).Style.Padding = tempPadding
                For j = 0 To fxgExpBudget.ColumnCount - 1
                    ' The current row's values are copied into the indented row before the current
                    ' row is removed.
                    fxgExpBudget(j, i + 1).Value = fxgExpBudget(j, fxgExpBudget.CurrentCell.RowIndex).Value
                Next
                fxgExpBudget.Rows.RemoveAt(fxgExpBudget.CurrentCell.RowIndex)
                Exit For
            End If
        Next
    End Sub
End Class
