Imports System.Net
Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles
Imports System.Net.Mail
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'MOBILE TRANSACTION IMPORT PART
#Region "Email to Mobile"

    'DOWNLOAD MOBILE TRANSACTIONS in the background
    Private Sub DownloadMobileTransactionsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DownloadMobileTransactionsToolStripMenuItem.Click
        ' The wait cursor is cleared on the last line because RunWorkerAsync returns at once; the
        ' status message and blinker stay on until the end of ImportMobileTransactions hides them
        ' again.
        Cursor = Cursors.WaitCursor
        toolStatusMsg.Text = "Syncing mobile transactions..."
        toolStatusMsg.Visible = True
        timStatusBlinker.Enabled = True
        BackgroundWorker.RunWorkerAsync()
        Cursor = Cursors.Arrow
    End Sub
    'Import the mobile transactions from the server
    Private Sub ImportMobileTransactions()
        ' ImportMobileTransactions fetches this user's mobile file, appends each '#'-ended record
        ' to Transactions.txt with the next transaction number, removes the file from the server
        ' and puts back any records that failed. It then sets booMobileSynced and
        ' intMobileSyncedCnt. It reads and writes the shared record variables (strDate,
        ' strCategory and the rest), so it must not run alongside other code that reads or writes
        ' Transactions.txt through them.
        Dim strMobileTrans As String
        Dim strTokens() As String
        Dim strValues() As String
        Dim intTransCntr As Int32 = 0
        Dim strFailed As String = ""
        ' The server file name is built from the PIN and lower-cased, with the spaces around the
        ' PIN kept. A PIN typed as Ab12 gives "mobiletransactions ab12 .txt", so the case of the
        ' PIN does not matter. The same name is used again below with True as the first argument,
        ' and for the upload of failed records.
        DLFTP(False, CommonDirectory & "\MobileTransactions.txt", LCase("MobileTransactions " + My.Settings.strUserPin + " .txt"), "ftpuser", "<FTP_PASSWORD>", "ftp://ftpuser@ftp.sample-host.example/public_html/mobile_transactions/")
        ' booNoFile is not set in this method. When it is True nothing is read, removed or
        ' uploaded, but the sync flags at the end are still set, with a count of 0.
        If booNoFile = False Then
            If System.IO.File.Exists(CommonDirectory & "\MobileTransactions.txt") Then
                'Read in the file containing the mobile transactions
                Dim readerFile As New IO.StreamReader(CommonDirectory & "\MobileTransactions.txt")
                strMobileTrans = readerFile.ReadToEnd
                readerFile.Close()

                'Parse file and update internal transaction lists
                strTokens = strMobileTrans.Split("#")
                ' Each record ends with '#', so the last piece of the split is whatever follows
                ' the final '#', and the loop stops at Count - 2 to skip it. For "a#b#" the split
                ' gives "a", "b" and "", and i runs from 0 to 1.
                For i = 0 To strTokens.Count - 2
                    ' The fields are read by position: index 1 is the date, the last is the
                    ' category, the one before it the amount, and everything from index 2 up to
                    ' Count - 3 is the description. Index 0 is not used. For "p,d,Gas,oil,45,Auto"
                    ' (Count 6) the description is "Gas,oil", the amount 45 and the category Auto.
                    strValues = strTokens(i).Split(",")
                    ' Each record has its own Try, so one bad record is reported and kept for
                    ' re-upload while the later ones are still imported.
                    Try

                        'Add the transaction to the listbox
                        If System.IO.File.Exists(CommonDirectory & "\Transactions.txt") Then
                            ' The whole log is read only to leave the last record's number in
                            ' intTransNum; the new number is that plus 1, or 1 when there is no
                            ' log yet. The log is read again for every record, so numbers carry on
                            ' from the rows just appended.
                            FileClose(1)
                            FileOpen(1, CommonDirectory & "\Transactions.txt", OpenMode.Input)
                            Do While Not EOF(1)
                                Input(1, strDate)
                                Input(1, strCategory)
                                Input(1, strDescript)
                                Input(1, sinAmount)
                                Input(1, intAssetNum)
                                Input(1, intTransNum)
                            Loop
                            FileClose(1)
                            intTransNum = intTransNum + 1
                        Else
                            intTransNum = 1
                        End If
                        'Get the Description by joining the parts that were split on commas
                        strDescript = ""
                        ' A description containing commas was cut apart by the Split, so its
                        ' pieces are joined back with commas. With only four fields the loop does
                        ' not run and the description is empty.
                        For n = 2 To strValues.Count - 3
                            strDescript = strDescript & strValues(n)
                            If n <> strValues.Count - 3 Then
                                strDescript = strDescript & ","
                            End If
                        Next
                        ' A date that CDate cannot read throws, which sends the record to the
                        ' failed list. Dates are stored as day, abbreviated month name and
                        ' two-digit year.
                        strDate = Format(CDate(strValues(1)), "dd-MMM-yy")
                        strCategory = strValues(strValues.Count - 1)
                        ' This turns underscores back into spaces, undoing the Replace that built
                        ' the cat= list of the quick-card link.
                        strCategory = strCategory.Replace("_", " ")
                        intAssetNum = 0
                        ' Val turns whatever RemNonNums returns into a number and gives 0, not an
                        ' error, when that text does not start with a digit.
                        sinAmount = Val(RemNonNums(strValues(strValues.Count - 2)))
                        ' Channel 1 is closed before it is reopened, because it was opened for
                        ' Input above and the mode changes to Append.
                        FileClose(1)
                        FileOpen(1, CommonDirectory & "\Transactions.txt", OpenMode.Append)
                        ' The six fields are written in the order every reader takes them with
                        ' Input: date, category, description, amount, asset number and transaction
                        ' number.
                        WriteLine(1, strDate, strCategory, strDescript, sinAmount, intAssetNum, intTransNum)
                        FileClose(1)

                        'counter for mobile transactions
                        intTransCntr = intTransCntr + 1
                    Catch ex As Exception
                        ' The raw record is kept with its '#' added back, so strFailed has the
                        ' same layout as the server file and can be uploaded as it stands.
                        MsgBox("Error during import - " & ex.Message, MsgBoxStyle.Critical, "Import Error")
                        'Keep the failed transaction so that it goes back to the server below
                        strFailed = strFailed & strTokens(i) & "#"
                    End Try
                Next

                'Remove the file with the mobile transactions
                If System.IO.File.Exists(CommonDirectory & "\MobileTransactions.txt") Then Kill(CommonDirectory & "\MobileTransactions.txt")

                'Although we successfully logged the mobile transactions, we didn't really delete them from the server.  So delete them since they are now in the transaction file.
                DLFTP(True, CommonDirectory & "\MobileTransactions.txt", LCase("MobileTransactions " + My.Settings.strUserPin + " .txt"), "ftpuser", "<FTP_PASSWORD>", "ftp://ftpuser@ftp.sample-host.example/public_html/mobile_transactions/")

                'Put the ones that failed back on the server so that they are not lost
                If strFailed <> "" Then
                    ' The failed records reuse the local file name deleted just above and go up
                    ' under the server name, with no progress window and a 100-second timeout. The
                    ' local copy is deleted afterwards.
                    System.IO.File.WriteAllText(CommonDirectory & "\MobileTransactions.txt", strFailed)
                    My.Computer.Network.UploadFile(CommonDirectory & "\MobileTransactions.txt", "ftp://ftpuser@ftp.sample-host.example/public_html/mobile_transactions/" & LCase("MobileTransactions " + My.Settings.strUserPin + " .txt"), "ftpuser", "<FTP_PASSWORD>", False, 100000)
                    Kill(CommonDirectory & "\MobileTransactions.txt")
                End If
            End If
        End If

        ' intMobileSyncedCnt counts only the records appended to the log, not the ones that
        ' failed.
        booMobileSynced = True
        intMobileSyncedCnt = intTransCntr
        ' BeginInvoke hands the timer and status-label changes to the form's own thread and does
        ' not wait for them to run.
        BeginInvoke(New Action(Sub()
                                   timStatusBlinker.Enabled = False
                                   toolStatusMsg.Visible = False
                               End Sub))
    End Sub
#End Region

    'EMAIL LIST EDITOR
#Region "Send Email List and SendEmail"

    'represent the total body of the email

    Private Sub EmailBudgetQuickCardToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EmailBudgetQuickCardToolStripMenuItem.Click
        ' The quick card is built as HTML in the shared strBody. It holds the amount left per
        ' category this month, the available balance, and a mobile link carrying the PIN, the
        ' category names and the savings fund names. The mail itself is sent by SendEmailQuickCard
        ' on a new thread, which reads strBody, so the body has to be complete before that thread
        ' starts.
        Dim strAmntLeft As String, strSpaceAddr As String = " ", strURL As String, strLink As String, strIDPin As String, strLastDeposit As String
        Dim strCatArray() As String, sinActualCatTotals() As Single, sinBudCatTotals() As Single
        Dim strInstitution As String, strStartDate As String, sinDepAmt As Single, sinSavBalance As Single
        Dim intCntr As Int32, intArrayCntr As Int32, intSpaceAddr As Int32

        strBody = "<h4>Budget Quick Reference - " & Today & "</h4>" & vbCrLf
        strBody = strBody & "<h4>" & strRealBudgetInUse & "</h4>" & vbCrLf
        strBody = strBody & "<table>" & vbCrLf & "<tr>" & vbCrLf & "<td><b>Category</b></td>" & vbCrLf & "<td><b>Amount Left</b></td>" & vbCrLf

        'Initialize Arrays
        ReDim strCatArray(0)
        ' All three arrays begin with one unused slot at index 0. Categories are stored from index
        ' 1 up, which is why the table loop starts at 1.
        ReDim sinBudCatTotals(0)
        ReDim sinActualCatTotals(0)

        'Open and read Budget File_Cat.txt
        FileClose(1)
        If System.IO.File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt") Then
            FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt", OpenMode.Input)
            Do While Not EOF(1)
                ' Each category grows strCatArray by one, and the totals to one more than that.
                ' After the first category strCatArray has 2 slots and the totals have 3; the
                ' loops below go only as far as strCatArray.Length - 1.
                ReDim Preserve strCatArray(strCatArray.Length)
                ReDim Preserve sinActualCatTotals(strCatArray.Length)
                ReDim Preserve sinBudCatTotals(strCatArray.Length)
                Input(1, strCatArray(strCatArray.Length - 1))

            Loop
            FileClose(1)
        End If

        'Open and read Budget File_Bud.txt
        If System.IO.File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt") Then
            ' Each _Bud.txt record has five fields. booExpTypeFixed and sinExpPercent are read
            ' only to get past them. The amount is added to the category named by strGroup, so a
            ' line whose group is not in _Cat.txt adds nothing.
            FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt", OpenMode.Input)
            Do While Not EOF(1)
                Input(1, strCategory)
                Input(1, sinAmount)
                Input(1, booExpTypeFixed)
                Input(1, sinExpPercent)
                Input(1, strGroup)

                'Find the group in the array
                For intCntr = 0 To strCatArray.Length - 1
                    If strGroup = strCatArray(intCntr) Then
                        sinBudCatTotals(intCntr) = sinBudCatTotals(intCntr) + sinAmount
                    End If
                Next
            Loop
            FileClose(1)
        End If

        'GET THE ACTUAL CAT TOTALS FOR THE CURRENT MONTH
        If System.IO.File.Exists(CommonDirectory & "\Transactions.txt") Then
            ' Only transactions dated in the current month and year count. Their category has to
            ' match a name from _Cat.txt exactly, or the amount is left out.
            FileOpen(1, CommonDirectory & "\Transactions.txt", OpenMode.Input)
            Do While Not EOF(1)
                Input(1, strDate)
                Input(1, strCategory)
                Input(1, strDescript)
                Input(1, sinAmount)
                Input(1, intAssetNum)
                Input(1, intTransNum)
                datConvertDate = CDate(strDate)

                If datConvertDate.Month = Today.Month And datConvertDate.Year = Today.Year Then
                    'Find this transaction and add it to the actual total array
                    For intArrayCntr = 0 To strCatArray.Length - 1
                        If strCatArray(intArrayCntr) = strCategory Then
                            sinActualCatTotals(intArrayCntr) = sinActualCatTotals(intArrayCntr) + sinAmount
                        End If
                    Next
                End If
            Loop
            FileClose(1)
        End If

        ' After this loop the budget totals hold the amount left: a budget of 300 with 120 spent
        ' gives 180, and overspending gives a negative amount.
        For intCntr = 0 To strCatArray.Length - 1
            sinBudCatTotals(intCntr) = sinBudCatTotals(intCntr) - sinActualCatTotals(intCntr)
        Next

        For intCntr = 1 To strCatArray.Length - 1
            ' SAVINGS is left out of the table but still goes into the cat= list below.
            If strCatArray(intCntr) <> "SAVINGS" Then
                strCategory = strCatArray(intCntr)
                strAmntLeft = Format(sinBudCatTotals(intCntr), "0.00")

                'pad the string to 8 characters
                For intSpaceAddr = 0 To (7 - strAmntLeft.Length)
                    strAmntLeft = strSpaceAddr & strAmntLeft
                Next
                strAmntLeft = "$" & strAmntLeft
                strBody = strBody & "<tr>" & vbCrLf & "<td>" & strCategory & "</td>" & vbCrLf & "<td align=" & Chr(34) & "right" & Chr(34) & ">" & strAmntLeft & "</td>" & vbCrLf
            End If
        Next


        'THE URL TO HANDLE MOBILE TRANSACTIONS
        strURL = "cat="
        ' Index 0 is Nothing and skipped. Index 1 goes in without a leading comma, and every later
        ' name gets one. Spaces become underscores, so the categories Food and Car Fuel give
        ' "cat=Food,Car_Fuel".
        For intCntr = 0 To strCatArray.Count - 1
            If intCntr <= 1 And strCatArray(intCntr) IsNot Nothing Then
                strURL = strURL & strCatArray(intCntr).Replace(" ", "_")
            ElseIf strCatArray(intCntr) IsNot Nothing Then
                strURL = strURL & "," & strCatArray(intCntr).Replace(" ", "_")
            End If
        Next

        ' These start empty, so they hold a value even when there is no SavingsAccounts.txt.
        strInstitution = ""
        strStartDate = ""
        strLastDeposit = ""

        If System.IO.File.Exists(CommonDirectory & "\SavingsAccounts.txt") = True Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)
            Do While Not EOF(1)
                Input(1, strInstitution)
                Input(1, strStartDate)
                Input(1, sinDepAmt)
                Input(1, sinSavBalance)
                Input(1, strLastDeposit)
                ' Only the institution name of each savings fund is used, added after the
                ' categories so it can be picked like a category from the mobile link; the other
                ' four fields are read to get past them.
                strURL = strURL & "," & strInstitution.Replace(" ", "_")
            Loop
            FileClose(1)
        End If

        ' This is the same PIN that names the server file read by ImportMobileTransactions.
        strIDPin = "idpin=" & My.Settings.strUserPin
        strLink = "http://www.sample-host.example/AddTransaction.php?" & strIDPin & "&" & strURL

        'Available Balance
        strBody = strBody & "</tr>" & vbCrLf & "</table>"
        ' sinAvailBalance is a shared value set outside this method; 1234.5 shows as "$ 1,234.50".
        strBody = strBody & vbCrLf & "<br>Available Balance: " & Format(sinAvailBalance, "$ ###,##0.00") & "<br>"

        'Add text to Body explaining the mobile link
        strBody = strBody & vbCrLf & "<br>To Add a Transaction remotely through your mobile device browser, follow the link below.<br>" & vbCrLf

        'Add text to Body with URL hyperlink
        strBody = strBody & "<a rel='nofollow' href='" & strLink & "' target='blank'>" & "MoneyPlan Mobile Logger</a><br>" & vbCrLf

        'Add text to body stating PIN
        strBody = strBody & "<br>Your MoneyPlan User <b>PIN is " & My.Settings.strUserPin & "<b/>"

        ' An empty list prompts once. If the answer is empty too, the handler returns and nothing
        ' is sent, though strBody has already been rebuilt.
        If My.Settings.strEmailList = "" Then
            'Change the email
            My.Settings.strEmailList = InputBox("Type each email separated by a space.", "Email List", My.Settings.strEmailList, -1, -1)
            If My.Settings.strEmailList = "" Then
                Exit Sub
            End If
        End If

        ' EmailThread is a shared field. The handler returns as soon as the thread starts, so the
        ' form stays responsive while the mail is sent.
        EmailThread = New Threading.Thread(AddressOf SendEmailQuickCard)
        EmailThread.Start()
    End Sub



    Private Sub SendEmailQuickCard()
        Dim ToAddress As String = My.Settings.strEmailList
        Dim strArray() As String
        Dim intCntr As Int32

        'break the email addresses into an array so they can be added to the email
        strArray = ToAddress.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)

        'Declare email objects
        Dim message As New MailMessage()
        message.Subject = "Budget Quick Reference"

        'Add the To emails to the email object
        Try
            For intCntr = 0 To strArray.Count - 1
                ' An address that MailAddress cannot parse throws here, and the whole send is
                ' dropped with that error shown.
                message.To.Add(strArray(intCntr))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Email Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        message.From = New MailAddress("noreply@sample-host.example")
        ' HTML has to be on for the table, bold text and link in strBody to show as intended.
        message.IsBodyHtml = True

        message.Body = strBody
        ' These are the same server settings as in frmBugReport.
        Dim client As New SmtpClient("smtp.gmail.com")
        client.EnableSsl = True
        client.Credentials = New NetworkCredential("<SMTP_USER>", "<SMTP_PASSWORD>")
        client.Port = "587"
        ' An error is shown once and the mail is not tried again.
        Try
            client.Send(message)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub EmailListToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EmailListToolStripMenuItem.Click
        'Change the email
        My.Settings.strEmailList = InputBox("Type each email separated by a space.", "Email List", My.Settings.strEmailList, -1, -1)
    End Sub
#End Region

    'FUNCTIONS TO PRINT BUDGET
#Region "Print Budget"
    ''' <summary>
    ''' intInternalPrinterSetting picks the print path: 0 prints through PrintDocument with
    ''' intPrintWhat set to 3, and any other value prints frmBudget itself through PrintForm1 after
    ''' reshaping it for paper. Cancelling the print dialog prints nothing, but frmBudget has
    ''' already been shown.
    ''' </summary>
    Private Sub PrintBudgetToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PrintBudgetToolStripMenuItem.Click
        Dim sinOldFxgExpBudHt As Single, sinOldFxgIncBudHt As Single
        Dim returnValue As System.Windows.Forms.DialogResult

        If My.Settings.intInternalPrinterSetting = 0 Then
            'Open dialog to give user option of printer
            Try
                frmBudget.Show()
                returnValue = PrintDialog.ShowDialog()
                If (returnValue = System.Windows.Forms.DialogResult.OK) Then
                    PrintDocument.PrinterSettings.PrinterName = PrintDialog.PrinterSettings.PrinterName
                    PrintDocument.PrinterSettings.Copies = PrintDialog.PrinterSettings.Copies
                    PrintDocument.DefaultPageSettings.Landscape = True
                    PrintDocument.DocumentName = "Budget Summary Sheet - " & Date.Today
                    intPrintWhat = 3
                    PrintDocument.Print()
                End If
            Catch ex As Exception
                MsgBox("Print failed", MsgBoxStyle.Critical, "Error")
            End Try
        Else
            Try
                frmBudget.Show()
                frmBudget.Focus()
                ' frmActiveForm is set to frmBudget before the dialog opens.
                frmActiveForm = frmBudget
                returnValue = PrintDialog.ShowDialog()

                If (returnValue = Windows.Forms.DialogResult.OK) Then
                    'Save old dimensions of expense budget and income budget
                    sinOldFxgExpBudHt = frmBudget.fxgExpBudget.Height
                    sinOldFxgIncBudHt = frmBudget.fxgIncome.Height

                    With frmBudget
                        ':::::::::::::::::::::: SETTING PRINTER SETTINGS INFORMATION
                        .PrintForm1.PrinterSettings.PrinterName = PrintDialog.PrinterSettings.PrinterName
                        .PrintForm1.PrinterSettings.Copies = PrintDialog.PrinterSettings.Copies
                        .PrintForm1.DocumentName = "Budget - " & ToolStripCmbBudgets.Text
                        .PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True


                        ':::::::::::::::::::::::: SETTING VISUAL INFORMATION TO MAKE EASY TO READ
                        .BackColor = Color.White
                        .fxgExpBudget.BackgroundColor = Color.White
                        .fxgIncome.BackgroundColor = Color.White
                        .fraSummary.BackColor = Color.White
                        .lblFundsInUse.BackColor = Color.White

                        'making buttons invisible
                        .cmdEditCategories.Visible = False
                        .cmdSave.Visible = False
                        .cmdSaveAs.Visible = False

                        'Set the height of the grids so all rows are visible
                        .fxgExpBudget.Height = (.fxgExpBudget.RowTemplate.Height * .fxgExpBudget.RowCount) + 30
                        .fxgIncome.Height = (.fxgIncome.RowTemplate.Height * .fxgIncome.RowCount) + 30
                        .fraSummary.Top = .fxgIncome.Top + .fxgIncome.Height + 4
                        .chtPie.Top = .fraSummary.Top + .fraSummary.Height + 6
                        .AutoSize = False

                        'Refresh the form so that it is fully up to date
                        frmBudget.Refresh()
                    End With

                    ':::::::::::::::::::::::::::::::::::: SET PRINT MARGINS

                    Dim printingMargins As New Printing.Margins(30, 30, 30, 30)
                    ' Margins are in hundredths of an inch, so 30 on each side is 0.3 inch.
                    frmBudget.PrintForm1.PrinterSettings.DefaultPageSettings.Margins = printingMargins

                    ':::::::::::::::::::::::::::::::::::::::PRINT
                    'a failed print still sets the form back below
                    Try
                        ' The inner Try lets a failed print still reach the restore step below.
                        frmBudget.PrintForm1.Print(frmBudget, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
                    Catch ex As Exception
                        MsgBox("Print failed", MsgBoxStyle.Critical, "Error")
                    End Try

                    ' This restores exactly the buttons, saved heights, positions, AutoSize and
                    ' pale background that were changed before Print.
                    With frmBudget
                        ':::::::::::::::::::::::::::::::::::::SET FORM BACK TO NORMAL STATE
                        .cmdEditCategories.Visible = True
                        .cmdSave.Visible = True
                        .cmdSaveAs.Visible = True

                        'Return the form to its normal state
                        .fxgExpBudget.Height = sinOldFxgExpBudHt
                        .fxgIncome.Height = sinOldFxgIncBudHt
                        .fraSummary.Top = .fxgIncome.Top + .fxgIncome.Height + 4
                        .chtPie.Top = .fraSummary.Top + .fraSummary.Height + 6
                        .AutoSize = True
                        .BackColor = Color.FromArgb(255, 255, 225)
                        .fxgExpBudget.BackgroundColor = Color.FromArgb(255, 255, 225)
                        .fxgIncome.BackgroundColor = Color.FromArgb(255, 255, 225)
                        .fraSummary.BackColor = Color.FromArgb(255, 255, 225)
                        .lblFundsInUse.BackColor = Color.FromArgb(255, 255, 225)
                    End With
                End If
            Catch ex As Exception
                MsgBox("Print failed", MsgBoxStyle.Critical, "Error")
            End Try
        End If
    End Sub
#End Region

    'BUDGET TOOLS
#Region "Budget Tools"
    'Delete the current active budget
    Private Sub DeleteBudgetToolStripMenuItem_Click(ByVal sender As Object, e As System.EventArgs) Handles DeleteBudgetToolStripMenuItem.Click
        Dim intResult As Int32, strReadStr As String = ""

        ' The name comes from the budget selected in the toolbar, and the same text names the
        ' three files removed below.
        intResult = MsgBox("Are you sure you want to delete this budget? (" & ToolStripCmbBudgets.Text & ")  This cannot be undone.", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Delete Budget")
        If intResult = MsgBoxResult.Ok Then
            'delete the budget but have to wait to update the budget until the user has closed the current screen
            booBudgetChangesMade = False
            If System.IO.File.Exists(CommonDirectory & "\" & ToolStripCmbBudgets.Text & "_Bud.txt") Then Kill(CommonDirectory & "\" & ToolStripCmbBudgets.Text & "_Bud.txt")
            If System.IO.File.Exists(CommonDirectory & "\" & ToolStripCmbBudgets.Text & "_Cat.txt") Then Kill(CommonDirectory & "\" & ToolStripCmbBudgets.Text & "_Cat.txt")
            If System.IO.File.Exists(CommonDirectory & "\" & ToolStripCmbBudgets.Text & "_Inc.txt") Then Kill(CommonDirectory & "\" & ToolStripCmbBudgets.Text & "_Inc.txt")

            'update the budget text file
            If System.IO.File.Exists(CommonDirectory & "\BudgetFileRegistry.txt") Then
                ' The registry is copied entry by entry into a buffer file, leaving out the
                ' deleted name. The original is then deleted and the buffer renamed in its place.
                ' Write quotes each name so that Input can read it back.
                FileClose(1, 2)
                FileOpen(1, CommonDirectory & "\BudgetFileRegistry.txt", OpenMode.Input)
                FileOpen(2, CommonDirectory & "\BudgetFileRegistry - Buf.txt", OpenMode.Append)
                Do While Not EOF(1)
                    Input(1, strReadStr)
                    If strReadStr <> ToolStripCmbBudgets.Text Then
                        Write(2, strReadStr)
                    End If

                Loop
                FileClose(1, 2)
                Kill(CommonDirectory & "\BudgetFileRegistry.txt")
                My.Computer.FileSystem.RenameFile(CommonDirectory & "\BudgetFileRegistry - Buf.txt", "BudgetFileRegistry.txt")
            End If
            ' After the entry is removed the first remaining budget is selected; with none left,
            ' the budget in use becomes empty.
            ToolStripCmbBudgets.Items.RemoveAt(ToolStripCmbBudgets.SelectedIndex)
            If ToolStripCmbBudgets.Items.Count > 0 Then
                ToolStripCmbBudgets.SelectedIndex = 0
                strRealBudgetInUse = ToolStripCmbBudgets.Text
            Else
                strRealBudgetInUse = ""
            End If
            ' The choice is saved at once instead of waiting for the main window to close.
            My.Settings.BudgetInUse = strRealBudgetInUse

            'The Transaction categories need to be updated so they are in sync with the active budget categories
            Call UpdateTransactions()


            ' Closing and then showing the default frmBudget opens it afresh for the budget now
            ' selected.
            frmBudget.Close()
            frmBudget.Show()
        End If
    End Sub

    'Calls the module to handle the excel implementation
    Private Sub ExportBudgetToExcelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExportBudgetToExcelToolStripMenuItem.Click
        Call ExcelHandlers()
    End Sub

    'Have option to email daily the budget report which shows the amount left by category - checked box so doesn't need functionality
    Private Sub EmailBudgetReportDailyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EmailBudgetReportDailyToolStripMenuItem.Click
        ' The setting and the menu tick are flipped together so they always agree.
        If My.Settings.booEmailDaily = True Then
            My.Settings.booEmailDaily = False
            EmailBudgetReportDailyToolStripMenuItem.Checked = False
        Else
            My.Settings.booEmailDaily = True
            EmailBudgetReportDailyToolStripMenuItem.Checked = True
        End If
    End Sub
#End Region

    Private Sub WhatsMyPinToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WhatsMyPinToolStripMenuItem.Click
        Dim result As MsgBoxResult
        Dim strNewPin As String
        result = MsgBox("Your current PIN is: " & vbCrLf & vbCrLf & My.Settings.strUserPin _
                        & vbCrLf & vbCrLf & "Would you like to change your PIN?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "MoneyPlan PIN")
        If result = MsgBoxResult.Yes Then
            strNewPin = My.Settings.strUserPin
            strNewPin = InputBox("Enter your new PIN.  It should contain both letters and numbers and be something that no one else will have.", "New PIN", strNewPin, -1, -1)
            ' An empty answer, including Cancel, keeps the old PIN. A new PIN changes both the
            ' server file name ImportMobileTransactions looks for and the idpin in later quick
            ' cards, while cards already mailed still carry the old one.
            If strNewPin <> "" Then
                My.Settings.strUserPin = strNewPin
            End If
        End If
    End Sub
End Class
