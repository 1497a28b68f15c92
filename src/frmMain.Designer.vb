Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnlockFullVersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewBudgetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenBudgetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveBudgetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveBudgetAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteBudgetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportBudgetTocsvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportBudgetToExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportTransactionsTocsvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportTransactionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.EmailBudgetQuickCardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintSummarySheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintBudgetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BudgetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavingsAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TransactionLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddTransactionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BillTrackingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssetManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinancialReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.NotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowAllNotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.NotepadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.DownloadMobileTransactionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerateMobileTransactionLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCloseTransWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedIncomeTransactionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEnableNotifications = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowSidebarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoPayBillsMarkedAsAutomaticWithdrawlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowCommentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowTipsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.EmailBudgetReportDailyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmailListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuBillsSoonMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBillsSoon1Day = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBillsSoon3Days = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBillsSoon7Days = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBillsSoon10Days = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBillsSoon14Days = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBillsSoon30Days = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasswordProtectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasswordProtectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.WhatsMyPinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MakeASuggestionReportABugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.timCheckSavingsDeposits = New System.Windows.Forms.Timer(Me.components)
        Me.timAnimateNotifications = New System.Windows.Forms.Timer(Me.components)
        Me.statBottomBar = New System.Windows.Forms.StatusStrip()
        Me.toolStatNotifications = New System.Windows.Forms.ToolStripStatusLabel()
        Me.toolBalance = New System.Windows.Forms.ToolStripStatusLabel()
        Me.toolSurplus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.toolSum = New System.Windows.Forms.ToolStripStatusLabel()
        Me.toolStatusMsg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SideBar = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripCmbBudgets = New System.Windows.Forms.ToolStripComboBox()
        Me.toobuttonAddTran = New System.Windows.Forms.ToolStripButton()
        Me.toolbuttonBudget = New System.Windows.Forms.ToolStripButton()
        Me.toolbuttonTransactions = New System.Windows.Forms.ToolStripButton()
        Me.toolbuttonBills = New System.Windows.Forms.ToolStripButton()
        Me.toobuttonReports = New System.Windows.Forms.ToolStripButton()
        Me.conNotifications = New System.Windows.Forms.Panel()
        Me.lblCloseNotif = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblRefresh = New System.Windows.Forms.Label()
        Me.lstNotifications = New System.Windows.Forms.ListBox()
        Me.lblNotifications = New System.Windows.Forms.Label()
        Me.timSlideIn = New System.Windows.Forms.Timer(Me.components)
        Me.timStatusBlinker = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.NewBudgetUsingWizardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.statBottomBar.SuspendLayout()
        Me.SideBar.SuspendLayout()
        Me.conNotifications.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintDialog
        '
        Me.PrintDialog.UseEXDialog = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.RecordsToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.OptionsStripMenuItem, Me.HelpToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(998, 24)
        Me.MenuStrip1.TabIndex = 28
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UnlockFullVersionToolStripMenuItem, Me.NewBudgetToolStripMenuItem, Me.NewBudgetUsingWizardToolStripMenuItem, Me.OpenBudgetToolStripMenuItem, Me.ToolStripMenuItem7, Me.SaveBudgetToolStripMenuItem, Me.SaveBudgetAsToolStripMenuItem, Me.DeleteBudgetToolStripMenuItem, Me.ToolStripMenuItem4, Me.ExportBudgetTocsvToolStripMenuItem, Me.ExportBudgetToExcelToolStripMenuItem, Me.ExportTransactionsTocsvToolStripMenuItem, Me.ImportTransactionsToolStripMenuItem, Me.ToolStripMenuItem5, Me.EmailBudgetQuickCardToolStripMenuItem, Me.PrintSummarySheetToolStripMenuItem, Me.PrintBudgetToolStripMenuItem, Me.ToolStripMenuItem6, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'UnlockFullVersionToolStripMenuItem
        '
        Me.UnlockFullVersionToolStripMenuItem.Name = "UnlockFullVersionToolStripMenuItem"
        Me.UnlockFullVersionToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.UnlockFullVersionToolStripMenuItem.Text = "Unlock Full Version..."
        '
        'NewBudgetToolStripMenuItem
        '
        Me.NewBudgetToolStripMenuItem.Image = CType(resources.GetObject("NewBudgetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewBudgetToolStripMenuItem.Name = "NewBudgetToolStripMenuItem"
        Me.NewBudgetToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewBudgetToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.NewBudgetToolStripMenuItem.Text = "New Budget"
        '
        'OpenBudgetToolStripMenuItem
        '
        Me.OpenBudgetToolStripMenuItem.Name = "OpenBudgetToolStripMenuItem"
        Me.OpenBudgetToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.OpenBudgetToolStripMenuItem.Text = "Open Budget..."
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(220, 6)
        '
        'SaveBudgetToolStripMenuItem
        '
        Me.SaveBudgetToolStripMenuItem.Enabled = False
        Me.SaveBudgetToolStripMenuItem.Image = CType(resources.GetObject("SaveBudgetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveBudgetToolStripMenuItem.Name = "SaveBudgetToolStripMenuItem"
        Me.SaveBudgetToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.SaveBudgetToolStripMenuItem.Text = "Save Budget"
        '
        'SaveBudgetAsToolStripMenuItem
        '
        Me.SaveBudgetAsToolStripMenuItem.Enabled = False
        Me.SaveBudgetAsToolStripMenuItem.Name = "SaveBudgetAsToolStripMenuItem"
        Me.SaveBudgetAsToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.SaveBudgetAsToolStripMenuItem.Text = "Save Budget As..."
        '
        'DeleteBudgetToolStripMenuItem
        '
        Me.DeleteBudgetToolStripMenuItem.Enabled = False
        Me.DeleteBudgetToolStripMenuItem.Name = "DeleteBudgetToolStripMenuItem"
        Me.DeleteBudgetToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.DeleteBudgetToolStripMenuItem.Text = "Delete Budget..."
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(220, 6)
        '
        'ExportBudgetTocsvToolStripMenuItem
        '
        Me.ExportBudgetTocsvToolStripMenuItem.Name = "ExportBudgetTocsvToolStripMenuItem"
        Me.ExportBudgetTocsvToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.ExportBudgetTocsvToolStripMenuItem.Text = "Export Budget to .csv..."
        Me.ExportBudgetTocsvToolStripMenuItem.Visible = False
        '
        'ExportBudgetToExcelToolStripMenuItem
        '
        Me.ExportBudgetToExcelToolStripMenuItem.Name = "ExportBudgetToExcelToolStripMenuItem"
        Me.ExportBudgetToExcelToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.ExportBudgetToExcelToolStripMenuItem.Text = "Export Budget to Excel..."
        Me.ExportBudgetToExcelToolStripMenuItem.Visible = False
        '
        'ExportTransactionsTocsvToolStripMenuItem
        '
        Me.ExportTransactionsTocsvToolStripMenuItem.Image = CType(resources.GetObject("ExportTransactionsTocsvToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportTransactionsTocsvToolStripMenuItem.Name = "ExportTransactionsTocsvToolStripMenuItem"
        Me.ExportTransactionsTocsvToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.ExportTransactionsTocsvToolStripMenuItem.Text = "Export Transactions to .csv..."
        '
        'ImportTransactionsToolStripMenuItem
        '
        Me.ImportTransactionsToolStripMenuItem.Image = CType(resources.GetObject("ImportTransactionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImportTransactionsToolStripMenuItem.Name = "ImportTransactionsToolStripMenuItem"
        Me.ImportTransactionsToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.ImportTransactionsToolStripMenuItem.Text = "Import Transactions..."
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(220, 6)
        '
        'EmailBudgetQuickCardToolStripMenuItem
        '
        Me.EmailBudgetQuickCardToolStripMenuItem.Name = "EmailBudgetQuickCardToolStripMenuItem"
        Me.EmailBudgetQuickCardToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.EmailBudgetQuickCardToolStripMenuItem.Text = "Email Budget Quick Card..."
        '
        'PrintSummarySheetToolStripMenuItem
        '
        Me.PrintSummarySheetToolStripMenuItem.Image = CType(resources.GetObject("PrintSummarySheetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintSummarySheetToolStripMenuItem.Name = "PrintSummarySheetToolStripMenuItem"
        Me.PrintSummarySheetToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.PrintSummarySheetToolStripMenuItem.Text = "Print Budget Quick Card..."
        '
        'PrintBudgetToolStripMenuItem
        '
        Me.PrintBudgetToolStripMenuItem.Enabled = False
        Me.PrintBudgetToolStripMenuItem.Image = CType(resources.GetObject("PrintBudgetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintBudgetToolStripMenuItem.Name = "PrintBudgetToolStripMenuItem"
        Me.PrintBudgetToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.PrintBudgetToolStripMenuItem.Text = "Print Budget Report..."
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(220, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'RecordsToolStripMenuItem
        '
        Me.RecordsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BudgetToolStripMenuItem, Me.SavingsAccountsToolStripMenuItem, Me.ToolStripMenuItem3, Me.TransactionLogToolStripMenuItem, Me.AddTransactionToolStripMenuItem, Me.ToolStripMenuItem1, Me.BillTrackingToolStripMenuItem, Me.AssetManagementToolStripMenuItem})
        Me.RecordsToolStripMenuItem.Name = "RecordsToolStripMenuItem"
        Me.RecordsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.RecordsToolStripMenuItem.Text = "Records"
        '
        'BudgetToolStripMenuItem
        '
        Me.BudgetToolStripMenuItem.Image = CType(resources.GetObject("BudgetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BudgetToolStripMenuItem.Name = "BudgetToolStripMenuItem"
        Me.BudgetToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.BudgetToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.BudgetToolStripMenuItem.Text = "Budget..."
        '
        'SavingsAccountsToolStripMenuItem
        '
        Me.SavingsAccountsToolStripMenuItem.Image = CType(resources.GetObject("SavingsAccountsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SavingsAccountsToolStripMenuItem.Name = "SavingsAccountsToolStripMenuItem"
        Me.SavingsAccountsToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.SavingsAccountsToolStripMenuItem.Text = "Savings Funds..."
        Me.SavingsAccountsToolStripMenuItem.ToolTipText = "Create and manage Savings Accounts"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(251, 6)
        '
        'TransactionLogToolStripMenuItem
        '
        Me.TransactionLogToolStripMenuItem.Image = CType(resources.GetObject("TransactionLogToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TransactionLogToolStripMenuItem.Name = "TransactionLogToolStripMenuItem"
        Me.TransactionLogToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.TransactionLogToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.TransactionLogToolStripMenuItem.Text = "Transaction Log..."
        '
        'AddTransactionToolStripMenuItem
        '
        Me.AddTransactionToolStripMenuItem.Name = "AddTransactionToolStripMenuItem"
        Me.AddTransactionToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.AddTransactionToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.AddTransactionToolStripMenuItem.Text = "Add Transaction..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(251, 6)
        '
        'BillTrackingToolStripMenuItem
        '
        Me.BillTrackingToolStripMenuItem.Image = CType(resources.GetObject("BillTrackingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BillTrackingToolStripMenuItem.Name = "BillTrackingToolStripMenuItem"
        Me.BillTrackingToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.BillTrackingToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.BillTrackingToolStripMenuItem.Text = "Bill Tracking..."
        '
        'AssetManagementToolStripMenuItem
        '
        Me.AssetManagementToolStripMenuItem.Image = CType(resources.GetObject("AssetManagementToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AssetManagementToolStripMenuItem.Name = "AssetManagementToolStripMenuItem"
        Me.AssetManagementToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.AssetManagementToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.AssetManagementToolStripMenuItem.Text = "Asset/Debt Management..."
        Me.AssetManagementToolStripMenuItem.ToolTipText = "Track your assets and relating transactions"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FinancialReportsToolStripMenuItem, Me.ToolStripMenuItem8, Me.NotesToolStripMenuItem, Me.ShowAllNotesToolStripMenuItem, Me.ToolStripMenuItem9, Me.NotepadToolStripMenuItem, Me.ToolStripMenuItem11, Me.DownloadMobileTransactionsToolStripMenuItem, Me.GenerateMobileTransactionLinkToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'FinancialReportsToolStripMenuItem
        '
        Me.FinancialReportsToolStripMenuItem.Image = CType(resources.GetObject("FinancialReportsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FinancialReportsToolStripMenuItem.Name = "FinancialReportsToolStripMenuItem"
        Me.FinancialReportsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.FinancialReportsToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.FinancialReportsToolStripMenuItem.Text = "Financial Reports..."
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(248, 6)
        '
        'NotesToolStripMenuItem
        '
        Me.NotesToolStripMenuItem.Image = CType(resources.GetObject("NotesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NotesToolStripMenuItem.Name = "NotesToolStripMenuItem"
        Me.NotesToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.NotesToolStripMenuItem.Text = "Create a new Reminder..."
        '
        'ShowAllNotesToolStripMenuItem
        '
        Me.ShowAllNotesToolStripMenuItem.Image = CType(resources.GetObject("ShowAllNotesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShowAllNotesToolStripMenuItem.Name = "ShowAllNotesToolStripMenuItem"
        Me.ShowAllNotesToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.ShowAllNotesToolStripMenuItem.Text = "Show All Reminders"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(248, 6)
        '
        'NotepadToolStripMenuItem
        '
        Me.NotepadToolStripMenuItem.Name = "NotepadToolStripMenuItem"
        Me.NotepadToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.NotepadToolStripMenuItem.Text = "Notepad..."
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(248, 6)
        '
        'DownloadMobileTransactionsToolStripMenuItem
        '
        Me.DownloadMobileTransactionsToolStripMenuItem.Image = CType(resources.GetObject("DownloadMobileTransactionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DownloadMobileTransactionsToolStripMenuItem.Name = "DownloadMobileTransactionsToolStripMenuItem"
        Me.DownloadMobileTransactionsToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.DownloadMobileTransactionsToolStripMenuItem.Text = "Sync Mobile Transactions"
        '
        'GenerateMobileTransactionLinkToolStripMenuItem
        '
        Me.GenerateMobileTransactionLinkToolStripMenuItem.Name = "GenerateMobileTransactionLinkToolStripMenuItem"
        Me.GenerateMobileTransactionLinkToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.GenerateMobileTransactionLinkToolStripMenuItem.Text = "Generate Mobile Transaction Link"
        '
        'OptionsStripMenuItem
        '
        Me.OptionsStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCloseTransWindow, Me.AdvancedIncomeTransactionsToolStripMenuItem, Me.mnuEnableNotifications, Me.ShowSidebarToolStripMenuItem, Me.AutoPayBillsMarkedAsAutomaticWithdrawlToolStripMenuItem, Me.ShowCommentsToolStripMenuItem, Me.ShowTipsToolStripMenuItem, Me.ToolStripMenuItem10, Me.EmailBudgetReportDailyToolStripMenuItem, Me.EmailListToolStripMenuItem, Me.ToolStripSeparator1, Me.mnuBillsSoonMenu, Me.PasswordProtectedToolStripMenuItem, Me.ToolStripSeparator2, Me.WhatsMyPinToolStripMenuItem})
        Me.OptionsStripMenuItem.Name = "OptionsStripMenuItem"
        Me.OptionsStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsStripMenuItem.Text = "Options"
        '
        'mnuCloseTransWindow
        '
        Me.mnuCloseTransWindow.Checked = True
        Me.mnuCloseTransWindow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCloseTransWindow.Name = "mnuCloseTransWindow"
        Me.mnuCloseTransWindow.Size = New System.Drawing.Size(337, 22)
        Me.mnuCloseTransWindow.Text = "Close Transaction Window After Posting"
        Me.mnuCloseTransWindow.ToolTipText = "If checked, Add Transaction form will stay open after a transaction is posted, if" & _
    " unchecked, it will close itself"
        '
        'AdvancedIncomeTransactionsToolStripMenuItem
        '
        Me.AdvancedIncomeTransactionsToolStripMenuItem.Name = "AdvancedIncomeTransactionsToolStripMenuItem"
        Me.AdvancedIncomeTransactionsToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.AdvancedIncomeTransactionsToolStripMenuItem.Text = "Advanced Income Transactions"
        '
        'mnuEnableNotifications
        '
        Me.mnuEnableNotifications.Checked = True
        Me.mnuEnableNotifications.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEnableNotifications.Name = "mnuEnableNotifications"
        Me.mnuEnableNotifications.Size = New System.Drawing.Size(337, 22)
        Me.mnuEnableNotifications.Text = "Enable Notifications"
        '
        'ShowSidebarToolStripMenuItem
        '
        Me.ShowSidebarToolStripMenuItem.Checked = True
        Me.ShowSidebarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowSidebarToolStripMenuItem.Name = "ShowSidebarToolStripMenuItem"
        Me.ShowSidebarToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.ShowSidebarToolStripMenuItem.Text = "Show Sidebar"
        '
        'AutoPayBillsMarkedAsAutomaticWithdrawlToolStripMenuItem
        '
        Me.AutoPayBillsMarkedAsAutomaticWithdrawlToolStripMenuItem.Checked = True
        Me.AutoPayBillsMarkedAsAutomaticWithdrawlToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoPayBillsMarkedAsAutomaticWithdrawlToolStripMenuItem.Name = "AutoPayBillsMarkedAsAutomaticWithdrawlToolStripMenuItem"
        Me.AutoPayBillsMarkedAsAutomaticWithdrawlToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.AutoPayBillsMarkedAsAutomaticWithdrawlToolStripMenuItem.Text = "Auto-Pay bills marked as ""Automatic Withdrawal"""
        '
        'ShowCommentsToolStripMenuItem
        '
        Me.ShowCommentsToolStripMenuItem.Checked = True
        Me.ShowCommentsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowCommentsToolStripMenuItem.Name = "ShowCommentsToolStripMenuItem"
        Me.ShowCommentsToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.ShowCommentsToolStripMenuItem.Text = "Show Comments"
        '
        'ShowTipsToolStripMenuItem
        '
        Me.ShowTipsToolStripMenuItem.Name = "ShowTipsToolStripMenuItem"
        Me.ShowTipsToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.ShowTipsToolStripMenuItem.Text = "Show Tips"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(334, 6)
        '
        'EmailBudgetReportDailyToolStripMenuItem
        '
        Me.EmailBudgetReportDailyToolStripMenuItem.Name = "EmailBudgetReportDailyToolStripMenuItem"
        Me.EmailBudgetReportDailyToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.EmailBudgetReportDailyToolStripMenuItem.Text = "Email Budget Quick Card Daily"
        '
        'EmailListToolStripMenuItem
        '
        Me.EmailListToolStripMenuItem.Name = "EmailListToolStripMenuItem"
        Me.EmailListToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.EmailListToolStripMenuItem.Text = "Email List..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(334, 6)
        '
        'mnuBillsSoonMenu
        '
        Me.mnuBillsSoonMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBillsSoon1Day, Me.mnuBillsSoon3Days, Me.mnuBillsSoon7Days, Me.mnuBillsSoon10Days, Me.mnuBillsSoon14Days, Me.mnuBillsSoon30Days})
        Me.mnuBillsSoonMenu.Name = "mnuBillsSoonMenu"
        Me.mnuBillsSoonMenu.Size = New System.Drawing.Size(337, 22)
        Me.mnuBillsSoonMenu.Text = "Upcoming Bills Show Within"
        '
        'mnuBillsSoon1Day
        '
        Me.mnuBillsSoon1Day.Name = "mnuBillsSoon1Day"
        Me.mnuBillsSoon1Day.Size = New System.Drawing.Size(113, 22)
        Me.mnuBillsSoon1Day.Text = "1 day"
        '
        'mnuBillsSoon3Days
        '
        Me.mnuBillsSoon3Days.Name = "mnuBillsSoon3Days"
        Me.mnuBillsSoon3Days.Size = New System.Drawing.Size(113, 22)
        Me.mnuBillsSoon3Days.Text = "3 days"
        '
        'mnuBillsSoon7Days
        '
        Me.mnuBillsSoon7Days.Name = "mnuBillsSoon7Days"
        Me.mnuBillsSoon7Days.Size = New System.Drawing.Size(113, 22)
        Me.mnuBillsSoon7Days.Text = "7 days"
        '
        'mnuBillsSoon10Days
        '
        Me.mnuBillsSoon10Days.Name = "mnuBillsSoon10Days"
        Me.mnuBillsSoon10Days.Size = New System.Drawing.Size(113, 22)
        Me.mnuBillsSoon10Days.Text = "10 days"
        '
        'mnuBillsSoon14Days
        '
        Me.mnuBillsSoon14Days.Name = "mnuBillsSoon14Days"
        Me.mnuBillsSoon14Days.Size = New System.Drawing.Size(113, 22)
        Me.mnuBillsSoon14Days.Text = "14 days"
        '
        'mnuBillsSoon30Days
        '
        Me.mnuBillsSoon30Days.Name = "mnuBillsSoon30Days"
        Me.mnuBillsSoon30Days.Size = New System.Drawing.Size(113, 22)
        Me.mnuBillsSoon30Days.Text = "30 days"
        '
        'PasswordProtectedToolStripMenuItem
        '
        Me.PasswordProtectedToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PasswordProtectionToolStripMenuItem, Me.ChangePasswordToolStripMenuItem})
        Me.PasswordProtectedToolStripMenuItem.Name = "PasswordProtectedToolStripMenuItem"
        Me.PasswordProtectedToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.PasswordProtectedToolStripMenuItem.Text = "Password Settings"
        '
        'PasswordProtectionToolStripMenuItem
        '
        Me.PasswordProtectionToolStripMenuItem.Name = "PasswordProtectionToolStripMenuItem"
        Me.PasswordProtectionToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.PasswordProtectionToolStripMenuItem.Text = "Password Protection"
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ChangePasswordToolStripMenuItem.Text = "Change Password..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(334, 6)
        '
        'WhatsMyPinToolStripMenuItem
        '
        Me.WhatsMyPinToolStripMenuItem.Name = "WhatsMyPinToolStripMenuItem"
        Me.WhatsMyPinToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.WhatsMyPinToolStripMenuItem.Text = "What's My Pin?"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.ToolStripMenuItem12, Me.CheckForUpdatesToolStripMenuItem, Me.MakeASuggestionReportABugToolStripMenuItem, Me.AboutToolStripMenuItem1})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.HelpToolStripMenuItem.Text = "Getting Started Help..."
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(252, 6)
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for Updates"
        '
        'MakeASuggestionReportABugToolStripMenuItem
        '
        Me.MakeASuggestionReportABugToolStripMenuItem.Name = "MakeASuggestionReportABugToolStripMenuItem"
        Me.MakeASuggestionReportABugToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.MakeASuggestionReportABugToolStripMenuItem.Text = "Make a suggestion/Report a bug..."
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(255, 22)
        Me.AboutToolStripMenuItem1.Text = "About..."
        '
        'timCheckSavingsDeposits
        '
        Me.timCheckSavingsDeposits.Enabled = True
        Me.timCheckSavingsDeposits.Interval = 600000
        '
        'timAnimateNotifications
        '
        Me.timAnimateNotifications.Interval = 50
        '
        'statBottomBar
        '
        Me.statBottomBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStatNotifications, Me.toolBalance, Me.toolSurplus, Me.toolSum, Me.toolStatusMsg})
        Me.statBottomBar.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.statBottomBar.Location = New System.Drawing.Point(0, 719)
        Me.statBottomBar.Name = "statBottomBar"
        Me.statBottomBar.Size = New System.Drawing.Size(998, 25)
        Me.statBottomBar.TabIndex = 29
        Me.statBottomBar.Text = "Click for notifications"
        '
        'toolStatNotifications
        '
        Me.toolStatNotifications.AutoSize = False
        Me.toolStatNotifications.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toolStatNotifications.Name = "toolStatNotifications"
        Me.toolStatNotifications.Size = New System.Drawing.Size(400, 17)
        Me.toolStatNotifications.Text = "You have 0 notifications.  Click to see/hide."
        Me.toolStatNotifications.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'toolBalance
        '
        Me.toolBalance.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.toolBalance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toolBalance.Margin = New System.Windows.Forms.Padding(0, 3, 15, 2)
        Me.toolBalance.Name = "toolBalance"
        Me.toolBalance.Size = New System.Drawing.Size(56, 20)
        Me.toolBalance.Spring = True
        Me.toolBalance.Text = "$  0.00"
        Me.toolBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'toolSurplus
        '
        Me.toolSurplus.Name = "toolSurplus"
        Me.toolSurplus.Size = New System.Drawing.Size(0, 20)
        '
        'toolSum
        '
        Me.toolSum.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.toolSum.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toolSum.Name = "toolSum"
        Me.toolSum.Size = New System.Drawing.Size(40, 20)
        Me.toolSum.Text = "       "
        Me.toolSum.Visible = False
        '
        'toolStatusMsg
        '
        Me.toolStatusMsg.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.toolStatusMsg.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toolStatusMsg.Name = "toolStatusMsg"
        Me.toolStatusMsg.Size = New System.Drawing.Size(55, 20)
        Me.toolStatusMsg.Text = "Status"
        Me.toolStatusMsg.Visible = False
        '
        'SideBar
        '
        Me.SideBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.SideBar.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.SideBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.ToolStripCmbBudgets, Me.toobuttonAddTran, Me.toolbuttonBudget, Me.toolbuttonTransactions, Me.toolbuttonBills, Me.toobuttonReports})
        Me.SideBar.Location = New System.Drawing.Point(0, 24)
        Me.SideBar.Name = "SideBar"
        Me.SideBar.Size = New System.Drawing.Size(132, 695)
        Me.SideBar.TabIndex = 31
        Me.SideBar.Text = "ToolStrip1"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(129, 15)
        Me.ToolStripLabel2.Text = "Active Budget"
        '
        'ToolStripCmbBudgets
        '
        Me.ToolStripCmbBudgets.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripCmbBudgets.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripCmbBudgets.Items.AddRange(New Object() {"Budget_Deployed", "Other Budget", "Your Mom"})
        Me.ToolStripCmbBudgets.Name = "ToolStripCmbBudgets"
        Me.ToolStripCmbBudgets.Size = New System.Drawing.Size(127, 23)
        '
        'toobuttonAddTran
        '
        Me.toobuttonAddTran.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toobuttonAddTran.Image = CType(resources.GetObject("toobuttonAddTran.Image"), System.Drawing.Image)
        Me.toobuttonAddTran.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.toobuttonAddTran.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toobuttonAddTran.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toobuttonAddTran.Name = "toobuttonAddTran"
        Me.toobuttonAddTran.Size = New System.Drawing.Size(129, 47)
        Me.toobuttonAddTran.Text = "Add Transaction"
        Me.toobuttonAddTran.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'toolbuttonBudget
        '
        Me.toolbuttonBudget.AutoSize = False
        Me.toolbuttonBudget.AutoToolTip = False
        Me.toolbuttonBudget.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toolbuttonBudget.Image = CType(resources.GetObject("toolbuttonBudget.Image"), System.Drawing.Image)
        Me.toolbuttonBudget.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbuttonBudget.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbuttonBudget.Name = "toolbuttonBudget"
        Me.toolbuttonBudget.Size = New System.Drawing.Size(131, 132)
        Me.toolbuttonBudget.Text = "Budget"
        Me.toolbuttonBudget.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.toolbuttonBudget.ToolTipText = "Use this to set your monthly spending goals (budget)"
        '
        'toolbuttonTransactions
        '
        Me.toolbuttonTransactions.AutoSize = False
        Me.toolbuttonTransactions.AutoToolTip = False
        Me.toolbuttonTransactions.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toolbuttonTransactions.Image = CType(resources.GetObject("toolbuttonTransactions.Image"), System.Drawing.Image)
        Me.toolbuttonTransactions.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbuttonTransactions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbuttonTransactions.Name = "toolbuttonTransactions"
        Me.toolbuttonTransactions.Size = New System.Drawing.Size(131, 122)
        Me.toolbuttonTransactions.Text = "Transactions"
        Me.toolbuttonTransactions.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.toolbuttonTransactions.ToolTipText = "Your spending log"
        '
        'toolbuttonBills
        '
        Me.toolbuttonBills.AutoSize = False
        Me.toolbuttonBills.AutoToolTip = False
        Me.toolbuttonBills.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toolbuttonBills.Image = CType(resources.GetObject("toolbuttonBills.Image"), System.Drawing.Image)
        Me.toolbuttonBills.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbuttonBills.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbuttonBills.Name = "toolbuttonBills"
        Me.toolbuttonBills.Size = New System.Drawing.Size(131, 132)
        Me.toolbuttonBills.Text = "Bill Tracking"
        Me.toolbuttonBills.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.toolbuttonBills.ToolTipText = "Track upcoming bills"
        '
        'toobuttonReports
        '
        Me.toobuttonReports.AutoSize = False
        Me.toobuttonReports.AutoToolTip = False
        Me.toobuttonReports.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toobuttonReports.Image = CType(resources.GetObject("toobuttonReports.Image"), System.Drawing.Image)
        Me.toobuttonReports.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toobuttonReports.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toobuttonReports.Name = "toobuttonReports"
        Me.toobuttonReports.Size = New System.Drawing.Size(131, 132)
        Me.toobuttonReports.Text = "Reports"
        Me.toobuttonReports.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.toobuttonReports.ToolTipText = "See how you're meeting your spending goals"
        '
        'conNotifications
        '
        Me.conNotifications.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.conNotifications.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.conNotifications.Controls.Add(Me.lblCloseNotif)
        Me.conNotifications.Controls.Add(Me.PictureBox1)
        Me.conNotifications.Controls.Add(Me.lblRefresh)
        Me.conNotifications.Controls.Add(Me.lstNotifications)
        Me.conNotifications.Controls.Add(Me.lblNotifications)
        Me.conNotifications.Location = New System.Drawing.Point(134, 397)
        Me.conNotifications.Name = "conNotifications"
        Me.conNotifications.Size = New System.Drawing.Size(865, 146)
        Me.conNotifications.TabIndex = 32
        Me.conNotifications.Visible = False
        '
        'lblCloseNotif
        '
        Me.lblCloseNotif.AutoSize = True
        Me.lblCloseNotif.BackColor = System.Drawing.Color.Salmon
        Me.lblCloseNotif.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCloseNotif.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloseNotif.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblCloseNotif.Location = New System.Drawing.Point(828, 7)
        Me.lblCloseNotif.Name = "lblCloseNotif"
        Me.lblCloseNotif.Size = New System.Drawing.Size(21, 20)
        Me.lblCloseNotif.TabIndex = 13
        Me.lblCloseNotif.Text = "X"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(691, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'lblRefresh
        '
        Me.lblRefresh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRefresh.Location = New System.Drawing.Point(691, 7)
        Me.lblRefresh.Name = "lblRefresh"
        Me.lblRefresh.Size = New System.Drawing.Size(134, 20)
        Me.lblRefresh.TabIndex = 10
        Me.lblRefresh.Text = "Clear Notifications"
        Me.lblRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstNotifications
        '
        Me.lstNotifications.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstNotifications.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstNotifications.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lstNotifications.FormattingEnabled = True
        Me.lstNotifications.ItemHeight = 18
        Me.lstNotifications.Location = New System.Drawing.Point(10, 32)
        Me.lstNotifications.Name = "lstNotifications"
        Me.lstNotifications.Size = New System.Drawing.Size(828, 90)
        Me.lstNotifications.TabIndex = 8
        '
        'lblNotifications
        '
        Me.lblNotifications.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNotifications.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNotifications.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotifications.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblNotifications.Location = New System.Drawing.Point(10, 5)
        Me.lblNotifications.Name = "lblNotifications"
        Me.lblNotifications.Size = New System.Drawing.Size(841, 24)
        Me.lblNotifications.TabIndex = 5
        Me.lblNotifications.Text = "Notifications"
        Me.lblNotifications.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timStatusBlinker
        '
        Me.timStatusBlinker.Interval = 800
        '
        'NewBudgetUsingWizardToolStripMenuItem
        '
        Me.NewBudgetUsingWizardToolStripMenuItem.Name = "NewBudgetUsingWizardToolStripMenuItem"
        Me.NewBudgetUsingWizardToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.NewBudgetUsingWizardToolStripMenuItem.Text = "New Budget Using Wizard"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(998, 744)
        Me.Controls.Add(Me.SideBar)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.statBottomBar)
        Me.Controls.Add(Me.conNotifications)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "MoneyPlan"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.statBottomBar.ResumeLayout(False)
        Me.statBottomBar.PerformLayout()
        Me.SideBar.ResumeLayout(False)
        Me.SideBar.PerformLayout()
        Me.conNotifications.ResumeLayout(False)
        Me.conNotifications.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
