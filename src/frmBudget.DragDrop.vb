Imports System.IO
Partial Public Class frmBudget
    Inherits System.Windows.Forms.Form

    Private Sub CategoryCheckBox_CheckChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim booFound As Boolean
        Dim chkTmpCheckBox As CheckBox = TryCast(sender, CheckBox)
        Dim strTemp() As String
        Dim lngTemp As Integer
        Dim i, p, q As Integer

        strCats = txtCategories.Text
        ' Split gets only the first character of vbNewLine, so every piece after the first starts
        ' with the line feed. "Food" & vbNewLine & "Rent" & vbNewLine splits into "Food", LF &
        ' "Rent", LF.
        strTemp = strCats.Split(vbNewLine)
        ' The trailing newline always leaves an empty last piece, so intCnt is one more than the
        ' number of categories.
        intCnt = strTemp.GetLength(0)
        ' Piece 0 has no leading line feed, so the loop starts at 1. After stripping, the example
        ' reads "Food", "Rent", "".
        For i = 1 To intCnt - 1
            strTemp(i) = Mid(strTemp(i), 2)
        Next
        booFound = False

        If chkTmpCheckBox.Checked Then
            For lngTemp = 0 To strTemp.Count - 1
                If strTemp(lngTemp) = chkTmpCheckBox.Text Then
                    booFound = True
                    Exit For
                End If
            Next
            If booFound = False Then
                ' Each category keeps its own trailing newline, so the split above keeps working
                ' on the next change.
                txtCategories.Text = txtCategories.Text & chkTmpCheckBox.Text & vbNewLine
            End If
        Else
            For lngTemp = 0 To strTemp.Count - 1
                If strTemp(lngTemp) = chkTmpCheckBox.Text Then
                    ' Only the first match is blanked. The rebuild below drops every empty piece,
                    ' including that blank and any blank lines.
                    strTemp(lngTemp) = ""
                    Exit For
                End If
            Next
            txtCategories.Clear()
            For p = 0 To strTemp.Count - 1
                If strTemp(p) <> "" Then
                    txtCategories.Text = txtCategories.Text & strTemp(p) & vbNewLine
                End If
            Next
        End If
    End Sub

    'Drag and Drop related methods and subroutines
    Private Sub ReorderItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReorderItemToolStripMenuItem.Click
        Dim FocusedDataGridView As DataGridView
        'Enable drag and drop functionality
        If fxgIncome.Focused Then
            FocusedDataGridView = fxgIncome
            booDragExpenseDGV = False
        Else
            FocusedDataGridView = fxgExpBudget
            booDragExpenseDGV = True
        End If
        booDrag = True
        ' This stops the mouse press from opening a cell editor while a row is being dragged. Only
        ' the expense grid is reset on mouse up.
        FocusedDataGridView.EditMode = DataGridViewEditMode.EditProgrammatically
        ' The focused grid must have a current cell, or this line throws.
        intLastRow = FocusedDataGridView.CurrentCell.RowIndex
        If fxgIncome.Focused Then
            'Get Info for Drag and Drop
            strCategory = FocusedDataGridView.Item(0, FocusedDataGridView.CurrentCell.RowIndex).Value
            sinAmount = Val(FocusedDataGridView.Item(1, FocusedDataGridView.CurrentCell.RowIndex).Value)
        Else
            'Get Info for Drag and Drop
            strCategory = FocusedDataGridView.Item(0, FocusedDataGridView.CurrentCell.RowIndex).Value
            sinAmount = Val(FocusedDataGridView.Item(1, FocusedDataGridView.CurrentCell.RowIndex).Value)
            ' Only the expense grid has columns 2 to 4.
            strExpType = FocusedDataGridView.Item(2, FocusedDataGridView.CurrentCell.RowIndex).Value
            sinExpPercent = Val(FocusedDataGridView.Item(3, FocusedDataGridView.CurrentCell.RowIndex).Value)
            strGroup = FocusedDataGridView.Item(4, FocusedDataGridView.CurrentCell.RowIndex).Value
        End If
    End Sub

    Private Sub fxgExpBudget_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles fxgExpBudget.CellMouseUp
        fxgExpBudget.EditMode = DataGridViewEditMode.EditOnKeystroke
    End Sub

    Private Sub DGV_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles fxgExpBudget.DragDrop, fxgIncome.DragDrop
        Dim FocusedDataGridView As DataGridView = CType(sender, DataGridView)
        Dim clientPoint As Point = FocusedDataGridView.PointToClient(New Point(e.X, e.Y))
        dragIndex = FocusedDataGridView.HitTest(clientPoint.X, clientPoint.Y).RowIndex

        Dim _row As DataGridViewRow = CType(e.Data.GetData(GetType(DataGridViewRow)), DataGridViewRow)
        'If the effect is move, remove the row from the current location and insert it at the specified index.
        'A row dropped on the other grid is left where it was.
        If e.Effect = DragDropEffects.Move AndAlso _row.DataGridView Is FocusedDataGridView Then
            booBudgetChangesMade = True ' File needs to be saved on close
            ' The row is taken out before it is inserted, because a row that still belongs to the
            ' grid can't be added again. fromIndex must still hold the row the drag started from.
            FocusedDataGridView.Rows.RemoveAt(fromIndex)

            Try
                FocusedDataGridView.Rows.Insert(dragIndex, _row)
            Catch exp As Exception
                ' HitTest gives -1 outside the rows, and Insert rejects an index out of range. In
                ' that case the row goes back where it came from.
                FocusedDataGridView.Rows.Insert(fromIndex, _row)
            End Try
        End If
    End Sub

    Private Sub DGV_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles fxgIncome.DragOver, fxgExpBudget.DragOver
        e.Effect = DragDropEffects.Move
    End Sub

    Private Sub DGV_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fxgIncome.MouseDown, fxgExpBudget.MouseDown
        Dim FocusedDataGridView As DataGridView = CType(sender, DataGridView)

        'Remember the row pressed and a drag-size rectangle around the point (empty when no row is hit)
        fromIndex = FocusedDataGridView.HitTest(e.X, e.Y).RowIndex
        If fromIndex <> -1 Then
            dragRect = New Rectangle(New Point(e.X - SystemInformation.DragSize.Width \ 2, e.Y - SystemInformation.DragSize.Height \ 2), SystemInformation.DragSize)
        Else
            dragRect = Rectangle.Empty
        End If
    End Sub

    Private Sub DGV_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fxgIncome.MouseMove, fxgExpBudget.MouseMove
        Dim FocusedDataGridView As DataGridView = CType(sender, DataGridView)

        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            ' An empty dragRect equals Nothing and blocks the drag. The drag starts only once the
            ' pointer leaves the rectangle with the left button down.
            If dragRect <> Nothing AndAlso Not dragRect.Contains(e.X, e.Y) Then
                ' Initiate drag-and-drop
                FocusedDataGridView.DoDragDrop(FocusedDataGridView.Rows(fromIndex), DragDropEffects.Move)
            End If
        End If
    End Sub

    'Saving Accounts drop down list
    Private Sub mnuMainContext_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mnuMainContext.Opening
        Dim strSavName As String = ""
        Dim strStartDate As String = ""
        Dim strDateLastDeposit As String = ""
        Dim sinDepAmt As Single
        Dim sinSavBalance As Single

        ' Clearing first stops repeated openings from adding the accounts twice.
        mnuSavingsAccounts.DropDownItems.Clear()
        If File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then
            'Close the file if it is open to avoid conflicts
            FileClose(1)
            FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)
            'Open the SavingsAccounts.txt file and read it into a menu
            Do While Not EOF(1)
                ' Each record holds five fields in this order. Only the account name is shown in
                ' the menu.
                Input(1, strSavName)
                Input(1, strStartDate)
                Input(1, sinDepAmt)
                Input(1, sinSavBalance)
                Input(1, strDateLastDeposit)
                mnuSavingsAccounts.DropDownItems.Add(strSavName, Nothing, AddressOf SavingsAccountMenuItem_Click)
            Loop
            FileClose(1)
        End If
    End Sub
    Private Sub timAnimateQuickHelp_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timAnimateQuickHelp.Tick
        'Pull down the Quick Help panel
        lblQuickHelp.Height = lblQuickHelp.Height + 80
        ' The panel grows 80 pixels a tick from 0. The eighth tick reaches 640, which is cut back
        ' to 567, and the timer stops.
        If lblQuickHelp.Height > 567 Then
            lblQuickHelp.Height = 567
            timAnimateQuickHelp.Enabled = False
        End If
    End Sub

    Private Sub fxgExpBudget_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fxgExpBudget.MouseEnter
        'Assign the appropriate message to the Quick Help
        If lblQuickHelp.Text <> BudgetExpensesQuickHelp Then
            ' The text is set and the animation restarted only when the help differs from what is
            ' shown.
            lblQuickHelp.Text = BudgetExpensesQuickHelp
            lblQuickHelp.Height = 0
            timAnimateQuickHelp.Enabled = True
        End If
    End Sub

    Private Sub fxgExpBudget_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fxgExpBudget.MouseLeave
        'Clear the Quick Help
        lblQuickHelp.Text = ""
        ' The panel stays 10 pixels tall and is not hidden.
        lblQuickHelp.Height = 10
    End Sub

    Private Sub chkSimpleView_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSimpleView.CheckedChanged
        'Set whether to display the simple or complex view, and set the relevant columns
        If chkSimpleView.Checked = True Then
            ' The choice is kept in the settings, so it survives a restart.
            My.Settings.booBudgetSimpleView = True
            ' Columns 2 and 3 are the expense type and percent read during a drag.
            fxgExpBudget.Columns(2).Visible = False
            fxgExpBudget.Columns(3).Visible = False
        Else
            My.Settings.booBudgetSimpleView = False
            fxgExpBudget.Columns(2).Visible = True
            fxgExpBudget.Columns(3).Visible = True
        End If
        'Resize the DataGridView
        ResizeExpFlexgrid()
    End Sub

    Private Sub ResizeExpFlexgrid()
        'Allign the Expense DataGridView with the main form.
        lblExpBudgetTitle.Width = 31
        ' 31 plus the width of each visible column. With visible widths of 200 and 100 this gives
        ' 331, which is raised to 400.
        For ii As Integer = 0 To fxgExpBudget.ColumnCount() - 1
            If fxgExpBudget.Columns(ii).Visible() Then
                'Add up the width of all the columns
                lblExpBudgetTitle.Width += fxgExpBudget.Columns(ii).Width
            End If
        Next
        If lblExpBudgetTitle.Width < 400 Then
            lblExpBudgetTitle.Width = 400
        End If
        'Move the checkbox with the right side of the flexgrid
        chkSimpleView.Left = lblExpBudgetTitle.Width + lblExpBudgetTitle.Left() - 95
        'Force the datagrid to resize with the form
        fxgExpBudget.Width = lblExpBudgetTitle.Width
        'Stretch the header to the right edge of the title
        lblBudgetHeader.Width = lblExpBudgetTitle.Left - lblBudgetHeader.Left + lblExpBudgetTitle.Width
        'Set the minimum width of the DataGridView
        If fxgExpBudget.Width < 400 Then
            fxgExpBudget.Width = 400
        End If
        ' The Save button sits 223 pixels left of the grid's right edge, and Save As sits 103
        ' pixels to its right.
        cmdSave.Left = fxgExpBudget.Left + fxgExpBudget.Width - 223
        cmdSaveAs.Left = cmdSave.Left + 103
    End Sub

End Class
