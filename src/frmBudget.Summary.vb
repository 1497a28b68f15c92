' Recomputes and displays the budget totals, and handles mouse, drag, delete and category-panel
' actions for the income grid fxgIncome and the expense grid fxgExpBudget. CalcSummary reads the
' income amounts and works out a percent for each fixed expense row and an amount for each other
' row. It then fills the expense, savings, balance and funds-in-use labels. The mouse-down
' handlers record the clicked row, and which grid it came from, in form-level fields;
' mnuDeleteCat_Click uses those fields to pick the file and row to remove, rewrites the text file
' through a buffer copy, and then calls CalcSummary again. Drag reordering swaps row values one
' step at a time as the mouse moves, and intLastRow tracks where the dragged values currently sit.
Option Strict Off
Imports System.ComponentModel
Imports System.IO

Partial Public Class frmBudget
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Must run after any change to income or expense cells, because it writes derived amounts and
    ''' percents back into fxgExpBudget as well as the summary labels; the delete handler calls it
    ''' after removing a row.
    ''' </summary>
    Public Sub CalcSummary()

        Dim H As Integer
        Dim sinAmountCalc As Single, sinPercentCalc As Single, sinTotExpFixed As Single, sinExpIncome As Single, sinPercentExpIncome As Single

        sinTotIncome = 0
        ' Column 1 holds each income amount; Val yields 0 for blank or non-numeric text, so such
        ' rows add nothing to the total.
        For H = 0 To fxgIncome.RowCount - 1
            sinTotIncome = sinTotIncome + Val(fxgIncome(1, H).Value)
        Next
        lblIncome.Text = Format(sinTotIncome, "$  ###,###,##0.00")

        sinTotExpFixed = 0
        sinAmountCalc = 0
        sinPercentCalc = 0
        sinExpIncome = 0
        sinPercentExpIncome = 0

        ' Stops at RowCount - 2, leaving out the grid's last row, whereas the totals loop further
        ' down includes it. Only rows marked "< FIXED" in column 2 count toward the fixed total.
        For H = 0 To fxgExpBudget.RowCount - 2
            If fxgExpBudget(2, H).Value = "< FIXED" Then
                sinTotExpFixed = sinTotExpFixed + Val(fxgExpBudget(1, H).Value)
            End If
        Next

        sinExpIncome = sinTotIncome - sinTotExpFixed
        ' With zero income this Single division gives Infinity or NaN rather than raising an
        ' error; the percent and funds-in-use figures below are 0 then.
        sinPercentExpIncome = sinExpIncome / sinTotIncome * 100

        For H = 0 To fxgExpBudget.RowCount - 2
            If fxgExpBudget(2, H).Value = "< FIXED" Then
                ' A fixed row gets its share of income as a percent: 500 against an income of 2000
                ' gives 25.0. With zero income the percent is 0, so no division by zero happens.
                fxgExpBudget(3, H).Value = Format(If(sinTotIncome = 0, 0, Val(fxgExpBudget(1, H).Value) / sinTotIncome * 100), "#0.0")
            Else
                ' Every other row is driven by its percent: 10 in column 3 with an income of 2000
                ' writes 200.00 into column 1, which the totals loop below then reads back.
                fxgExpBudget(1, H).Value = Format(sinTotIncome * (Val(fxgExpBudget(3, H).Value) / 100), "#0.00")
                sinAmountCalc = sinAmountCalc + Val(fxgExpBudget(1, H).Value)
                sinPercentCalc = sinPercentCalc + Val(fxgExpBudget(3, H).Value)
            End If
        Next


        sinTotBudget = 0
        sinTotExp = 0
        sinTotSavings = 0
        ' A "SAVINGS" value in column 4 sends the amount to the savings total, and any other value
        ' sends it to expenses. Both feed sinTotBudget, so the budget equals expenses plus
        ' savings. Each amount is also rewritten with two decimals.
        For H = 0 To fxgExpBudget.RowCount - 1
            If fxgExpBudget(4, H).Value = "SAVINGS" Then
                sinTotSavings = sinTotSavings + Val(RemNonNums(fxgExpBudget(1, H).Value))
            Else
                sinTotExp = sinTotExp + Val(RemNonNums(fxgExpBudget(1, H).Value))
            End If
            sinTotBudget = sinTotBudget + Val(RemNonNums(fxgExpBudget(1, H).Value))
            fxgExpBudget(1, H).Value = Format(Val(RemNonNums(fxgExpBudget(1, H).Value)), "#0.00")
        Next

        lblTotExpense.Text = Format(sinTotExp, "$  ###,###,##0.00")
        lblTotSavings.Text = Format(sinTotSavings, "$  ###,###,##0.00")

        lblDifference.Text = Format(sinTotIncome - sinTotBudget, "$  ###,###,##0.00")
        If sinTotIncome - sinTotBudget < 0 Then
            lblDifference.ForeColor = Color.Red
        Else
            lblDifference.ForeColor = Color.Black
        End If

        ' The end balance adds this month's income to the starting balance and subtracts the whole
        ' budget: 1000 + 2000 - 2500 gives 500.00, shown in dark green; a negative result shows in
        ' red.
        sinEndBalance = sinInitialBal - sinTotBudget + sinTotIncome
        lblDifference.Text = Format(sinEndBalance, "$  ###,###,##0.00")
        If sinEndBalance >= 0 Then
            lblDifference.ForeColor = Color.DarkGreen
        Else
            lblDifference.ForeColor = Color.Red
        End If

        ' Share of income budgeted, rounded to one decimal: 2500 budgeted against an income of
        ' 2000 gives 125%.
        sinFundsInUse = If(sinTotIncome = 0, 0, Math.Round(((sinTotBudget / sinTotIncome) * 100), 1))
        lblFundsInUse.Text = sinFundsInUse & "% of available monthly income budgeted"

    End Sub

    ''' <summary>
    ''' Records the clicked cell for the context menu; booExpFxgSelected = True tells
    ''' mnuDeleteCat_Click to act on the expense file.
    ''' </summary>
    Private Sub fxgExpBudget_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles fxgExpBudget.CellMouseDown

        Dim col As Integer

        ' A click on a header has RowIndex -1, so reading row -1 raises an error that jumps to L1,
        ' and the handler does nothing more.
        On Error GoTo L1
        mnuDeleteCat.Text = "Delete " & fxgExpBudget(0, e.RowIndex).Value

        intSelectedCol = e.ColumnIndex
        intSelectedRow = e.RowIndex
        booExpFxgSelected = True
        ' Any click while a drag is active ends the drag and restores the normal cursor and cell
        ' selection.
        If booDrag = True Then
            On Error GoTo L0

            booDrag = False
            fxgExpBudget.Cursor = System.Windows.Forms.Cursors.Arrow
            fxgExpBudget.SelectionMode = Windows.Forms.DataGridViewSelectionMode.CellSelect
        End If
L0:

        intRow = e.RowIndex
        col = e.ColumnIndex
        If col >= 0 And intRow >= 0 Then
            fxgExpBudget.CurrentCell = fxgExpBudget(col, intRow)
        End If
        ' A right-click inside a data row opens mnuMainContext at the screen position of the mouse
        ' pointer.
        If e.Button = Windows.Forms.MouseButtons.Right And fxgExpBudget.CurrentCell IsNot Nothing And fxgExpBudget.HitTest(e.X, e.Y).RowIndex >= 0 Then
            mnuMainContext.Show()
            mnuMainContext.Left = MousePosition.X
            mnuMainContext.Top = MousePosition.Y
        End If
L1:

    End Sub

    ''' <summary>
    ''' Tooltips for the hovered row are loaded from column 0 only when no cell is being edited and
    ''' the comments setting is on; focus then moves to the grid.
    ''' </summary>
    Private Sub fxgExpBudget_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles fxgExpBudget.CellMouseEnter
        If booEditingCell = False And My.Settings.booShowComments = True Then

            'Load the comments into tooltips and keep (don't display) in case user wants to see them
            LoadCommentsIntoToolTips(fxgExpBudget, 0, e.RowIndex)

            fxgExpBudget.Focus()
        End If

    End Sub


    Private Sub fxgExpBudget_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles fxgExpBudget.CellMouseMove

        ' Nothing happens while a cell is being edited or when the pointer is over column 4, the
        ' group column.
        If booEditingCell = True Then Exit Sub
        If e.ColumnIndex = 4 Then Exit Sub

        On Error GoTo L0

        If e.ColumnIndex <> 4 Then
            fxgExpBudget.ContextMenuStrip = mnuMainContext
        End If
        ' The income grid's mouse-move handler hides these two menu items, and this handler shows
        ' them again.
        ToolStripMenuItem1.Visible = True
        mnuSavingsAccounts.Visible = True

        ' Reordering runs only when a drag is active and booDragExpenseDGV marks this grid. This
        ' handler reads strCategory, sinAmount, strExpType, sinExpPercent and strGroup as the
        ' dragged row's values and never sets them.
        If booDrag = True And booDragExpenseDGV = True Then
            booBudgetChangesMade = True ' File needs to be saved on close

            If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

            fxgExpBudget.SelectionMode = Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            fxgExpBudget.Cursor = Windows.Forms.Cursors.NoMoveVert

            ' Each time the pointer reaches a new row, that row's values are buffered and the
            ' dragged values are written into it. The buffered values then go to intLastRow, where
            ' the dragged values sat. Moving from row 2 to row 3 puts row 3's old values into row
            ' 2 and the dragged values into row 3, and intLastRow becomes 3.
            If intLastRow <> e.RowIndex Then
                strBufCategory = fxgExpBudget(0, e.RowIndex).Value
                ' sinBufAmount is a Single, so a non-numeric amount raises an error here, before
                ' any cell is written, and the handler skips the swap.
                sinBufAmount = fxgExpBudget(1, e.RowIndex).Value
                strBufExpType = fxgExpBudget(2, e.RowIndex).Value
                strBufExpPercent = fxgExpBudget(3, e.RowIndex).Value
                strBufGroup = fxgExpBudget(4, e.RowIndex).Value

                fxgExpBudget(0, e.RowIndex).Value = strCategory
                fxgExpBudget(1, e.RowIndex).Value = sinAmount
                fxgExpBudget(2, e.RowIndex).Value = strExpType
                fxgExpBudget(3, e.RowIndex).Value = sinExpPercent
                fxgExpBudget(4, e.RowIndex).Value = strGroup

                Dim intCol As Integer
                For intCol = 0 To 4
                    fxgExpBudget(intCol, e.RowIndex).Selected = True
                Next

                fxgExpBudget(0, intLastRow).Value = strBufCategory
                fxgExpBudget(1, intLastRow).Value = sinBufAmount
                fxgExpBudget(2, intLastRow).Value = strBufExpType
                fxgExpBudget(3, intLastRow).Value = strBufExpPercent
                fxgExpBudget(4, intLastRow).Value = strBufGroup
                ' In both swapped rows the group colour follows the value just written: light
                ' green for SAVINGS and orange for anything else.
                If fxgExpBudget(4, intLastRow).Value = "SAVINGS" Then
                    fxgExpBudget(4, intLastRow).Style.BackColor = Color.LightGreen
                Else
                    fxgExpBudget(4, intLastRow).Style.BackColor = Color.FromArgb(255, 192, 128)
                End If
                If fxgExpBudget(4, e.RowIndex).Value = "SAVINGS" Then
                    fxgExpBudget(4, e.RowIndex).Style.BackColor = Color.LightGreen
                Else
                    fxgExpBudget(4, e.RowIndex).Style.BackColor = Color.FromArgb(255, 192, 128)
                End If

                intLastRow = e.RowIndex
                intSelectedCol = e.ColumnIndex
                intSelectedRow = e.RowIndex

            End If
        End If
L0:

    End Sub

    ''' <summary>
    ''' Works like the expense handler but sets booExpFxgSelected = False, so a following delete
    ''' acts on the income file. The right-click test uses e.RowIndex rather than a hit test.
    ''' </summary>
    Private Sub fxgIncome_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles fxgIncome.CellMouseDown

        Dim col As Integer

        On Error GoTo L1
        mnuDeleteCat.Text = "Delete " & fxgIncome(0, e.RowIndex).Value

        intSelectedCol = e.ColumnIndex
        intSelectedRow = e.RowIndex
        booExpFxgSelected = False
        If booDrag = True Then
            On Error GoTo L0

            booDrag = False
            fxgIncome.Cursor = System.Windows.Forms.Cursors.Arrow
            fxgIncome.SelectionMode = Windows.Forms.DataGridViewSelectionMode.CellSelect
        End If
L0:

        intRow = e.RowIndex
        col = e.ColumnIndex
        If col >= 0 And intRow >= 0 Then
            fxgIncome.CurrentCell = fxgIncome(col, intRow)
        End If
        If e.Button = Windows.Forms.MouseButtons.Right And fxgIncome.CurrentCell IsNot Nothing And e.RowIndex >= 0 Then
            mnuMainContext.Show()
            mnuMainContext.Left = MousePosition.X
            mnuMainContext.Top = MousePosition.Y
        End If
L1:

    End Sub

    Private Sub fxgIncome_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles fxgIncome.CellMouseEnter
        If booEditingCell = False And My.Settings.booShowComments = True Then

            'Load the comments into tooltips and keep (don't display) in case user wants to see them
            LoadCommentsIntoToolTips(fxgIncome, 0, e.RowIndex)

            fxgIncome.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Unlike the expense handler, every hover over a data cell updates intSelectedCol and
    ''' intSelectedRow. The income row that mnuDeleteCat_Click uses is therefore the last one
    ''' hovered or clicked.
    ''' </summary>
    Private Sub fxgIncome_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles fxgIncome.CellMouseMove

        If booEditingCell = True Then Exit Sub
        On Error GoTo L0

        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        intSelectedCol = e.ColumnIndex
        intSelectedRow = e.RowIndex

        ToolStripMenuItem1.Visible = False
        mnuSavingsAccounts.Visible = False

        ' The drag swap mirrors the expense grid but moves only the category and amount columns,
        ' and it runs only when booDragExpenseDGV is False.
        If booDrag = True And booDragExpenseDGV = False Then
            booBudgetChangesMade = True ' File needs to be saved on close

            fxgIncome.SelectionMode = Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            fxgIncome.Cursor = Windows.Forms.Cursors.NoMoveVert

            If intLastRow <> e.RowIndex Then
                strBufCategory = fxgIncome(0, e.RowIndex).Value
                sinBufAmount = fxgIncome(1, e.RowIndex).Value

                fxgIncome(0, e.RowIndex).Value = strCategory
                fxgIncome(1, e.RowIndex).Value = sinAmount

                fxgIncome(0, e.RowIndex).Selected = True

                fxgIncome(0, intLastRow).Value = strBufCategory
                fxgIncome(1, intLastRow).Value = sinBufAmount

                intLastRow = e.RowIndex
            End If
        End If
L0:

    End Sub

    Private Sub fxgIncome_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles fxgIncome.CellMouseUp

        ' Releasing the mouse sets editing to start on a keystroke.
        fxgIncome.EditMode = DataGridViewEditMode.EditOnKeystroke
    End Sub


    ''' <summary>
    ''' Deletes the selected row from both the grid and the budget's text file, choosing the expense
    ''' or income file by booExpFxgSelected.
    ''' </summary>
    Private Sub mnuDeleteCat_Click(sender As Object, e As EventArgs) Handles mnuDeleteCat.Click
        On Error GoTo L0

        If booExpFxgSelected = True Then
            If File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt") = True Then
                ' Delete Category

                FileClose(1, 2)
                ' Expense records hold five fields, in this order: category, amount, fixed flag,
                ' percent and group.
                FileOpen(1, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt", OpenMode.Input)
                ' Output mode empties a buffer file that a failed earlier delete left behind.
                FileOpen(2, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud - Buf.txt", OpenMode.Output)

                Do Until EOF(1)
                    Input(1, strCategory)
                    Input(1, sinAmount)
                    Input(1, booExpTypeFixed)
                    Input(1, sinExpPercent)
                    Input(1, strGroup)

                    ' A record is dropped when its category, amount and group all equal those of
                    ' the selected row. Every matching record is dropped, not just the first. All
                    ' other records are copied to the buffer file unchanged.
                    If strCategory = fxgExpBudget(0, intSelectedRow).Value And sinAmount = Val(fxgExpBudget(1, intSelectedRow).Value) _
                    And strGroup = fxgExpBudget(4, intSelectedRow).Value Then
                    Else
                        WriteLine(2, strCategory, sinAmount, booExpTypeFixed, sinExpPercent, strGroup)
                    End If
                Loop
                FileClose(1, 2)
                ' Only after both files are closed is the original deleted and replaced by a copy
                ' of the buffer file, which is then removed.
                Kill(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt")
                FileCopy(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud - Buf.txt", _
                                    CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt")
                Kill(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud - Buf.txt")

                ' The grid row is removed after the file is rewritten, and the totals are then
                ' recalculated without it.
                fxgExpBudget.Rows.RemoveAt(intSelectedRow)
                CalcSummary()
            End If
        Else
            If File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc.txt") = True Then
                ' Delete Category

                FileClose(1, 2)
                FileOpen(1, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc.txt", OpenMode.Input)
                FileOpen(2, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc - Buf.txt", OpenMode.Output)

                ' Income records hold only a category and an amount, and a record matches only
                ' when both equal the selected row's values.
                Do Until EOF(1)
                    Input(1, strCategory)
                    Input(1, sinAmount)

                    If strCategory = fxgIncome(0, intSelectedRow).Value And sinAmount = Val(fxgIncome(1, intSelectedRow).Value) Then
                    Else
                        WriteLine(2, strCategory, sinAmount)
                    End If
                Loop
                FileClose(1, 2)
                Kill(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc.txt")
                FileCopy(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc - Buf.txt", _
                                    CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc.txt")
                Kill(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc - Buf.txt")

                fxgIncome.Rows.RemoveAt(intSelectedRow)
                CalcSummary()
            End If
        End If

        ' ************************************************************************************************
        ' Modification Record
        ' 04/09/2012
        ' Added Call CalcSummary() to recalc totals when line is deleted (see above)
        ' ************************************************************************************************

        booBudgetChangesMade = True ' File needs to be saved on close

' Any error lands here, closes both file numbers, tells the user and skips setting the changes flag.
' If the budget file does not exist, nothing is removed from the grid either.
L0:
        ' The success path also reaches this point, so both file numbers are closed again, and no
        ' message appears because Err.Number is 0.
        FileClose(1, 2)
        If Err.Number <> 0 Then MsgBox("The row could not be deleted from the budget file: " & Err.Description, MsgBoxStyle.Exclamation, "MoneyPlan")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Rows marked "VARIABLE &gt;" are edited by percent, so their amount cell is locked and grey.
    ''' All other rows lock and grey the percent instead. CalcSummary likewise derives the amount
    ''' from the percent for rows that are not fixed.
    ''' </summary>
    Private Sub FormatFixedVariable(ByRef row As Integer)
        If fxgExpBudget(2, row).Value = "VARIABLE >" Then
            fxgExpBudget(1, row).ReadOnly = True
            fxgExpBudget(3, row).ReadOnly = False
            fxgExpBudget(1, row).Style.BackColor = Color.LightGray
            fxgExpBudget(3, row).Style.BackColor = Color.White
        Else
            fxgExpBudget(3, row).ReadOnly = True
            fxgExpBudget(1, row).ReadOnly = False
            fxgExpBudget(1, row).Style.BackColor = Color.White
            fxgExpBudget(3, row).Style.BackColor = Color.LightGray
        End If
    End Sub

    ''' <summary>
    ''' Opens the category panel and checks the category checkboxes named in this budget's _Cat.txt
    ''' file.
    ''' </summary>
    Private Sub cmdEditCategories_Click(sender As Object, e As EventArgs) Handles cmdEditCategories.Click

        Dim strLoadedCategory As String
        Dim cbCheckBox As CheckBox

        txtCategories.Clear()

        ' Load panel containing list of categories in Txt and assign check
        ' boxes to those present (checked) or not (unchecked)

        panCategories.BringToFront()
        panCategories.Left = cmdEditCategories.Left
        ' Places the panel so its left edge lines up with the button's left edge and its bottom
        ' edge with the button's bottom.
        panCategories.Top = cmdEditCategories.Top + cmdEditCategories.Height - panCategories.Height
        panCategories.Show()
        CheckFontsFit(lblCatLabel, Me)
        strLoadedCategory = ""

        ' Reads the file named from strRealBudgetInUse, not from My.Settings.BudgetInUse as the
        ' delete code does. Each category is appended to txtCategories on its own line and checks
        ' every checkbox with the same text. Checkboxes not named in the file keep whatever state
        ' they had.
        If File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt") = True Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt", OpenMode.Input)

            While Not EOF(1)
                Input(1, strLoadedCategory)

                txtCategories.Text = txtCategories.Text + strLoadedCategory & vbNewLine

                For Each cbCheckBox In panCatCheckboxes.Controls
                    If cbCheckBox.Text = strLoadedCategory Then
                        cbCheckBox.Checked = True
                    End If
                Next
            End While
            FileClose(1)
        End If

        txtCategories.Focus()

    End Sub

End Class
