Imports System.Reflection

''' <summary>B1-B6: budgets made, opened, saved and deleted from the menus, and the budget window.</summary>
Public Class BudgetTests

    ''' <summary>
    ''' Answers the name prompt with strName and then clicks New Budget. B1 passes an empty name to
    ''' check that nothing is created.
    ''' </summary>
    Private Sub NewBudget(ByVal strName As String)
        Answer("=" & strName)
        Forms.frmMain.NewBudgetToolStripMenuItem.PerformClick()
        Pump()
    End Sub

    ''' <summary>Types text into a cell the way a user does, so the grid's own edit events run.</summary>
    Private Sub Edit(ByVal fxg As DataGridView, ByVal intCol As Integer, ByVal intRow As Integer, ByVal strText As String)
        ' Goes through BeginEdit, the editing control and EndEdit so the grid's edit-end handlers
        ' run, as they would not if Value were set directly.
        fxg.CurrentCell = fxg(intCol, intRow)
        fxg.BeginEdit(True)
        fxg.EditingControl.Text = strText
        ' Marking the cell dirty lets EndEdit commit the typed text as a value change.
        fxg.NotifyCurrentCellDirty(True)
        fxg.EndEdit()
        Pump(2)
    End Sub

    ''' <summary>Calls a handler the form joins to a grid or menu event.</summary>
    Private Sub Raise(ByVal objForm As Object, ByVal strHandler As String, ByVal ParamArray objArgs() As Object)
        ' The same reflection call as Handler in BillsTests but without pumping, so callers pump
        ' where they need to.
        objForm.GetType.GetMethod(strHandler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(objForm, objArgs)
    End Sub

    Private Sub AddExpense(ByVal intRow As Integer, ByVal strName As String, ByVal strAmount As String, ByVal strGroup As String)
        ' In the expense grid, columns 0, 1 and 4 take the name, amount and category.
        Edit(Forms.frmBudget.fxgExpBudget, 0, intRow, strName)
        Edit(Forms.frmBudget.fxgExpBudget, 1, intRow, strAmount)
        Edit(Forms.frmBudget.fxgExpBudget, 4, intRow, strGroup)
    End Sub

    ''' <summary>
    ''' Tests New Budget from the menu. An empty name creates nothing, a taken name and one with a
    ''' path character are refused, and an accepted name writes the registry, files and default
    ''' categories and opens the window.
    ''' </summary>
    <Fact>
    Public Sub B1_NewBudgetMakesRegistryFilesAndWindow()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 ' An empty reply creates nothing, so the registry file is never written.
                 NewBudget("")
                 Assert.False(File.Exists(Path.Combine(CommonDirectory, "BudgetFileRegistry.txt")))
                 NewBudget("Home")
                 ' Home is taken: the replies are Home, OK for the refusal, then Work, which is
                 ' accepted.
                 Answer("=Home", "OK", "=Work")
                 Forms.frmMain.NewBudgetToolStripMenuItem.PerformClick()
                 Pump()
                 Assert.Contains(lstDialogs, Function(s) s.Contains("Name already taken"))
                 ' A name that a file name can't hold is refused before the registry is written.
                 Answer("=Car/Boat", "OK", "=")
                 Forms.frmMain.NewBudgetToolStripMenuItem.PerformClick()
                 Pump()
                 Assert.Contains(lstDialogs, Function(s) s.Contains("can't contain"))
                 ' The registry is one line of quoted names, each followed by a comma.
                 Assert.Equal("""Home"",""Work"",", DataLines("BudgetFileRegistry.txt")(0))
                 Assert.True(File.Exists(Path.Combine(CommonDirectory, "Work_Bud.txt")) And File.Exists(Path.Combine(CommonDirectory, "Work_Inc.txt")))
                 ' A new budget gets six default categories, written on one line of Work_Cat.txt.
                 Assert.Equal("""Housing"",""Utilities"",""Food"",""Transportation"",""Recreation"",""Miscellaneous"",", DataLines("Work_Cat.txt")(0))
                 Assert.True(Forms.frmBudget.Visible)
                 Assert.Equal("Edit Budget - Work", Forms.frmBudget.Text)
                 ' The income grid is tall enough to show its entry row, and grows as a row is typed.
                 Edit(Forms.frmBudget.fxgIncome, 0, 0, "Salary")
                 Assert.Equal(2, Forms.frmBudget.fxgIncome.RowCount)
                 ' Typing one row leaves two rows, so the height is 21 * 2 + 30 = 72.
                 Assert.Equal(21 * 2 + 30, Forms.frmBudget.fxgIncome.Height)
             End Sub)
    End Sub

    ''' <summary>
    ''' Builds a budget named Wiz with the wizard. Closing the unsaved window asks to save, and Yes
    ''' writes income, expenses and a new savings fund.
    ''' </summary>
    <Fact>
    Public Sub B2_WizardFillsGridsAndCloseOffersToSave()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 Answer("=Wiz")
                 Forms.frmMain.NewBudgetUsingWizardToolStripMenuItem.PerformClick()
                 Pump()
                 With Forms.frmBudgetAssistant
                     ' "2,500 dollars" must read as 2500, so total income is 2500 + 150 = 2650.
                     .txtIncAmount.Text = "2,500 dollars"
                     .txtIncomeSource2.Text = "Tips"
                     .txtIncAmount2.Text = "150"
                     .cmdNext.PerformClick()
                     ' Expense index 3 and savings goal index 0 become Rent under Housing and
                     ' Emergency Fund under SAVINGS.
                     .lstExpenses.SetSelected(3, True)
                     .cmdNext.PerformClick()
                     .lstSavingsGoals.SetSelected(0, True)
                     .cmdNext.PerformClick()
                     ' The fourth Next finishes the wizard and leaves the budget window open.
                     .cmdNext.PerformClick()
                 End With
                 Assert.Equal("$  2,650.00", Forms.frmBudget.lblIncome.Text)
                 Answer("Yes")
                 Forms.frmBudget.Close()
                 Pump()
                 Assert.Contains(lstDialogs, Function(s) s.Contains("save your changes"))
                 ' The first income source is saved as Paycheque, though only its amount was
                 ' typed.
                 Assert.Equal({"""Paycheque"",2500", """Tips"",150"}, DataLines("Wiz_Inc.txt"))
                 Assert.Equal({"""Rent"",0,#TRUE#,0,""Housing""", """Emergency Fund"",0,#TRUE#,0,""SAVINGS"""}, DataLines("Wiz_Bud.txt"))
                 ' Picking a savings goal creates its fund dated today with zero amounts.
                 Assert.Equal("""Emergency Fund"",""" & Format(Today, "dd-MMM-yy") & """,0,0,""" & Format(Today, "dd-MMM-yy") & """", DataLines("SavingsAccounts.txt")(0))
             End Sub)
    End Sub

    ''' <summary>
    ''' Switches between two budgets through the Open Budget list and checks that unsaved edits stay
    ''' with the budget they were made in. It then deletes a budget from the list's context menu.
    ''' </summary>
    <Fact>
    Public Sub B3_OpenBudgetSwitchesBudgetAndListDeletes()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 NewBudget("Home")
                 NewBudget("Work")
                 AddExpense(0, "Rent", "1200", "Housing")
                 ' Work gets Rent 1200 saved, then income typed but not saved. The queued Yes
                 ' answers the save prompt raised on leaving Work.
                 Forms.frmBudget.cmdSave.PerformClick()
                 Edit(Forms.frmBudget.fxgIncome, 0, 0, "Contract")
                 Edit(Forms.frmBudget.fxgIncome, 1, 0, "2500")
                 Answer("Yes")
                 ' Opens Home and then Work. Each open must set both the window title and the
                 ' toolbar combo to the chosen name.
                 For Each strName In {"Home", "Work"}
                     Forms.frmMain.OpenBudgetToolStripMenuItem.PerformClick()
                     Pump()
                     Forms.frmSavedBudgets.lstBudgets.SelectedItem = strName
                     Forms.frmSavedBudgets.cmdOpen.PerformClick()
                     Pump()
                     Assert.Equal("Edit Budget - " & strName, Forms.frmBudget.Text)
                     Assert.Equal(strName, Forms.frmMain.ToolStripCmbBudgets.Text)
                 Next
                 ' Work's unsaved income went into Work's files, not into the budget opened.
                 Assert.Equal({"""Contract"",2500"}, DataLines("Work_Inc.txt"))
                 Assert.Empty(DataLines("Home_Inc.txt"))
                 ' Each row is shown once, and the log's Housing row carries its budget.
                 Assert.Equal(2, Forms.frmBudget.fxgExpBudget.RowCount)
                 ' Row 1 of the category totals is Housing, holding Work's 1200.
                 Assert.Equal("Housing", Forms.frmTransactions.fxgCatTotals(0, 1).Value)
                 Assert.Equal(1200, Val(Forms.frmTransactions.fxgCatTotals(1, 1).Value))
                 Forms.frmMain.OpenBudgetToolStripMenuItem.PerformClick()
                 Pump()
                 With Forms.frmSavedBudgets
                     ' The list uses ContextMenuStrip1 as its right-click menu.
                     Assert.Same(.ContextMenuStrip1, .lstBudgets.ContextMenuStrip)
                     ' Delete with no budget selected deletes nothing.
                     .lstBudgets.SelectedIndex = -1
                     Answer("OK")
                     .DeleteToolStripMenuItem.PerformClick()
                     Assert.Equal(2, .lstBudgets.Items.Count)
                     Assert.Equal("""Home"",""Work"",", DataLines("BudgetFileRegistry.txt")(0))
                     ' Deleting Home removes it from the list, from the registry and from disk
                     ' (Home_Cat.txt).
                     .lstBudgets.SelectedItem = "Home"
                     Answer("OK")
                     .DeleteToolStripMenuItem.PerformClick()
                     Assert.Equal({"Work"}, .lstBudgets.Items.Cast(Of String).ToArray())
                 End With
                 Assert.Equal("""Work"",", DataLines("BudgetFileRegistry.txt")(0))
                 Assert.False(File.Exists(Path.Combine(CommonDirectory, "Home_Cat.txt")))
             End Sub)
    End Sub

    ''' <summary>
    ''' Save writes the budget, the income and a copy for the current month. Save As refuses a bad
    ''' name and otherwise copies the budget under the new name.
    ''' </summary>
    <Fact>
    Public Sub B4_SaveAndSaveAsWriteBudgetAndHistory()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 NewBudget("Home")
                 ' "1,200abc" must be saved as 1200, with the comma and trailing letters dropped.
                 AddExpense(0, "Rent", "1,200abc", "Housing")
                 Edit(Forms.frmBudget.fxgIncome, 0, 0, "Salary")
                 Edit(Forms.frmBudget.fxgIncome, 1, 0, "3000")
                 Forms.frmMain.SaveBudgetToolStripMenuItem.PerformClick()
                 Assert.Equal({"""Rent"",1200,#TRUE#,40,""Housing"""}, DataLines("Home_Bud.txt"))
                 Assert.Equal({"""Salary"",3000"}, DataLines("Home_Inc.txt"))
                 ' Month and year are concatenated without padding, so month 3 gives "3" followed
                 ' by the four-digit year.
                 Dim strHist = "HistoricalBudgets\Historical Budget_" & Today.Month & Today.Year
                 Assert.Equal(DataLines("Home_Bud.txt"), DataLines(strHist & "_Bud.txt"))
                 Assert.Equal(DataLines("Home_Cat.txt"), DataLines(strHist & "_Cat.txt"))
                 ' The name with a slash is refused with OK, and the window stays titled Home.
                 Answer("=Car/Boat", "OK")
                 Forms.frmBudget.cmdSaveAs.PerformClick()
                 Assert.Contains(lstDialogs, Function(s) s.Contains("can't contain"))
                 Assert.Equal("Edit Budget - Home", Forms.frmBudget.Text)
                 Answer("=Copy")
                 Forms.frmBudget.cmdSaveAs.PerformClick()
                 ' An accepted Save As gives Copy files identical to Home's, adds Copy after Home
                 ' in the registry and retitles the window.
                 Assert.Equal(DataLines("Home_Bud.txt"), DataLines("Copy_Bud.txt"))
                 Assert.Equal(DataLines("Home_Cat.txt"), DataLines("Copy_Cat.txt"))
                 Assert.Equal("""Home"",""Copy"",", DataLines("BudgetFileRegistry.txt")(0))
                 Assert.Equal("Edit Budget - Copy", Forms.frmBudget.Text)
             End Sub)
    End Sub

    ''' <summary>
    ''' Deleting the open budget removes its files and registry entry and opens the remaining
    ''' budget. It must not ask to save the unsaved Rent row.
    ''' </summary>
    <Fact>
    Public Sub B5_DeleteBudgetRemovesFilesAndEntryWithoutSavePrompt()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 NewBudget("Home")
                 NewBudget("Work")
                 AddExpense(0, "Rent", "1200", "Housing")
                 ' OK confirms the delete. The pending edit must not raise a "save your changes"
                 ' prompt.
                 Answer("OK")
                 Forms.frmMain.DeleteBudgetToolStripMenuItem.PerformClick()
                 Pump()
                 Assert.DoesNotContain(lstDialogs, Function(s) s.Contains("save your changes"))
                 Assert.Equal("""Home"",", DataLines("BudgetFileRegistry.txt")(0))
                 Assert.False(File.Exists(Path.Combine(CommonDirectory, "Work_Bud.txt")))
                 Assert.False(File.Exists(Path.Combine(CommonDirectory, "Work_Cat.txt")))
                 Assert.Equal("Edit Budget - Home", Forms.frmBudget.Text)
             End Sub)
    End Sub

    ''' <summary>
    ''' Tests the budget window: a percentage-based amount, the totals and pie, the simple view
    ''' switch, category editing, saving on close, and the view kept on reopening.
    ''' </summary>
    <Fact>
    Public Sub B6_BudgetWindowEditsSummaryCategoriesAndClosePrompt()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 NewBudget("Home")
                 Dim frm = Forms.frmBudget
                 Edit(frm.fxgIncome, 0, 0, "Salary")
                 ' "$3,000" must read as income of 3000.
                 Edit(frm.fxgIncome, 1, 0, "$3,000")
                 AddExpense(0, "Rent", "1200", "Housing")
                 ' Fun's amount "x" is later replaced: the click on column 2 and 10 typed in
                 ' column 3 give 10% of 3000 = 300.00.
                 AddExpense(1, "Fun", "x", "Recreation")
                 frm.chkSimpleView.Checked = False
                 Raise(frm, "fxgExpBudget_CellClick", frm.fxgExpBudget, New DataGridViewCellEventArgs(2, 1))
                 Edit(frm.fxgExpBudget, 3, 1, "10")
                 Assert.Equal("300.00", frm.fxgExpBudget(1, 1).Value)
                 ' Total expenses are 1200 + 300 = 1500.
                 Assert.Equal("$  1,500.00", frm.lblTotExpense.Text)
                 Assert.Equal(3, frm.chtPie.Series("Categories").Points.Count)
                 frm.chkSimpleView.Checked = True
                 ' Simple view hides column 3.
                 Assert.False(frm.fxgExpBudget.Columns(3).Visible)
                 frm.cmdEditCategories.PerformClick()
                 ' Each line becomes a category and the trailing line break adds none. The file
                 ' gets one quoted, comma-terminated line, and the grid's Category column offers
                 ' Pets.
                 frm.txtCategories.Text = "Housing" & vbCrLf & "Recreation" & vbCrLf & "Pets" & vbCrLf
                 frm.cmdOk.PerformClick()
                 Assert.Equal("""Housing"",""Recreation"",""Pets"",", DataLines("Home_Cat.txt")(0))
                 Assert.Contains("Pets", frm.Category.Items.Cast(Of String))
                 ' Full view is chosen again before closing so the reopened window can be checked
                 ' for it.
                 frm.chkSimpleView.Checked = False
                 Answer("Yes")
                 frm.Close()
                 Pump()
                 ' Rent is saved with #TRUE# and 40, and Fun with amount 300, #FALSE# and 10.
                 Assert.Equal({"""Rent"",1200,#TRUE#,40,""Housing""", """Fun"",300,#FALSE#,10,""Recreation"""}, DataLines("Home_Bud.txt"))
                 ' The window opened again keeps the full view that was chosen.
                 Forms.frmMain.toolbuttonBudget.PerformClick()
                 Pump()
                 Assert.True(Forms.frmBudget.fxgExpBudget.Columns(3).Visible)
             End Sub)
    End Sub

    ''' <summary>
    ''' Tests the expense-row actions: deleting a row, filling a row from an existing savings fund,
    ''' and attaching comments that read back as tooltips.
    ''' </summary>
    <Fact>
    Public Sub B6_DeleteRowSavingsFundRowAndComment()
        OnUi(Sub()
                 NewDataFolder()
                 ' A Boat fund exists before startup, so the savings funds menu has one entry.
                 File.WriteAllText(Path.Combine(CommonDirectory, "SavingsAccounts.txt"), """Boat"",""01-Jan-25"",0,0,""01-Jan-25""" & vbCrLf)
                 StartMain()
                 NewBudget("Home")
                 Dim frm = Forms.frmBudget
                 AddExpense(0, "Rent", "1200", "Housing")
                 AddExpense(1, "Car", "300", "Transportation")
                 frm.cmdSave.PerformClick()
                 ' frm is read again after saving so that later calls go to the window in use at
                 ' that point.
                 frm = Forms.frmBudget
                 ' Mouse down on row 1 (Car) picks it for Delete. The saved file then keeps only
                 ' Rent, whose fourth field is now 0.
                 Raise(frm, "fxgExpBudget_CellMouseDown", frm.fxgExpBudget, New DataGridViewCellMouseEventArgs(0, 1, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
                 frm.mnuDeleteCat.PerformClick()
                 Assert.Equal({"""Rent"",1200,#TRUE#,0,""Housing"""}, DataLines("Home_Bud.txt"))
                 ' The first fund item fills row 1 with Boat under SAVINGS.
                 frm.mnuSavingsAccounts.DropDownItems(0).PerformClick()
                 Assert.Equal({"Boat", "SAVINGS"}, {frm.fxgExpBudget(0, 1).Value, frm.fxgExpBudget(4, 1).Value})
                 frm.fxgExpBudget.CurrentCell = frm.fxgExpBudget(0, 0)
                 frm.CommentToolStripMenuItem.PerformClick()
                 Pump()
                 Assert.Equal("Rent", Forms.frmComment.lblCellName.Text)
                 ' Double quotes in a comment are stored as two single quotes each, so the quoted
                 ' field in Comments.txt stays one field.
                 Forms.frmComment.txtComment.Text = "Due on the ""1st"""
                 Forms.frmComment.cmdDone.PerformClick()
                 ' A second comment rewrites the file, which must still read back the first one.
                 frm.fxgExpBudget.CurrentCell = frm.fxgExpBudget(0, 1)
                 frm.CommentToolStripMenuItem.PerformClick()
                 Pump()
                 Forms.frmComment.txtComment.Text = "Monthly"
                 Forms.frmComment.cmdDone.PerformClick()
                 ' Comments.txt has one line per commented cell, holding the cell name and its
                 ' comment.
                 Assert.Equal({"""Rent"",""Due on the ''1st''""", """Boat"",""Monthly"""}, DataLines("Comments.txt"))
                 ' Hovering over Rent's name shows its stored comment as the grid's tooltip.
                 Raise(frm, "fxgExpBudget_CellMouseEnter", frm.fxgExpBudget, New DataGridViewCellEventArgs(0, 0))
                 Assert.Equal("Due on the ''1st''", CommentToolTip.GetToolTip(frm.fxgExpBudget))
             End Sub)
    End Sub

    ''' <summary>
    ''' Drag reordering of expense rows: a drop on the income grid adds nothing there, while a drop
    ''' on the top expense row moves Food first and marks the budget as changed.
    ''' </summary>
    <Fact>
    Public Sub DragReorderIsSavedInOrderAndADropOnTheOtherGridLosesNothing()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 NewBudget("Home")
                 Dim frm = Forms.frmBudget
                 Edit(frm.fxgIncome, 0, 0, "Salary")
                 AddExpense(0, "Rent", "1200", "Housing")
                 AddExpense(1, "Car", "300", "Transportation")
                 AddExpense(2, "Food", "400", "Food")
                 Dim recFood = frm.fxgExpBudget.GetCellDisplayRectangle(0, 2, False)
                 ' Mouse down 5 px inside Food's name cell starts dragging row 2.
                 Raise(frm, "DGV_MouseDown", frm.fxgExpBudget, New MouseEventArgs(MouseButtons.Left, 1, recFood.X + 5, recFood.Y + 5, 0))
                 Dim recRent = frm.fxgExpBudget.GetCellDisplayRectangle(0, 0, False)
                 ' DragEventArgs take screen coordinates, so the drop points are converted from
                 ' grid coordinates.
                 Dim ptDrop = frm.fxgExpBudget.PointToScreen(New Drawing.Point(recRent.X + 5, recRent.Y + 5))
                 Dim objData As New DataObject(frm.fxgExpBudget.Rows(2))
                 ' Dropped first on the income grid, where it stays out, then on the top expense row.
                 Dim ptIncome = frm.fxgIncome.PointToScreen(New Drawing.Point(5, frm.fxgIncome.ColumnHeadersHeight + 5))
                 ' After the stray drop, row 0 of the income grid still holds Salary.
                 Raise(frm, "DGV_DragDrop", frm.fxgIncome, New DragEventArgs(objData, 0, ptIncome.X, ptIncome.Y, DragDropEffects.Move, DragDropEffects.Move))
                 Assert.Equal("Salary", frm.fxgIncome(0, 0).Value)
                 Raise(frm, "DGV_DragDrop", frm.fxgExpBudget, New DragEventArgs(objData, 0, ptDrop.X, ptDrop.Y, DragDropEffects.Move, DragDropEffects.Move))
                 Assert.True(booBudgetChangesMade)
                 frm.cmdSave.PerformClick()
                 ' The saved order must be Food, Rent, Car, read from the unquoted first field of
                 ' each line.
                 Assert.Equal({"Food", "Rent", "Car"}, DataLines("Home_Bud.txt").Select(Function(l) l.Split(","c)(0).Trim(""""c)).ToArray())
             End Sub)
    End Sub

    ''' <summary>
    ''' With no remembered budget name, the budget button opens the last registered budget, and
    ''' saving writes that budget's files.
    ''' </summary>
    <Fact>
    Public Sub StaleBudgetNameOpensTheLastRegisteredBudget()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 NewBudget("Home")
                 AddExpense(0, "Rent", "1200", "Housing")
                 Forms.frmBudget.cmdSave.PerformClick()
                 Forms.frmBudget.Close()
                 Pump()
                 ' Both the setting and strRealBudgetInUse are cleared so that no stored name is
                 ' left to use.
                 Settings.BudgetInUse = ""
                 strRealBudgetInUse = ""
                 Forms.frmMain.toolbuttonBudget.PerformClick()
                 Pump()
                 Assert.Equal("Edit Budget - Home", Forms.frmBudget.Text)
                 Assert.Equal("Rent", Forms.frmBudget.fxgExpBudget(0, 0).Value)
                 Forms.frmBudget.cmdSave.PerformClick()
                 ' The save must go to Home_Bud.txt, not to a file named only "_Bud.txt".
                 Assert.False(File.Exists(Path.Combine(CommonDirectory, "_Bud.txt")))
                 Assert.Single(DataLines("Home_Bud.txt"))
             End Sub)
    End Sub

    ''' <summary>
    ''' A SAVINGS expense naming a fund that doesn't exist triggers a prompt. Yes creates the fund
    ''' and its history file, and OK dismisses the notice.
    ''' </summary>
    <Fact>
    Public Sub SavingsCategoryOffersTheFirstFund()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 NewBudget("Home")
                 Answer("Yes", "OK")
                 AddExpense(0, "Holiday", "100", "SAVINGS")
                 Assert.Contains(lstDialogs, Function(s) s.Contains("(Holiday) does not exist"))
                 Assert.Equal("""Holiday""", DataLines("SavingsAccounts.txt")(0).Split(","c)(0))
                 Assert.True(File.Exists(Path.Combine(CommonDirectory, "SavingsAccounts - Holiday.txt")))
             End Sub)
    End Sub

    ''' <summary>
    ''' With no budget, the budget button asks for a name. An empty reply opens nothing, while a
    ''' name creates and opens that budget, and exactly two dialogs appear in all.
    ''' </summary>
    <Fact>
    Public Sub BudgetWindowWithNoBudgetAsksForOne()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 Answer("=")
                 Forms.frmMain.toolbuttonBudget.PerformClick()
                 Pump()
                 Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) f.Name = "frmBudget")
                 Answer("=First")
                 Forms.frmMain.toolbuttonBudget.PerformClick()
                 Pump()
                 Assert.Equal("Edit Budget - First", Forms.frmBudget.Text)
                 Assert.Equal(2, lstDialogs.Count)
             End Sub)
    End Sub
End Class
