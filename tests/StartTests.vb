''' <summary>M1: the start of the program.</summary>
Public Class StartTests

    ''' <summary>
    ''' The start test runs its body on the shared UI thread, so the program's default form
    ''' instances stay on one thread.
    ''' </summary>
    <Fact>
    Public Sub FirstStartShowsTrialWelcomeMakesPinAndOpensLog()
        OnUi(Sub()
                 NewDataFolder()
                 ' NewDataFolder clears this flag, so it is set again before StartMain to make the
                 ' start take its first-start path.
                 Settings.booFirstTimeOpen = True
                 Answer("OK")
                 StartMain()
                 Assert.StartsWith("MoneyPlan - Trial Version", Forms.frmMain.Text)
                 Assert.Contains(lstDialogs, Function(s) s.Contains("Trial Version of MoneyPlan"))
                 Assert.True(Forms.frmGetStarted.Visible)
                 Assert.True(Forms.frmTransactions.Visible)
                 Assert.NotEqual("", Settings.strUserPin)
                 Assert.False(Settings.booFirstTimeOpen)
                 Assert.Contains("$  0.00", Forms.frmMain.toolBalance.Text)
                 ' DataLines drops blank lines, so Single means exactly one non-blank balance line
                 ' was written.
                 Assert.Single(DataLines("InitialBalance.txt"))
                 Assert.True(Directory.Exists(Path.Combine(CommonDirectory, "HistoricalBudgets")))
                 'the first start's update check ends here, not in the next test or the runner's unload
                 Dim datEnd = Now.AddSeconds(20)
                 ' This pumps messages until the update-check dialog has been answered and
                 ' recorded, or until 20 seconds pass so the test cannot hang.
                 Do Until lstDialogs.Any(Function(s) s.Contains("You have the latest version")) OrElse Now > datEnd
                     Pump()
                 Loop
             End Sub)
    End Sub
End Class
