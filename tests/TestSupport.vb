Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Shared by every test: runs each test body on one UI thread (the forms' default instances live
''' there), gives each test a fresh data folder and settings, starts the main window as the program
''' does, and answers the message boxes and input boxes that a job opens.
''' </summary>
Public Module TestSupport

    Private ReadOnly queWork As New BlockingCollection(Of Action)
    Private thrUI As Thread
    Private ReadOnly queAnswers As New Queue(Of String)
    Private WithEvents timAnswer As System.Windows.Forms.Timer

    ''' <summary>The program's own default instances of its forms, and its settings.</summary>
    Friend ReadOnly Property Forms As MoneyPlanPro.My.MyProject.MyForms
        Get
            Return MoneyPlanPro.My.MyProject.Forms
        End Get
    End Property
    Friend ReadOnly Property Settings As MoneyPlanPro.My.MySettings
        Get
            Return MoneyPlanPro.My.MySettings.Default
        End Get
    End Property

    ''' <summary>The text of every dialog answered since the test began.</summary>
    Public lstDialogs As New List(Of String)

    ''' <summary>Runs a test body on the UI thread and rethrows what it threw.</summary>
    Public Sub OnUi(ByVal actBody As Action)
        SyncLock queWork
            If thrUI Is Nothing Then
                thrUI = New Thread(Sub()
                                       For Each actWork In queWork.GetConsumingEnumerable()
                                           actWork()
                                       Next
                                   End Sub)
                thrUI.SetApartmentState(ApartmentState.STA)
                thrUI.IsBackground = True
                thrUI.Start()
            End If
        End SyncLock
        Dim exThrown As Exception = Nothing
        Dim evtDone As New ManualResetEvent(False)
        queWork.Add(Sub()
                        Try
                            actBody()
                        Catch ex As Exception
                            exThrown = ex
                        Finally
                            evtDone.Set()
                        End Try
                    End Sub)
        evtDone.WaitOne()
        If exThrown IsNot Nothing Then Throw New Exception(exThrown.GetType.Name & ": " & exThrown.Message, exThrown)
    End Sub

    ''' <summary>Closes every window, resets the settings and points CommonDirectory at a new folder.</summary>
    Public Function NewDataFolder() As String
        For Each frmOpen As Form In Application.OpenForms.Cast(Of Form).ToList()
            frmOpen.Dispose()
        Next
        'the closed windows' fonts are finalized here, while this thread waits: libgdiplus frees them
        'through fontconfig, which is not safe beside the next test's drawing on this thread
        GC.Collect() : GC.WaitForPendingFinalizers()
        FileClose()
        'the notices a fresh start has none of
        booMobileSynced = False : booDepositsMade = False : booFailedDeposits = False : booBillsAutoPaid = False
        Settings.Reset()
        Settings.booFirstTimeOpen = False
        queAnswers.Clear()
        lstDialogs.Clear()
        CommonDirectory = Path.Combine(Path.GetTempPath(), "MoneyPlanTest_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(CommonDirectory)
        If timAnswer Is Nothing Then
            timAnswer = New System.Windows.Forms.Timer With {.Interval = 50}
            timAnswer.Start()
        End If
        Return CommonDirectory
    End Function

    ''' <summary>Starts the main window as the program's start does (its Load runs).</summary>
    Public Sub StartMain()
        Forms.frmMain.Show()
        Pump()
    End Sub

    ''' <summary>
    ''' Queues answers for the next dialogs, in order: a button's text ("OK", "Yes", "No", "Cancel")
    ''' for a message box, "=text" for an input box (Nothing cancels it). A dialog with no answer
    ''' queued gets its first button.
    ''' </summary>
    Public Sub Answer(ByVal ParamArray strAnswers() As String)
        For Each strAnswer In strAnswers
            queAnswers.Enqueue(strAnswer)
        Next
    End Sub

    ''' <summary>Lets queued messages, timers and layouts run.</summary>
    Public Sub Pump(Optional ByVal intTimes As Integer = 5)
        For i = 1 To intTimes
            Application.DoEvents()
            Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>The data file's lines, or none.</summary>
    Public Function DataLines(ByVal strFile As String) As String()
        Dim strPath = Path.Combine(CommonDirectory, strFile)
        If Not File.Exists(strPath) Then Return New String() {}
        Return File.ReadAllLines(strPath).Where(Function(l) l.Trim <> "").ToArray()
    End Function

    Private Sub timAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timAnswer.Tick
        For Each frmDialog As Form In Application.OpenForms.Cast(Of Form).ToList()
            If frmDialog.GetType.Assembly Is GetType(MoneyPlanPro.frmMain).Assembly OrElse Not frmDialog.Modal Then Continue For
            Dim fldText = frmDialog.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            Dim strText = If(fldText IsNot Nothing, CStr(fldText.GetValue(frmDialog)),
                             String.Join(" ", frmDialog.Controls.OfType(Of Label).Select(Function(l) l.Text)))
            lstDialogs.Add(strText)
            Dim strAnswer As String = If(queAnswers.Count > 0, queAnswers.Dequeue(), Nothing)
            Dim cmdButtons = frmDialog.Controls.OfType(Of Button).ToList()
            Dim txtInput = frmDialog.Controls.OfType(Of TextBox).FirstOrDefault()
            If txtInput IsNot Nothing Then
                If strAnswer IsNot Nothing AndAlso strAnswer.StartsWith("=") Then
                    txtInput.Text = strAnswer.Substring(1)
                    cmdButtons.First(Function(b) b.Text = "OK").PerformClick()
                Else
                    cmdButtons.First(Function(b) b.Text = "Cancel").PerformClick()
                End If
            ElseIf strAnswer Is Nothing Then
                cmdButtons.OrderBy(Function(b) b.TabIndex).First().PerformClick()
            Else
                cmdButtons.First(Function(b) b.Text.Replace("&", "") = strAnswer).PerformClick()
            End If
        Next
    End Sub
End Module
