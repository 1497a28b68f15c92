Imports System.IO
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub ShowTipsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowTipsToolStripMenuItem.Click

        If My.Settings.booShowTips = True Then
            My.Settings.booShowTips = False
            ShowTipsToolStripMenuItem.Checked = False
            frmBudget.ToolTip.Active = False
            frmTransactions.ToolTip.Active = False
        Else
            My.Settings.booShowTips = True
            ShowTipsToolStripMenuItem.Checked = True
            frmBudget.ToolTip.Active = True
            frmTransactions.ToolTip.Active = True
        End If

    End Sub
    Private Sub GenerateMobileTransactionLinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateMobileTransactionLinkToolStripMenuItem.Click
        ' The array starts with one empty slot, and every category read from the file is added
        ' after it.
        Dim strCats(0) As String
        Dim strCat As String
        Dim strAcc As String = ""
        Dim strStartDate As String = ""
        Dim strURL As String
        Dim strPin As String
        Dim sngDepAmt As Single, sngSavBalance As Single

        FileClose(1)

        ' With no category file, strCats keeps only its empty slot, so the link lists savings
        ' account names alone.
        If System.IO.File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt") = True Then
            FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default)

            While Not EOF(1)
                ' The array grows by one before each read, so slot 0 is always Nothing and the
                ' categories start at index 1. For example, a file holding "Food" and "Rent" gives
                ' {Nothing, "Food", "Rent"}.
                ReDim Preserve strCats(strCats.Length)
                Input(1, strCats(strCats.Length - 1))
            End While

            FileClose(1)
        End If

        'Put catagories into string for easy parsing
        strCat = "cat="
        For imCat As Integer = 0 To strCats.Count - 1
            ' Slot 0 is always Nothing, so index 1 holds the first real category and is written
            ' without a leading comma; each later one gets a comma. Spaces become underscores, so
            ' {Nothing, "Food", "Car Loan"} gives "cat=Food,Car_Loan".
            If imCat <= 1 And Not strCats(imCat) Is Nothing Then
                strCat = strCat & strCats(imCat).Replace(" ", "_")
            ElseIf strCats(imCat) IsNot Nothing Then
                strCat = strCat & "," & strCats(imCat).Replace(" ", "_")
            End If
        Next

        'Add savings accounts
        If System.IO.File.Exists(CommonDirectory & "\" & "SavingsAccounts.txt") = True Then
            Dim strLastDeposit As String = ""

            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & "SavingsAccounts.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default)
            ' Each savings record is five fields read in this order. Only the account name goes
            ' into the link, but all five must be read to keep the next record aligned.
            While Not EOF(1)
                Input(1, strAcc)
                Input(1, strStartDate)
                Input(1, sngDepAmt)
                Input(1, sngSavBalance)
                Input(1, strLastDeposit)

                strCat = strCat & "," & strAcc.Replace(" ", "_")
            End While
            FileClose(1)
        End If

        'String for user's pin
        strPin = "idpin=" & My.Settings.strUserPin

        'Generate web address
        strURL = "http://www.downloads.example/AddTransaction.php?" & strPin & "&" & strCat

        'Copy unique link to clipboard so it can be pasted
        Clipboard.SetText(strURL)
        ' The InputBox shows the URL in an editable box so it can be copied again; whatever it
        ' returns is ignored.
        InputBox("This link has been copied to your clipboard.  Save it to your smartphone's favourites.  This is your unique link to the Mobile Transacter Logger containing a list of your current budget's categories.", "Mobile Logger Unique URL", strURL)

    End Sub
    Private Sub lblRefresh_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRefresh.MouseEnter
        lblRefresh.BackColor = Color.Turquoise
    End Sub
    Private Sub lblRefresh_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRefresh.MouseLeave
        lblRefresh.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' The four flags are cleared along with the list before CompileNotifications runs again.
    ''' </summary>
    Private Sub lblRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRefresh.Click
        lstNotifications.Items.Clear()
        booDepositsMade = False
        booFailedDeposits = False
        booMobileSynced = False
        booBillsAutoPaid = False


        CompileNotifications()
    End Sub
    ''' <summary>
    ''' Runs on a separate thread started by the form's load or by the menu item, so every message
    ''' box and control change goes through Invoke or BeginInvoke.
    ''' </summary>
    Private Sub CheckForUpdatesThread()
        Dim strMoneyPlanPath As String = System.Windows.Forms.Application.StartupPath
        Dim strVersionCur As String = Application.ProductVersion 'Reads version number from settings under project properties
        Dim strLine As String = ""
        strVersionCur = strVersionCur.Replace(".", "")

        DLFTP(False, CommonDirectory & "\VersionNumber.txt", "VersionNumber.txt", "ftpuser", "<ftp-password>", "ftp://ftpuser@ftp.downloads.example/public_html/")
        'A failed download has shown its message and left no file to read
        If File.Exists(CommonDirectory & "\VersionNumber.txt") Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\VersionNumber.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default)
            Input(1, strLine)
            FileClose(1)
        End If

        ' If no version file was read, strLine stays "" and Val gives 0. Then neither branch runs
        ' and only the closing BeginInvoke clears the status message.
        If Val(strLine) > Val(strVersionCur) Then
            ' Invoke shows the question on the UI thread and blocks this thread until the user
            ' answers.
            If Invoke(New Func(Of DialogResult)(Function() MessageBox.Show("You have an old version of MoneyPlan, would you like to download the update?", "MoneyPlan", MessageBoxButtons.YesNo, MessageBoxIcon.Question))) = DialogResult.Yes Then

                FileClose(1)
                ' The current startup path is written to MoneyPlanPath.txt before the new files
                ' are downloaded.
                FileOpen(1, CommonDirectory & "\MoneyPlanPath.txt", OpenMode.Output, OpenAccess.Default, OpenShare.Default)
                Write(1, strMoneyPlanPath)
                FileClose(1)

                DLFTP(False, CommonDirectory & "\MoneyPlanNewVersion.exe", "MoneyPlanLatestVersion.exe", "ftpuser", "<ftp-password>", "ftp://ftpuser@ftp.downloads.example/public_html/")
                ' Any existing updater is deleted first so the new download lands at the same
                ' path.
                If File.Exists(strMoneyPlanPath & "\MoneyPlanUpdator.exe") = True Then
                    Kill(strMoneyPlanPath & "\MoneyPlanUpdator.exe")
                End If
                ' Copy MoneyPlanUpdator to MoneyPlan folder, rename it "MoneyPlanUpdator.exe"
                DLFTP(False, strMoneyPlanPath & "\" & "MoneyPlanUpdator.exe", "MoneyPlanUpdator.exe", "ftpuser", "<ftp-password>", "ftp://ftpuser@ftp.downloads.example/public_html/")
                'Launch MoneyPlanUpdator.exe and end this app
                If Invoke(New Func(Of DialogResult)(Function() MessageBox.Show("MoneyPlan needs to close to complete the update.  Continue?", "MoneyPlan", MessageBoxButtons.OKCancel, MessageBoxIcon.Question))) = DialogResult.OK Then

                    ' Shell does not wait for the updater. Close then runs on the UI thread, and
                    ' Exit Sub skips the closing BeginInvoke.
                    Shell(strMoneyPlanPath & "\" & "MoneyPlanUpdator.exe", AppWinStyle.MinimizedFocus, False)
                    Invoke(New Action(AddressOf Me.Close))
                    Exit Sub
                End If
            End If
        ElseIf strLine <> "" Then
            ' The version file is deleted only in this branch; in the update branch it stays in
            ' place.
            Kill(CommonDirectory & "\VersionNumber.txt")
            Invoke(New Action(Sub()
                                  toolStatusMsg.Visible = False
                                  timStatusBlinker.Enabled = False
                                  MessageBox.Show("Finished checking for updates... You have the latest version.", "MoneyPlan", MessageBoxButtons.OK, MessageBoxIcon.Information)
                              End Sub))
        End If

        ' BeginInvoke queues the change without waiting, and it runs on every path except the one
        ' that closes the form.
        BeginInvoke(New Action(Sub()
                                   timStatusBlinker.Enabled = False
                                   toolStatusMsg.Visible = False
                               End Sub))


    End Sub
    ''' <summary>
    ''' Unlike startup, only the update check is started here; the registration upload is not.
    ''' </summary>
    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        toolStatusMsg.Text = "Checking for updates..."
        toolStatusMsg.Visible = True
        timStatusBlinker.Enabled = True
        Try
            FTPThread = New System.Threading.Thread(AddressOf Me.CheckForUpdatesThread)
            FTPThread.Start()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Each tick flips the status message's visibility, and booBlink holds the current phase.
    ''' </summary>
    Private Sub timStatusBlinker_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timStatusBlinker.Tick
        If Not booBlink = True Then
            booBlink = True
            toolStatusMsg.Visible = True
        Else
            booBlink = False
            toolStatusMsg.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Writes the machine name to a file named from the current date and time, uploads it, then
    ''' deletes the local copy; any exception is swallowed.
    ''' </summary>
    Private Sub UploadFTPRegisterFile()
        Dim strTxt As String
        Try
            ' The fields are not zero-padded, so hour 9 and minute 5 give "95".
            strTxt = "User_" & Today.Year & Today.Month & Today.Day & "_" & TimeOfDay.Hour & TimeOfDay.Minute & ".txt"

            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & strTxt, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
            Write(1, Environment.MachineName)
            FileClose(1)

            ' The upload shows no progress UI and uses a timeout of 100000 milliseconds.
            My.Computer.Network.UploadFile(CommonDirectory & "\" & strTxt, "ftp://ftpuser@ftp.downloads.example/public_html/softwareaccess/registrations/" & strTxt, "ftpuser", "<ftp-password>", False, 100000)
            Kill(CommonDirectory & "\" & strTxt)
        Catch
        End Try
    End Sub
    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        frmGetStarted.Show()
    End Sub
    Private Sub BackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker.DoWork
        ImportMobileTransactions()
    End Sub
    ''' <summary>
    ''' A BackgroundWorker raises RunWorkerCompleted on the UI thread when it is started from that
    ''' thread, so UpdateTransactions runs after the import has finished.
    ''' </summary>
    Private Sub BackgroundWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker.RunWorkerCompleted
        UpdateTransactions()
    End Sub
    Private Sub lblCloseNotif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCloseNotif.Click
        conNotifications.Visible = False
        ' The panel goes back to the collapsed height of 10, matching statBottomBar_Click; Top is
        ' reset there on the next opening.
        conNotifications.Height = 10
    End Sub
    Private Sub lblCloseNotif_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCloseNotif.MouseEnter
        lblCloseNotif.BackColor = Color.Red
    End Sub
    Private Sub lblCloseNotif_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCloseNotif.MouseLeave
        lblCloseNotif.BackColor = Color.Salmon
    End Sub
    Private Sub MakeASuggestionReportABugToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeASuggestionReportABugToolStripMenuItem.Click
        ' Closing the default instance before Show makes the form open again in its starting
        ' state.
        frmBugReport.Close()
        frmBugReport.Show()
    End Sub
    Private Sub NewBudgetUsingWizardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBudgetUsingWizardToolStripMenuItem.Click
        ' This reuses the plain new-budget handler. If the user cancels the name prompt, that
        ' handler returns early and the assistant is still shown.
        NewBudgetToolStripMenuItem_Click(sender, e)
        frmBudgetAssistant.Close()
        frmBudgetAssistant.Show()
    End Sub

End Class
