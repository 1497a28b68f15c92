Imports System.Net
Imports System.Text.RegularExpressions

''' <summary>E1-E4 and M10's sending, against the stand-ins that stubs/start.sh starts.</summary>
Public Class NetworkTests

    ''' <summary>
    ''' A remote folder that holds one mobile-transaction file per PIN; the tests upload to it, list
    ''' it and download from it.
    ''' </summary>
    Private Const strMobileDir As String = "ftp://ftp.sample-host.example/public_html/mobile_transactions/"
    ''' <summary>
    ''' The HTTP API of the mail-catching server, used to list delivered messages and fetch their
    ''' HTML or plain text.
    ''' </summary>
    Private Const strSmtpApi As String = "http://127.0.0.1:5087/api/messages"

    ''' <summary>
    ''' A random PIN gives a file name of its own for each run, since the remote folder is shared.
    ''' </summary>
    <Fact>
    Public Sub SyncAppendsMobileTransactionsThenFindsNone()
        OnUi(Sub()
                 NewDataFolder()
                 Settings.strUserPin = "T" & Guid.NewGuid().ToString("N").Substring(0, 8)
                 Dim strFile = "mobiletransactions " & LCase(Settings.strUserPin) & " .txt"
                 Dim strDay = Format(Today, "yyyy-MM-dd")
                 ' Records are split by "#" and fields by commas. The second description itself
                 ' contains a comma and its amount carries "$". The stored line checked below
                 ' shows the description kept whole and the amount stored as 80, with id 2.
                 Ftp(strMobileDir & strFile, WebRequestMethods.Ftp.UploadFile, "1," & strDay & ",Coffee,4.50,Food#2," & strDay & ",Bus pass, monthly,$80,Transportation#")
                 StartMain()
                 Forms.frmMain.DownloadMobileTransactionsToolStripMenuItem.PerformClick()
                 WaitFor(Function() Forms.frmMain.lstNotifications.Items.Contains("Successfully synced 2 mobile transactions."))
                 Assert.Equal("""" & Format(Today, "dd-MMM-yy") & """,""Transportation"",""Bus pass, monthly"",80,0,2", DataLines("Transactions.txt")(1))
                 ' After a successful sync the file is gone from the server, so a second sync
                 ' finds nothing and adds no lines.
                 Assert.DoesNotContain(strFile, Ftp(strMobileDir, WebRequestMethods.Ftp.ListDirectory))
                 Forms.frmMain.DownloadMobileTransactionsToolStripMenuItem.PerformClick()
                 WaitFor(Function() Forms.frmMain.lstNotifications.Items.Contains("Sync complete, no mobile transactions found."))
                 Assert.Equal(2, DataLines("Transactions.txt").Length)
                 'a line that can't be read stays on the server for a later sync; the others are taken
                 Ftp(strMobileDir & strFile, WebRequestMethods.Ftp.UploadFile, "3," & strDay & ",Lunch,9.00,Food#4,someday,Snack,2.00,Food#")
                 Forms.frmMain.DownloadMobileTransactionsToolStripMenuItem.PerformClick()
                 WaitFor(Function() Forms.frmMain.lstNotifications.Items.Contains("Successfully synced 1 mobile transactions."))
                 Assert.Contains(lstDialogs, Function(s) s.Contains("Error during import"))
                 Assert.Equal(3, DataLines("Transactions.txt").Length)
                 ' The "someday" date fails to import, so only record 3 is taken and the server
                 ' file is rewritten to hold just the failed record.
                 Assert.Equal("4,someday,Snack,2.00,Food#", Ftp(strMobileDir & strFile, WebRequestMethods.Ftp.DownloadFile))
             End Sub)
    End Sub

    <Fact>
    Public Sub MobileLinkGoesToClipboardAndBox()
        OnUi(Sub()
                 NewHomeBudget()
                 StartMain()
                 Forms.frmMain.GenerateMobileTransactionLinkToolStripMenuItem.PerformClick()
                 ' The link carries the PIN and the categories in the order of Home_Cat.txt.
                 Assert.Equal("http://www.downloads.example/AddTransaction.php?idpin=" & Settings.strUserPin & "&cat=Housing,Food", Clipboard.GetText())
                 Assert.Contains(lstDialogs, Function(s) s.Contains("copied to your clipboard"))
             End Sub)
    End Sub

    <Fact>
    Public Sub QuickCardAsksForListAndReachesEachAddress()
        OnUi(Sub()
                 NewHomeBudget()
                 Dim strTag = Guid.NewGuid().ToString("N")
                 Dim strList = "a" & strTag & "@home.example b" & strTag & "@home.example"
                 StartMain()
                 ' The "=" answer supplies the address list; the tag in both addresses lets
                 ' MailIds find this run's messages among the others on the server.
                 Answer("=" & strList)
                 Forms.frmMain.EmailBudgetQuickCardToolStripMenuItem.PerformClick()
                 Assert.Equal(strList, Settings.strEmailList)
                 ' The card is checked for the Housing cell, Rent's 1200 and the PIN. The second
                 ' address is then searched for in the whole listing.
                 WaitFor(Function() MailIds(strTag).Count = 1)
                 Dim strHtml = New WebClient().DownloadString(strSmtpApi & "/" & MailIds(strTag)(0) & "/html")
                 Assert.Contains("<td>Housing</td>", strHtml)
                 Assert.Contains("$ 1200.00", strHtml)
                 Assert.Contains("PIN is " & Settings.strUserPin, strHtml)
                 Assert.Contains("b" & strTag & "@home.example", New WebClient().DownloadString(strSmtpApi & "?pageSize=500"))
             End Sub)
    End Sub

    ''' <summary>
    ''' The email list is set through its menu, and raising the timer sends the daily card once.
    ''' After disposing and restarting, another tick within 3 seconds must not send a second card,
    ''' so the day of sending has to survive a new start.
    ''' </summary>
    <Fact>
    Public Sub DailyQuickCardGoesOnceADayAcrossStarts()
        OnUi(Sub()
                 NewHomeBudget()
                 Dim strTag = Guid.NewGuid().ToString("N")
                 Settings.booEmailDaily = True
                 StartMain()
                 Answer("=d" & strTag & "@home.example")
                 Forms.frmMain.EmailListToolStripMenuItem.PerformClick()
                 TickDaily()
                 WaitFor(Function() MailIds(strTag).Count = 1)
                 Forms.frmMain.Dispose()
                 StartMain()
                 TickDaily()
                 Threading.Thread.Sleep(3000)
                 Assert.Single(MailIds(strTag))
             End Sub)
    End Sub

    <Fact>
    Public Sub CheckForUpdatesSaysLatestAndFirstStartUploadsRegistration()
        OnUi(Sub()
                 NewDataFolder()
                 Dim strDir = "ftp://ftp.downloads.example/public_html/softwareaccess/registrations/"
                 ' File names are made for this minute and the next because the upload may happen
                 ' after the clock rolls over.
                 Dim strNames = {Now, Now.AddMinutes(1)}.Select(Function(d) "User_" & d.Year & d.Month & d.Day & "_" & d.Hour & d.Minute & ".txt").ToList()
                 For Each strName In strNames
                     ' Any leftover file with either name is deleted first, so finding one
                     ' afterwards proves a new upload took place.
                     If Ftp(strDir, WebRequestMethods.Ftp.ListDirectory).Contains(strName) Then Ftp(strDir & strName, WebRequestMethods.Ftp.DeleteFile)
                 Next
                 Settings.booFirstTimeOpen = True
                 Answer("OK")
                 StartMain()
                 WaitFor(Function() lstDialogs.Any(Function(s) s.Contains("You have the latest version")))
                 ' Besides the upload, the local User_ files must be gone from the data folder
                 ' before the test goes on.
                 WaitFor(Function() strNames.Any(Function(n) Ftp(strDir, WebRequestMethods.Ftp.ListDirectory).Contains(n)) AndAlso Directory.GetFiles(CommonDirectory, "User_*").Length = 0)
                 lstDialogs.Clear()
                 Forms.frmMain.CheckForUpdatesToolStripMenuItem.PerformClick()
                 WaitFor(Function() lstDialogs.Any(Function(s) s.Contains("You have the latest version")))
                 ' A manual update check must again report the latest version and must not leave
                 ' the version file in the data folder.
                 Assert.False(File.Exists(Path.Combine(CommonDirectory, "VersionNumber.txt")))
             End Sub)
    End Sub

    <Fact>
    Public Sub FtpFileReturnsTheFilesText()
        OnUi(Sub()
                 NewDataFolder()
                 Dim strUrl = "ftp://ftp.downloads.example/public_html/VersionNumber.txt"
                 ' FtpFile must return exactly the text that a raw FTP download of the same file
                 ' returns.
                 Assert.Equal(Ftp(strUrl, WebRequestMethods.Ftp.DownloadFile), FtpFile(strUrl, "ftpuser", "<ftp-password>"))
             End Sub)
    End Sub

    <Fact>
    Public Sub BugReportRefusesEmptyTextAndArrives()
        OnUi(Sub()
                 NewDataFolder()
                 StartMain()
                 Forms.frmMain.MakeASuggestionReportABugToolStripMenuItem.PerformClick()
                 ' Sending with no text must raise the prompt to type a suggestion.
                 Forms.frmBugReport.cmdSend.PerformClick()
                 Pump()
                 Assert.Contains(lstDialogs, Function(s) s.Contains("Please type your suggestion"))
                 Dim strTag = Guid.NewGuid().ToString("N")
                 Forms.frmBugReport.optBug.Checked = True
                 Forms.frmBugReport.txtReport.Text = "Report " & strTag
                 Forms.frmBugReport.cmdSend.PerformClick()
                 Assert.False(Forms.frmBugReport.Visible)
                 ' Only the ten newest messages from the program's sender are fetched, and each
                 ' plain-text body is searched for this run's tag.
                 WaitFor(Function() MailIds("noreply@sample-host.example").Take(10).Any(Function(i) New WebClient().DownloadString(strSmtpApi & "/" & i & "/plaintext").Contains(strTag)))
             End Sub)
    End Sub

    ''' <summary>A budget "Home" in use, with categories Housing and Food and one line each.</summary>
    Private Sub NewHomeBudget()
        NewDataFolder()
        File.WriteAllText(Path.Combine(CommonDirectory, "BudgetFileRegistry.txt"), """Home""" & vbCrLf)
        File.WriteAllText(Path.Combine(CommonDirectory, "Home_Cat.txt"), """Housing"",""Food""" & vbCrLf)
        ' Rent's 1200 is the amount the quick-card test expects to see in the mailed HTML.
        File.WriteAllText(Path.Combine(CommonDirectory, "Home_Bud.txt"), """Rent"",1200,#TRUE#,0,""Housing""" & vbCrLf & """Groceries"",400,#FALSE#,0,""Food""" & vbCrLf)
        File.WriteAllText(Path.Combine(CommonDirectory, "Home_Inc.txt"), "")
        Settings.BudgetInUse = "Home"
        ' A new PIN on every call keeps runs from sharing mobile files or mail text.
        Settings.strUserPin = "P" & Guid.NewGuid().ToString("N").Substring(0, 6)
    End Sub

    ''' <summary>Raises the main window's 10-minute timer, whose Tick the program joins.</summary>
    Private Sub TickDaily()
        ' The timer's protected OnTick is invoked through reflection, so its Tick handlers run at
        ' once on this thread instead of waiting for the interval.
        GetType(System.Windows.Forms.Timer).GetMethod("OnTick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Forms.frmMain.timCheckSavingsDeposits, {EventArgs.Empty})
    End Sub

    ''' <summary>Ids of the messages at the SMTP stand-in delivered to an address holding strTag, newest first.</summary>
    Private Function MailIds(ByVal strTag As String) As List(Of String)
        Dim strJson = New WebClient().DownloadString(strSmtpApi & "?pageSize=500")
        ' The pattern expects "deliveredTo" to be followed directly by "id" in the JSON and
        ' captures the id. The tag is escaped so that it matches literally. Only messages within
        ' the first 500 listed can be found.
        Return Regex.Matches(strJson, """deliveredTo"":""[^""]*" & Regex.Escape(strTag) & "[^""]*"",""id"":""([^""]+)""").Cast(Of Match).Select(Function(m) m.Groups(1).Value).ToList()
    End Function

    ''' <summary>One FTP request to a stand-in, as user ftpuser; returns the listing or "".</summary>
    Private Function Ftp(ByVal strUrl As String, ByVal strMethod As String, Optional ByVal strUpload As String = Nothing) As String
        Dim reqFtp = CType(WebRequest.Create(strUrl), FtpWebRequest)
        reqFtp.Method = strMethod
        ' The password is chosen by host, since the two FTP servers use different accounts.
        reqFtp.Credentials = New NetworkCredential("ftpuser", If(strUrl.Contains("sample-host"), "<FTP_PASSWORD>", "<ftp-password>"))
        If strUpload IsNot Nothing Then
            ' The request stream is closed before GetResponse so that the upload is complete when
            ' the response is read.
            Using stmUp = reqFtp.GetRequestStream()
                Dim bytUp = Text.Encoding.ASCII.GetBytes(strUpload)
                stmUp.Write(bytUp, 0, bytUp.Length)
            End Using
        End If
        ' Listings and downloads return their text; uploads and deletes return whatever body the
        ' server sends.
        Using resFtp = reqFtp.GetResponse(), rdrFtp As New StreamReader(resFtp.GetResponseStream())
            Return rdrFtp.ReadToEnd()
        End Using
    End Function

    ''' <summary>Pumps the UI thread until fncDone holds, 20 seconds at most.</summary>
    Private Sub WaitFor(ByVal fncDone As Func(Of Boolean))
        Dim datEnd = Now.AddSeconds(20)
        ' The condition is tested before each pump, so a condition that already holds returns at
        ' once; otherwise the assertion fails with "timed out" once 20 seconds have passed.
        Do Until fncDone()
            Assert.True(Now < datEnd, "timed out")
            Pump()
        Loop
    End Sub
End Class
