''' <summary>M3, M8, M9, T9: the unlock, About, Getting Started and Import forms.</summary>
Public Class FormsTests

    ''' <summary>
    ''' The unlock form refuses the key typed here with a "not valid" message that carries a web
    ''' address. The trial state and window title stay as they were.
    ''' </summary>
    <Fact>
    Public Sub UnlockRefusesEveryKey()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 Forms.frmMain.UnlockFullVersionToolStripMenuItem.PerformClick()
                 Forms.frmKeyValidater.txtKey.Text = "ABCD-1234-EFGH-5678"
                 Forms.frmKeyValidater.cmdUnlock.PerformClick()
                 Assert.Contains(lstDialogs, Function(s) s.Contains("not valid") And s.Contains("www.unlockkey.example"))
                 ' The activation flag stays False and the title keeps its trial prefix.
                 Assert.False(Settings.booFullVersActivated)
                 Assert.StartsWith("MoneyPlan - Trial Version", Forms.frmMain.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndTrial()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 ' About shows the program name and "Trial Version", and OK hides the window.
                 Forms.frmMain.AboutToolStripMenuItem1.PerformClick()
                 Assert.Equal("MoneyPlan", Forms.About.lblName.Text)
                 Assert.Equal("Trial Version", Forms.About.lblEdition.Text)
                 Forms.About.cmdOK.PerformClick()
                 Assert.False(Forms.About.Visible)
             End Sub)
    End Sub

    ''' <summary>
    ''' Getting Started step 4 opens the bills window and frames it with the highlighter. Close
    ''' hides the highlighter.
    ''' </summary>
    <Fact>
    Public Sub GettingStartedFramesTheStepsWindow()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 Forms.frmMain.HelpToolStripMenuItem.PerformClick()
                 Forms.frmGetStarted.lstSteps.SelectedIndex = 4
                 Forms.frmGetStarted.cmdShowMe.PerformClick()
                 Pump()
                 Assert.True(Forms.frmBills.Visible)
                 Assert.True(Forms.frmWindowHighlighter.Visible)
                 ' The bills window's Bounds are relative to its parent, so RectangleToScreen
                 ' converts them to screen coordinates for comparison with the highlighter's
                 ' bounds.
                 Assert.Equal(Forms.frmBills.Parent.RectangleToScreen(Forms.frmBills.Bounds), Forms.frmWindowHighlighter.Bounds)
                 Forms.frmGetStarted.cmdClose.PerformClick()
                 Assert.False(Forms.frmWindowHighlighter.Visible)
             End Sub)
    End Sub

    ''' <summary>
    ''' Exports three logged transactions to out.csv and imports them back under the trial limit,
    ''' which takes only the first two. A file with no usable rows imports nothing.
    ''' </summary>
    <Fact>
    Public Sub ImportReadsExportKeepsTrialLimitAndRefusesBadFile()
        OnUi(Sub()
                 NewDataFolder()
                 Dim strToday = Format(Today, "dd-MMM-yy")
                 File.WriteAllLines(Path.Combine(CommonDirectory, "Transactions.txt"), {
                     """" & strToday & """,""Income"",""Pay"",1500,0,1",
                     """" & strToday & """,""Groceries"",""Market"",82.5,0,2",
                     """" & strToday & """,""Auto"",""Gas"",40,0,3"})
                 StartMain()
                 Forms.frmMain.ExportTransactionsTocsvToolStripMenuItem.PerformClick()
                 Forms.frmExport.txtFileName.Text = "out"
                 Forms.frmExport.txtLocation.Text = CommonDirectory
                 Forms.frmExport.cmdExport.PerformClick()
                 ' One import left by the counter and one past it (> 100 refuses): the third row is refused.
                 Settings.intTrialTransCnt = 99
                 Import(Path.Combine(CommonDirectory, "out.csv"))
                 ' The imported rows take ids 4 and 5 after the three existing ones, and the
                 ' counter ends at 101.
                 Dim strLines = DataLines("Transactions.txt")
                 Assert.Equal(5, strLines.Length)
                 Assert.Equal("""" & strToday & """,""Income"",""Pay"",1500,0,4", strLines(3))
                 Assert.Equal("""" & strToday & """,""Groceries"",""Market"",82.5,0,5", strLines(4))
                 Assert.Contains(lstDialogs, Function(s) s.Contains("exceeded the allowed number"))
                 Assert.Equal(101, Settings.intTrialTransCnt)
                 ' A two-field line matches no transaction layout, so the log stays at five lines
                 ' and a "Nothing was imported" message appears.
                 File.WriteAllText(Path.Combine(CommonDirectory, "bad.csv"), "hello,world" & vbCrLf)
                 Import(Path.Combine(CommonDirectory, "bad.csv"))
                 Assert.Equal(5, DataLines("Transactions.txt").Length)
                 Assert.Contains(lstDialogs, Function(s) s.Contains("Nothing was imported"))
             End Sub)
    End Sub

    ''' <summary>
    ''' Opens Import from the menu, sets the path and clicks Import without pumping, so callers
    ''' check the results straight away.
    ''' </summary>
    Private Sub Import(ByVal strFile As String)
        Forms.frmMain.ImportTransactionsToolStripMenuItem.PerformClick()
        Forms.frmImport.txtFile.Text = strFile
        Forms.frmImport.cmdImport.PerformClick()
    End Sub
End Class
