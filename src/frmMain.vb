Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control and component below is declared WithEvents, so any method with a Handles clause
    ''' on one of these fields receives its events, and assigning a different object to the field
    ''' moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers may touch controls
    ''' directly but block the form while they run.
    ''' </summary>
    Friend WithEvents timCheckSavingsDeposits As System.Windows.Forms.Timer
    Friend WithEvents timAnimateNotifications As System.Windows.Forms.Timer
    Friend WithEvents statBottomBar As System.Windows.Forms.StatusStrip
    Friend WithEvents toolStatNotifications As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents toolBalance As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents toolSum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SideBar As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripCmbBudgets As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents toobuttonAddTran As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolbuttonBudget As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolbuttonTransactions As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolbuttonBills As System.Windows.Forms.ToolStripButton
    Friend WithEvents toobuttonReports As System.Windows.Forms.ToolStripButton
    Friend WithEvents conNotifications As System.Windows.Forms.Panel
    Friend WithEvents lstNotifications As System.Windows.Forms.ListBox
    Friend WithEvents lblNotifications As System.Windows.Forms.Label
    Friend WithEvents EmailBudgetQuickCardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteBudgetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents timSlideIn As System.Windows.Forms.Timer
    Friend WithEvents ExportBudgetToExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailBudgetReportDailyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DownloadMobileTransactionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WhatsMyPinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowTipsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolSurplus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GenerateMobileTransactionLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblRefresh As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStatusMsg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents timStatusBlinker As System.Windows.Forms.Timer
    ''' <summary>
    ''' BackgroundWorker runs DoWork on a pool thread, where controls must not be touched;
    ''' ProgressChanged and RunWorkerCompleted come back on the UI thread when RunWorkerAsync was
    ''' called from it.
    ''' </summary>
    Friend WithEvents BackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblCloseNotif As System.Windows.Forms.Label
    Friend WithEvents MakeASuggestionReportABugToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NewBudgetUsingWizardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    'Declarations for Web link variables and other data used by this form
    Dim strService As String
    ''' <summary>
    ''' These strings start as Nothing rather than empty until assigned, so readers should allow for
    ''' Nothing.
    ''' </summary>
    Dim strCompany As String
    Dim strAccountNum As String
    Dim strWeblink As String
    Dim strTelephone As String
    Dim strMethodPayment As String
    Dim strBudgetName As String

    ' Declarations for Animating the Notifications
    Dim intAnimateCnt As Integer
    ''' <summary>
    ''' A Date field starts at its minimum value, 1 January of year 1, until first set.
    ''' </summary>
    Dim datDateTimeLastTimerFire As Date
    ''' <summary>
    ''' False is already the Boolean default; the initializer only makes the starting state
    ''' explicit.
    ''' </summary>
    Dim booBlink As Boolean = False

    'Declarations for animating the notification panel in

    Dim intFormScrollCnt As Integer = 2

    'Declaration for what to print
    Dim intPrintWhat As Integer

    'Declarations for email printing
    Dim strBody As String

    'Thread declaration for emailing
    Dim EmailThread As System.Threading.Thread

    'Thread declaration for FTP
    Dim FTPThread As System.Threading.Thread

    ''' <summary>
    ''' Each Thread field holds one reference, so storing a new thread in it drops the reference to
    ''' any earlier one, which keeps running on its own.
    ''' </summary>
    Dim FTPRegisterThread As System.Threading.Thread

    ''' <summary>
    ''' InitializeComponent creates and wires the controls above; every WithEvents field is Nothing
    ''' until it returns, so setup touching controls must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base class release the window handle and child controls even if
        ' disposing the container throws.
        Try
            ' disposing is False when called from the finalizer, where other managed objects may
            ' already be finalized, so the container is disposed only on an explicit Dispose; the
            ' Nothing check skips a container that was never created.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component registered with it.
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
