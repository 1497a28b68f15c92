''' <summary>A1: Records > Asset/Debt Management....</summary>
Public Class AssetsTests

    Private Function OpenAssets() As MoneyPlanPro.frmAssets
        StartMain()
        Forms.frmMain.AssetManagementToolStripMenuItem.PerformClick()
        Pump()
        Return Forms.frmAssets
    End Function

    Private Sub WriteData(ByVal strFile As String, ByVal ParamArray strLines() As String)
        File.WriteAllLines(Path.Combine(CommonDirectory, strFile), strLines)
    End Sub

    <Fact>
    Public Sub AssetSavedOnceShowsTiedCostsAndDeleteUntiesThem()
        OnUi(Sub()
                 NewDataFolder()
                 WriteData("Transactions.txt", """15-Jan-20"",""Housing"",""Roof"",1200,101,1", """16-Jan-20"",""Housing"",""Paint"",50,0,2")
                 Dim frmA = OpenAssets()
                 frmA.cmdNewAsset.PerformClick()
                 frmA.txtName.Text = "House"
                 frmA.txtEstValue.Text = "1,000"
                 frmA.txtAssoDebt.Text = "200"
                 frmA.cmdSave.PerformClick()
                 frmA.cmdSave.PerformClick()
                 Assert.Single(DataLines("Assets.txt"))
                 Assert.StartsWith("101,""House"",1000,200,", DataLines("Assets.txt")(0))
                 Assert.Equal("101A - House", frmA.lstAssets.Text)
                 Assert.Equal("$  1,200.00", frmA.lblTotalCostSinceAqu.Text)
                 frmA.txtName.Text = "Home"
                 frmA.cmdSave.PerformClick()
                 Assert.StartsWith("101,""Home"",1000,200,", Assert.Single(DataLines("Assets.txt")))
                 Answer("OK", "OK")
                 frmA.cmdDeleteAsset.PerformClick()
                 frmA.cmdDeleteAsset.PerformClick()
                 Assert.Empty(DataLines("Assets.txt"))
                 Assert.Empty(frmA.lstAssets.Items)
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
                 frmA.cmdSaveInvestment.PerformClick()
                 Assert.Single(DataLines("Investments.txt"))
                 frmA.txtInvestTotVal.Text = "2,000"
                 frmA.cmdUpdateInvestment.PerformClick()
                 Assert.StartsWith("2000,", DataLines("Investments - 100i.txt")(0))
                 Assert.Equal("$  2,000.00", frmA.lblTotInvestments.Text)
                 frmA.fxgInvestment.CurrentCell = frmA.fxgInvestment(0, 0)
                 frmA.mnuDeleteInvestPoint.PerformClick()
                 Assert.Empty(DataLines("Investments - 100i.txt"))
                 Assert.Equal("$  0.00", frmA.lblTotInvestments.Text)
                 Answer("OK")
                 frmA.cmdDeleteInvestment.PerformClick()
                 Assert.Empty(DataLines("Investments.txt"))
                 Assert.False(File.Exists(Path.Combine(CommonDirectory, "Investments - 100i.txt")))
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
                 Assert.Equal("100L - Bank", frmA.lstAssets.Text)
                 Answer("OK")
                 frmA.cmdDeleteLoan.PerformClick()
                 Assert.Empty(DataLines("Loans.txt"))
                 Assert.Empty(frmA.lstAssets.Items)
             End Sub)
    End Sub

    <Fact>
    Public Sub NetWorthCountsAssetDebtLoanAndCash()
        OnUi(Sub()
                 NewDataFolder()
                 WriteData("InitialBalance.txt", "1000,""01-Jan-20""")
                 WriteData("Assets.txt", "101,""House"",1000,200,""15-Jan-20"",""""")
                 WriteData("Loans.txt", "102,""Bank"",""15-Jan-20"",""""")
                 WriteData("Loans - 102L.txt", "300,""15-Jan-20""")
                 Dim frmA = OpenAssets()
                 Assert.Equal(2, frmA.lstAssets.Items.Count)
                 Assert.Equal("$  500.00", frmA.lblTotDebt.Text)
                 Assert.Equal("$  1,500.00", frmA.lblNetWorth.Text)
                 frmA.lstAssets.SelectedItem = "102L - Bank"
                 Answer("OK")
                 frmA.cmdDeleteLoan.PerformClick()
                 Assert.Equal("$  200.00", frmA.lblTotDebt.Text)
                 Assert.Equal("$  1,800.00", frmA.lblNetWorth.Text)
             End Sub)
    End Sub
End Class
