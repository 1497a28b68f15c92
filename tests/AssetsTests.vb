''' <summary>A1: Records > Asset/Debt Management....</summary>
Public Class AssetsTests

    ''' <summary>
    ''' Opens the asset form as a user would, through the main form's menu item, and hands back the
    ''' instance held in Forms.frmAssets so later steps drive the form the menu opened.
    ''' </summary>
    Private Function OpenAssets() As MoneyPlanPro.frmAssets
        StartMain()
        Forms.frmMain.AssetManagementToolStripMenuItem.PerformClick()
        Pump()
        Return Forms.frmAssets
    End Function

    ''' <summary>
    ''' Puts the given lines, one per line, into a file in the data folder before the form reads
    ''' them, replacing any file already there, so a test starts from exactly the records it lists.
    ''' </summary>
    Private Sub WriteData(ByVal strFile As String, ByVal ParamArray strLines() As String)
        File.WriteAllLines(Path.Combine(CommonDirectory, strFile), strLines)
    End Sub

    ''' <summary>The pointer passes over a row of the grid (-1 is the header row): the grid's CellMouseMove handler runs.</summary>
    Private Sub Hover(ByVal frmA As MoneyPlanPro.frmAssets, ByVal fxgGrid As DataGridView, ByVal intRow As Integer)
        ' Calls the grid's handler by reflection: the name is the grid's Name plus
        ' "_CellMouseMove", and NonPublic lets it reach a handler that is not public. If no such
        ' method exists, GetMethod gives Nothing and the call fails. The event arguments put the
        ' pointer on column 0 of row intRow at local point (1, 1) with no button down.
        GetType(MoneyPlanPro.frmAssets).GetMethod(fxgGrid.Name & "_CellMouseMove", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).Invoke(frmA,
            New Object() {fxgGrid, New DataGridViewCellMouseEventArgs(0, intRow, 1, 1, New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0))})
    End Sub

    <Fact>
    Public Sub AssetSavedOnceShowsTiedCostsAndDeleteUntiesThem()
        OnUi(Sub()
                 NewDataFolder()
                 ' Only the first transaction carries 101, the id the new asset is expected to
                 ' get, so only its 1200 counts as a cost of the asset; the Paint row, marked 0,
                 ' stays out.
                 WriteData("Transactions.txt", """15-Jan-20"",""Housing"",""Roof"",1200,101,1", """16-Jan-20"",""Housing"",""Paint"",50,0,2")
                 Dim frmA = OpenAssets()
                 frmA.cmdNewAsset.PerformClick()
                 frmA.txtName.Text = "House"
                 frmA.txtEstValue.Text = "1,000"
                 frmA.txtAssoDebt.Text = "200"
                 frmA.cmdSave.PerformClick()
                 ' A second save of an unchanged asset must not add a line: Assets.txt still holds
                 ' exactly one record afterwards.
                 frmA.cmdSave.PerformClick()
                 Assert.Single(DataLines("Assets.txt"))
                 ' The estimated value typed as "1,000" is stored as 1000, so the thousands
                 ' separator is removed before the value is written.
                 Assert.StartsWith("101,""House"",1000,200,", DataLines("Assets.txt")(0))
                 Assert.Equal("101A - House", frmA.lstAssets.Text)
                 Assert.Equal("$  1,200.00", frmA.lblTotalCostSinceAqu.Text)
                 'bought this month: one month so far, and no month before it divides by zero or less
                 Assert.Equal("$  1,200.00", frmA.lblAvgSinceAqu.Text)
                 Assert.All(frmA.chtAssetChart.Series("Average Cost Since Aquisition").Points, Sub(p) Assert.Equal(1200.0, p.YValues(0)))
                 frmA.txtName.Text = "Home"
                 frmA.cmdSave.PerformClick()
                 ' Renaming and saving again rewrites the same record under id 101 instead of
                 ' adding a second one.
                 Assert.StartsWith("101,""Home"",1000,200,", Assert.Single(DataLines("Assets.txt")))
                 Answer("OK", "OK")
                 frmA.cmdDeleteAsset.PerformClick()
                 ' A second delete, with the list already empty, must leave the files as the first
                 ' delete did.
                 frmA.cmdDeleteAsset.PerformClick()
                 Assert.Empty(DataLines("Assets.txt"))
                 Assert.Empty(frmA.lstAssets.Items)
                 ' Deleting the asset unties its transaction: the Roof line's field that held 101
                 ' is now 0, and its amount of 1200 is kept.
                 Assert.EndsWith(",1200,0,1", DataLines("Transactions.txt")(0))
             End Sub)
    End Sub

    <Fact>
    Public Sub InvestmentSavedOnceValuedAndDeletedRefreshTheTotal()
        OnUi(Sub()
                 NewDataFolder()
                 Dim frmA = OpenAssets()
                 frmA.tabAssetsInvestDebt.SelectTab(1)
                 frmA.cmdAddNewInvestment.PerformClick()
                 frmA.txtInvestName.Text = "Fund"
                 frmA.cmdSaveInvestment.PerformClick()
                 ' As with assets, saving twice keeps a single investment record.
                 frmA.cmdSaveInvestment.PerformClick()
                 Assert.Single(DataLines("Investments.txt"))
                 frmA.txtInvestName.Text = "Shares"
                 frmA.cmdSaveInvestment.PerformClick()
                 Assert.StartsWith("101,""Shares"",", Assert.Single(DataLines("Investments.txt")))
                 frmA.txtInvestTotVal.Text = "2,000"
                 frmA.cmdUpdateInvestment.PerformClick()
                 ' Each value update goes to a separate file named after the investment's id with
                 ' an "i" suffix, newest value first.
                 Assert.StartsWith("2000,", DataLines("Investments - 101i.txt")(0))
                 Assert.Equal("$  2,000.00", frmA.lblTotInvestments.Text)
                 frmA.datDateOfInvestment.Value = Today.AddMonths(-1)
                 frmA.txtInvestTotVal.Text = "1,500"
                 frmA.cmdUpdateInvestment.PerformClick()
                 'this month's row is current, the pointer last over the header
                 Hover(frmA, frmA.fxgInvestment, -1)
                 ' Row 1 is current while the pointer's last position was the header (-1); the
                 ' assertions that follow show that the current row, not the hovered one, is
                 ' deleted.
                 frmA.fxgInvestment.CurrentCell = frmA.fxgInvestment(0, 1)
                 frmA.mnuDeleteInvestPoint.PerformClick()
                 Assert.StartsWith("1500,", Assert.Single(DataLines("Investments - 101i.txt")))
                 Assert.Equal("1,500.00", Assert.Single(frmA.fxgInvestment.Rows.Cast(Of DataGridViewRow)).Cells(1).Value)
                 Assert.Equal("$  1,500.00", frmA.lblTotInvestments.Text)
                 frmA.fxgInvestment.CurrentCell = frmA.fxgInvestment(0, 0)
                 frmA.mnuDeleteInvestPoint.PerformClick()
                 ' Removing the last value point empties the file, and the total falls to 0.
                 Assert.Empty(DataLines("Investments - 101i.txt"))
                 Assert.Equal("$  0.00", frmA.lblTotInvestments.Text)
                 Answer("OK")
                 frmA.cmdDeleteInvestment.PerformClick()
                 Assert.Empty(DataLines("Investments.txt"))
                 ' Deleting the investment also removes its values file.
                 Assert.False(File.Exists(Path.Combine(CommonDirectory, "Investments - 101i.txt")))
             End Sub)
    End Sub

    <Fact>
    Public Sub LoanSavedOnceAndDeletedWithoutValues()
        OnUi(Sub()
                 NewDataFolder()
                 Dim frmA = OpenAssets()
                 frmA.tabAssetsInvestDebt.SelectTab(2)
                 frmA.cmdAddNewLoan.PerformClick()
                 frmA.txtLoanName.Text = "Bank"
                 frmA.cmdSaveLoan.PerformClick()
                 frmA.cmdSaveLoan.PerformClick()
                 Assert.Single(DataLines("Loans.txt"))
                 Assert.Equal("101L - Bank", frmA.lstAssets.Text)
                 frmA.txtLoanName.Text = "Car"
                 frmA.cmdSaveLoan.PerformClick()
                 Assert.StartsWith("101,""Car"",", Assert.Single(DataLines("Loans.txt")))
                 Answer("OK")
                 frmA.cmdDeleteLoan.PerformClick()
                 Assert.Empty(DataLines("Loans.txt"))
                 Assert.Empty(frmA.lstAssets.Items)
             End Sub)
    End Sub

    <Fact>
    Public Sub LoanValueDeletedIsTheCurrentRow()
        OnUi(Sub()
                 NewDataFolder()
                 WriteData("Loans.txt", "101,""Bank"",""15-Jan-20"",""""")
                 ' Two monthly values for loan 101: January 400 and February 300.
                 WriteData("Loans - 101L.txt", "400,""15-Jan-20""", "300,""15-Feb-20""")
                 Dim frmA = OpenAssets()
                 'the pointer last over January while February is the current row
                 Hover(frmA, frmA.fxgLoan, 0)
                 ' The hovered row (January, 0) and the current row (February, 1) differ, so the
                 ' result shows which one the delete takes. Only January's 400 survives, and the
                 ' debt total shows it.
                 frmA.fxgLoan.CurrentCell = frmA.fxgLoan(0, 1)
                 frmA.mnuDeleteLoanPt.PerformClick()
                 Assert.StartsWith("400,", Assert.Single(DataLines("Loans - 101L.txt")))
                 Assert.Equal("Jan-2020", Assert.Single(frmA.fxgLoan.Rows.Cast(Of DataGridViewRow)).Cells(0).Value)
                 Assert.Equal("$  400.00", frmA.lblTotDebt.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub NetWorthCountsAssetDebtLoanAndCash()
        OnUi(Sub()
                 NewDataFolder()
                 WriteData("InitialBalance.txt", "1000,""01-Jan-20""")
                 ' Worked sums: cash 1000 from the initial balance, the house's value 1000 with
                 ' its 200 debt, and the loan's latest value 300. Total debt is 200 + 300 = 500,
                 ' and net worth is 1000 + 1000 - 500 = 1500.
                 WriteData("Assets.txt", "101,""House"",1000,200,""15-Jan-20"",""""")
                 WriteData("Loans.txt", "102,""Bank"",""15-Jan-20"",""""")
                 WriteData("Loans - 102L.txt", "300,""15-Jan-20""")
                 Dim frmA = OpenAssets()
                 ' The asset and the loan appear together in one list, tagged "A" and "L" after
                 ' their ids.
                 Assert.Equal(2, frmA.lstAssets.Items.Count)
                 Assert.Equal("$  500.00", frmA.lblTotDebt.Text)
                 Assert.Equal("$  1,500.00", frmA.lblNetWorth.Text)
                 frmA.lstAssets.SelectedItem = "102L - Bank"
                 Answer("OK")
                 ' Without the loan, debt is the house's 200 alone and net worth is 1000 + 1000 -
                 ' 200 = 1800, so both labels are refreshed on delete.
                 frmA.cmdDeleteLoan.PerformClick()
                 Assert.Equal("$  200.00", frmA.lblTotDebt.Text)
                 Assert.Equal("$  1,800.00", frmA.lblNetWorth.Text)
             End Sub)
    End Sub
End Class
