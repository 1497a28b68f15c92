Imports System.Diagnostics

''' <summary>P1, P2: the quick card and the budget report, printed to the PDF queue of stubs/cups.sh.</summary>
Public Class PrintTests

    ''' <summary>
    ''' Each group prints what is left of its budget: Housing 1200 − 1200 = 0.00, Food 400 + 150 −
    ''' 120.5 = 429.50, and Transportation 200 − 60 = 140.00.
    ''' </summary>
    <Fact>
    Public Sub QuickCardPrintsMoneyLeftPerGroup()
        OnUi(Sub()
                 NewDataFolder()
                 MakeBudget()
                 StartMain()
                 Answer("OK")
                 ' PrintedText waits for both a new PDF and a dialog, which the "OK" answered
                 ' before the click satisfies.
                 Dim strText = PrintedText(Sub() Forms.frmMain.PrintSummarySheetToolStripMenuItem.PerformClick())
                 Assert.Contains("Budget Quick Card", strText)
                 Assert.Matches("Housing +0\.00", strText)
                 Assert.Matches("Food +429\.50", strText)
                 Assert.Matches("Transportation +140\.00", strText)
             End Sub)
    End Sub

    ''' <summary>
    ''' The budget window is opened and pumped first so the report can be printed from it. Food
    ''' totals Groceries 400 plus Dining 150, i.e. 550. Dining's 4.3 % comes from its line in
    ''' Home_Bud.txt, and Savings is the 300 Emergency Fund. Either surplus or deficit is accepted.
    ''' </summary>
    <Fact>
    Public Sub BudgetReportPrintsIncomesGroupsAndSavings()
        OnUi(Sub()
                 NewDataFolder()
                 MakeBudget()
                 StartMain()
                 Forms.frmMain.toolbuttonBudget.PerformClick()
                 Pump()
                 Answer("OK")
                 Dim strText = PrintedText(Sub() Forms.frmMain.PrintBudgetToolStripMenuItem.PerformClick())
                 Assert.Contains("Budget - Home", strText)
                 Assert.Matches("Side Job +\$ 500\.00", strText)
                 Assert.Matches("Food +\$ 550\.00", strText)
                 Assert.Matches("Dining +\$ 150\.00 +4\.3 %", strText)
                 Assert.Matches("Savings +\$ 300\.00", strText)
                 Assert.Matches("Month End (Surplus|Deficit) +\$", strText)
             End Sub)
    End Sub

    ' Two incomes, three groups and a savings line, with this month's spending; the PDF queue started first
    Private Sub MakeBudget()
        ' The print-queue script is started first and its path is resolved four levels above the
        ' test binaries.
        Run("bash", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/cups.sh") & """")
        ' All transactions are dated the first of the current month, so they always count as this
        ' month's spending.
        Dim strDay = Format(New Date(Today.Year, Today.Month, 1), "dd-MMM-yy")
        File.WriteAllText(Path.Combine(CommonDirectory, "BudgetFileRegistry.txt"), """Home""" & vbCrLf)
        File.WriteAllText(Path.Combine(CommonDirectory, "Home_Inc.txt"), """Salary"",3000" & vbCrLf & """Side Job"",500" & vbCrLf)
        File.WriteAllText(Path.Combine(CommonDirectory, "Home_Cat.txt"), """Housing"",""Food"",""Transportation""" & vbCrLf)
        File.WriteAllLines(Path.Combine(CommonDirectory, "Home_Bud.txt"), {"""Rent"",1200,#TRUE#,34.3,""Housing""",
            """Groceries"",400,#FALSE#,11.4,""Food""", """Dining"",150,#FALSE#,4.3,""Food""",
            """Gas"",200,#FALSE#,5.7,""Transportation""", """Emergency Fund"",300,#TRUE#,8.6,""SAVINGS"""})
        File.WriteAllLines(Path.Combine(CommonDirectory, "Transactions.txt"), {"""" & strDay & """,""Income"",""Pay"",3000,0,1",
            """" & strDay & """,""Food"",""Market"",120.5,0,2", """" & strDay & """,""Housing"",""Rent"",1200,0,3",
            """" & strDay & """,""Transportation"",""Fuel"",60,0,4"})
        File.WriteAllText(Path.Combine(CommonDirectory, "InitialBalance.txt"), "1000,""" & strDay & """" & vbCrLf)
    End Sub

    ' Runs the print job and returns the text of the PDF that the queue made of it
    Private Function PrintedText(ByVal actPrint As Action) As String
        ' The queue's PDFs are expected under $HOME/PDF. The files already there are recorded
        ' first, so only a new one counts.
        Dim strPdfs = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(strPdfs)
        Dim lstBefore = Directory.GetFiles(strPdfs, "*.pdf").ToList()
        actPrint()
        ' Polling runs up to 300 times, at about 100 ms each plus a pump. It gives up with "",
        ' which makes the caller's assertions fail.
        For i = 1 To 300
            Pump(1)
            Dim strNew = Directory.GetFiles(strPdfs, "*.pdf").Except(lstBefore).FirstOrDefault()
            If strNew IsNot Nothing AndAlso lstDialogs.Count > 0 Then
                ' The short pause gives the queue time to finish writing the PDF before pdftotext
                ' reads it; "-" sends the text to standard output.
                Threading.Thread.Sleep(500)
                Return Run("pdftotext", "-layout """ & strNew & """ -")
            End If
            Threading.Thread.Sleep(100)
        Next
        Return ""
    End Function

    Private Function Run(ByVal strFile As String, ByVal strArgs As String) As String
        Using prcRun = Process.Start(New ProcessStartInfo(strFile, strArgs) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Standard output is read to the end before WaitForExit, so the child cannot block on
            ' a full pipe while this side waits for it to exit.
            Dim strOut = prcRun.StandardOutput.ReadToEnd()
            prcRun.WaitForExit()
            Return strOut
        End Using
    End Function
End Class
