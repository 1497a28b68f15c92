<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransactions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTransactions))
        Me.mnuComment = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCommentsub = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRtClick = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDeleteTransaction = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Category = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CommentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateofExp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descript = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Asset = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CurrentTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CatTotals = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.calMonthPicker = New System.Windows.Forms.MonthCalendar()
        Me.lblExpendLabel = New System.Windows.Forms.Label()
        Me.fxgExpend = New System.Windows.Forms.DataGridView()
        Me.ExpendDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpendDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpendAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpendCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpendAsset = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpendTr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblShowEverythingButton = New System.Windows.Forms.Label()
        Me.lblShowByMonthButton = New System.Windows.Forms.Label()
        Me.lblNextMonthButton = New System.Windows.Forms.Label()
        Me.lblPrevMonthButton = New System.Windows.Forms.Label()
        Me.lblTransFilterTitle = New System.Windows.Forms.Label()
        Me.fxgIncome = New System.Windows.Forms.DataGridView()
        Me.IncomeDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IncomeSource = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IncomeAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IncomeTr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblCustomFilter = New System.Windows.Forms.Label()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.lblShowAllButton = New System.Windows.Forms.Label()
        Me.lblTotalIncomeLabel = New System.Windows.Forms.Label()
        Me.lblCatTotalsLbl = New System.Windows.Forms.Label()
        Me.fxgCatTotals = New System.Windows.Forms.DataGridView()
        Me.CatTotalsCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Budget = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CatTotalsSpend = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblIncomeLabel = New System.Windows.Forms.Label()
        Me.lblTotalSpendingLabel = New System.Windows.Forms.Label()
        Me.lblMonthlyBudgetLabel = New System.Windows.Forms.Label()
        Me.lblShowByYearButton = New System.Windows.Forms.Label()
        Me.panFilter = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdFilter = New System.Windows.Forms.Button()
        Me.txtFilterKey = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.shpFilterTitle = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lneHeader = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lblTotIncome = New System.Windows.Forms.Label()
        Me.lblTotSpending = New System.Windows.Forms.Label()
        Me.lblBudget = New System.Windows.Forms.Label()
        Me.timSwipeBalance = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblUnspentBudLabel = New System.Windows.Forms.Label()
        Me.lblBalanceLabel = New System.Windows.Forms.Label()
        Me.lblBalance = New System.Windows.Forms.Label()
        Me.lblUnspentBudget = New System.Windows.Forms.Label()
        Me.lblToggleIncExp = New System.Windows.Forms.Label()
        Me.panBalanceGroup = New System.Windows.Forms.Panel()
        Me.lblCorrectedBalanceDate = New System.Windows.Forms.Label()
        Me.lblCorrectedDateLbl = New System.Windows.Forms.Label()
        Me.lblInitialBalance = New System.Windows.Forms.Label()
        Me.lblRecBalLbl = New System.Windows.Forms.Label()
        Me.lblBalAdjustLabel = New System.Windows.Forms.Label()
        Me.mnuComment.SuspendLayout()
        Me.mnuRtClick.SuspendLayout()
        CType(Me.fxgExpend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fxgIncome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fxgCatTotals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panFilter.SuspendLayout()
        Me.panBalanceGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuComment
        '
        Me.mnuComment.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCommentsub})
        Me.mnuComment.Name = "mnuComment"
        Me.mnuComment.Size = New System.Drawing.Size(138, 26)
        '
        'mnuCommentsub
        '
        Me.mnuCommentsub.Name = "mnuCommentsub"
        Me.mnuCommentsub.Size = New System.Drawing.Size(137, 22)
        Me.mnuCommentsub.Text = "Comment..."
        '
        'mnuRtClick
        '
        Me.mnuRtClick.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDeleteTransaction, Me.mnuEdit})
        Me.mnuRtClick.Name = "mnuRtClick"
        Me.mnuRtClick.Size = New System.Drawing.Size(173, 48)
        '
        'mnuDeleteTransaction
        '
        Me.mnuDeleteTransaction.Name = "mnuDeleteTransaction"
        Me.mnuDeleteTransaction.Size = New System.Drawing.Size(172, 22)
        Me.mnuDeleteTransaction.Text = "Delete Transaction"
        '
        'mnuEdit
        '
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(172, 22)
        Me.mnuEdit.Text = "Edit Transaction..."
        '
        'Category
        '
        Me.Category.HeaderText = "Category"
        Me.Category.Name = "Category"
        Me.Category.ReadOnly = True
        Me.Category.Width = 110
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn3.HeaderText = "Amount ($)"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 70
        '
        'CommentToolStripMenuItem
        '
        Me.CommentToolStripMenuItem.Name = "CommentToolStripMenuItem"
        Me.CommentToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.CommentToolStripMenuItem.Text = "Comment..."
        '
        'TrNum
        '
        Me.TrNum.HeaderText = "Tr #"
        Me.TrNum.Name = "TrNum"
        Me.TrNum.ReadOnly = True
        Me.TrNum.Width = 80
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 65
        '
        'DateofExp
        '
        Me.DateofExp.HeaderText = "Date"
        Me.DateofExp.Name = "DateofExp"
        Me.DateofExp.ReadOnly = True
        Me.DateofExp.Width = 65
        '
        'Descript
        '
        Me.Descript.HeaderText = "Description"
        Me.Descript.Name = "Descript"
        Me.Descript.ReadOnly = True
        Me.Descript.Width = 150
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(168, 22)
        Me.ToolStripMenuItem3.Text = "Edit Transaction..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(137, 22)
        Me.ToolStripMenuItem1.Text = "Comment..."
        '
        'TransNum
        '
        Me.TransNum.HeaderText = "Tr #"
        Me.TransNum.Name = "TransNum"
        Me.TransNum.ReadOnly = True
        Me.TransNum.Width = 80
        '
        'Amount
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Amount.DefaultCellStyle = DataGridViewCellStyle2
        Me.Amount.HeaderText = "Amount ($)"
        Me.Amount.Name = "Amount"
        Me.Amount.ReadOnly = True
        Me.Amount.Width = 70
        '
        'Asset
        '
        Me.Asset.HeaderText = "Asset #"
        Me.Asset.Name = "Asset"
        Me.Asset.ReadOnly = True
        Me.Asset.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Source"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'CurrentTotal
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.Padding = New System.Windows.Forms.Padding(0, 0, 40, 0)
        Me.CurrentTotal.DefaultCellStyle = DataGridViewCellStyle3
        Me.CurrentTotal.HeaderText = "Tot Spent ($)"
        Me.CurrentTotal.Name = "CurrentTotal"
        Me.CurrentTotal.ReadOnly = True
        Me.CurrentTotal.Width = 120
        '
        'CatTotals
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CatTotals.DefaultCellStyle = DataGridViewCellStyle4
        Me.CatTotals.HeaderText = "Category"
        Me.CatTotals.Name = "CatTotals"
        Me.CatTotals.ReadOnly = True
        Me.CatTotals.Width = 153
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem2.Text = "Delete Transaction"
        '
        'calMonthPicker
        '
        Me.calMonthPicker.BackColor = System.Drawing.SystemColors.HotTrack
        Me.calMonthPicker.Location = New System.Drawing.Point(18, 280)
        Me.calMonthPicker.MaxSelectionCount = 1
        Me.calMonthPicker.MinDate = New Date(2011, 1, 1, 0, 0, 0, 0)
        Me.calMonthPicker.Name = "calMonthPicker"
        Me.calMonthPicker.TabIndex = 113
        Me.calMonthPicker.Visible = False
        '
        'lblExpendLabel
        '
        Me.lblExpendLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpendLabel.Location = New System.Drawing.Point(357, 131)
        Me.lblExpendLabel.Name = "lblExpendLabel"
        Me.lblExpendLabel.Size = New System.Drawing.Size(511, 20)
        Me.lblExpendLabel.TabIndex = 106
        Me.lblExpendLabel.Text = "Expenditures"
        '
        'fxgExpend
        '
        Me.fxgExpend.AllowUserToAddRows = False
        Me.fxgExpend.AllowUserToDeleteRows = False
        Me.fxgExpend.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fxgExpend.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.fxgExpend.BackgroundColor = System.Drawing.Color.White
        Me.fxgExpend.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fxgExpend.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgExpend.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.fxgExpend.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fxgExpend.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ExpendDate, Me.ExpendDescription, Me.ExpendAmount, Me.ExpendCategory, Me.ExpendAsset, Me.ExpendTr})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgExpend.DefaultCellStyle = DataGridViewCellStyle7
        Me.fxgExpend.Location = New System.Drawing.Point(357, 152)
        Me.fxgExpend.Name = "fxgExpend"
        Me.fxgExpend.ReadOnly = True
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgExpend.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.fxgExpend.RowHeadersVisible = False
        Me.fxgExpend.RowHeadersWidth = 25
        Me.fxgExpend.RowTemplate.Height = 24
        Me.fxgExpend.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.fxgExpend.Size = New System.Drawing.Size(514, 457)
        Me.fxgExpend.TabIndex = 107
        '
        'ExpendDate
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ExpendDate.DefaultCellStyle = DataGridViewCellStyle20
        Me.ExpendDate.HeaderText = "Date"
        Me.ExpendDate.Name = "ExpendDate"
        Me.ExpendDate.ReadOnly = True
        Me.ExpendDate.Width = 60
        '
        'ExpendDescription
        '
        Me.ExpendDescription.HeaderText = "Description"
        Me.ExpendDescription.Name = "ExpendDescription"
        Me.ExpendDescription.ReadOnly = True
        Me.ExpendDescription.Width = 175
        '
        'ExpendAmount
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ExpendAmount.DefaultCellStyle = DataGridViewCellStyle21
        Me.ExpendAmount.HeaderText = "Amount ($)"
        Me.ExpendAmount.Name = "ExpendAmount"
        Me.ExpendAmount.ReadOnly = True
        Me.ExpendAmount.Width = 70
        '
        'ExpendCategory
        '
        Me.ExpendCategory.HeaderText = "Category"
        Me.ExpendCategory.Name = "ExpendCategory"
        Me.ExpendCategory.ReadOnly = True
        Me.ExpendCategory.Width = 95
        '
        'ExpendAsset
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ExpendAsset.DefaultCellStyle = DataGridViewCellStyle22
        Me.ExpendAsset.HeaderText = "Asset #"
        Me.ExpendAsset.Name = "ExpendAsset"
        Me.ExpendAsset.ReadOnly = True
        Me.ExpendAsset.Width = 55
        '
        'ExpendTr
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ExpendTr.DefaultCellStyle = DataGridViewCellStyle8
        Me.ExpendTr.HeaderText = "Tr #"
        Me.ExpendTr.Name = "ExpendTr"
        Me.ExpendTr.ReadOnly = True
        Me.ExpendTr.Width = 40
        '
        'lblShowEverythingButton
        '
        Me.lblShowEverythingButton.BackColor = System.Drawing.Color.SandyBrown
        Me.lblShowEverythingButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblShowEverythingButton.Location = New System.Drawing.Point(706, 78)
        Me.lblShowEverythingButton.Name = "lblShowEverythingButton"
        Me.lblShowEverythingButton.Size = New System.Drawing.Size(165, 20)
        Me.lblShowEverythingButton.TabIndex = 112
        Me.lblShowEverythingButton.Text = "Show All Dates"
        Me.lblShowEverythingButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShowByMonthButton
        '
        Me.lblShowByMonthButton.BackColor = System.Drawing.Color.Red
        Me.lblShowByMonthButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblShowByMonthButton.Location = New System.Drawing.Point(357, 78)
        Me.lblShowByMonthButton.Name = "lblShowByMonthButton"
        Me.lblShowByMonthButton.Size = New System.Drawing.Size(165, 20)
        Me.lblShowByMonthButton.TabIndex = 111
        Me.lblShowByMonthButton.Text = "Show By Months"
        Me.lblShowByMonthButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNextMonthButton
        '
        Me.lblNextMonthButton.BackColor = System.Drawing.Color.SandyBrown
        Me.lblNextMonthButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNextMonthButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextMonthButton.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblNextMonthButton.Location = New System.Drawing.Point(801, 36)
        Me.lblNextMonthButton.Name = "lblNextMonthButton"
        Me.lblNextMonthButton.Size = New System.Drawing.Size(70, 29)
        Me.lblNextMonthButton.TabIndex = 110
        Me.lblNextMonthButton.Text = ">"
        Me.lblNextMonthButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPrevMonthButton
        '
        Me.lblPrevMonthButton.BackColor = System.Drawing.Color.SandyBrown
        Me.lblPrevMonthButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPrevMonthButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrevMonthButton.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblPrevMonthButton.Location = New System.Drawing.Point(357, 36)
        Me.lblPrevMonthButton.Name = "lblPrevMonthButton"
        Me.lblPrevMonthButton.Size = New System.Drawing.Size(70, 29)
        Me.lblPrevMonthButton.TabIndex = 109
        Me.lblPrevMonthButton.Text = "<"
        Me.lblPrevMonthButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTransFilterTitle
        '
        Me.lblTransFilterTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTransFilterTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransFilterTitle.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblTransFilterTitle.Location = New System.Drawing.Point(449, 37)
        Me.lblTransFilterTitle.Name = "lblTransFilterTitle"
        Me.lblTransFilterTitle.Size = New System.Drawing.Size(330, 26)
        Me.lblTransFilterTitle.TabIndex = 108
        Me.lblTransFilterTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fxgIncome
        '
        Me.fxgIncome.AllowUserToAddRows = False
        Me.fxgIncome.AllowUserToDeleteRows = False
        Me.fxgIncome.AllowUserToResizeRows = False
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.fxgIncome.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle23
        Me.fxgIncome.BackgroundColor = System.Drawing.Color.White
        Me.fxgIncome.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fxgIncome.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgIncome.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.fxgIncome.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fxgIncome.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IncomeDate, Me.IncomeSource, Me.IncomeAmount, Me.IncomeTr})
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgIncome.DefaultCellStyle = DataGridViewCellStyle25
        Me.fxgIncome.Location = New System.Drawing.Point(877, 152)
        Me.fxgIncome.Name = "fxgIncome"
        Me.fxgIncome.ReadOnly = True
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgIncome.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.fxgIncome.RowHeadersVisible = False
        Me.fxgIncome.RowHeadersWidth = 25
        Me.fxgIncome.RowTemplate.Height = 24
        Me.fxgIncome.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.fxgIncome.Size = New System.Drawing.Size(329, 457)
        Me.fxgIncome.TabIndex = 95
        '
        'IncomeDate
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IncomeDate.DefaultCellStyle = DataGridViewCellStyle10
        Me.IncomeDate.HeaderText = "Date"
        Me.IncomeDate.Name = "IncomeDate"
        Me.IncomeDate.ReadOnly = True
        Me.IncomeDate.Width = 60
        '
        'IncomeSource
        '
        Me.IncomeSource.HeaderText = "Source"
        Me.IncomeSource.Name = "IncomeSource"
        Me.IncomeSource.ReadOnly = True
        Me.IncomeSource.Width = 140
        '
        'IncomeAmount
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.IncomeAmount.DefaultCellStyle = DataGridViewCellStyle11
        Me.IncomeAmount.HeaderText = "Amount ($)"
        Me.IncomeAmount.Name = "IncomeAmount"
        Me.IncomeAmount.ReadOnly = True
        Me.IncomeAmount.Width = 70
        '
        'IncomeTr
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.IncomeTr.DefaultCellStyle = DataGridViewCellStyle12
        Me.IncomeTr.HeaderText = "Tr #"
        Me.IncomeTr.Name = "IncomeTr"
        Me.IncomeTr.ReadOnly = True
        Me.IncomeTr.Width = 40
        '
        'lblCustomFilter
        '
        Me.lblCustomFilter.BackColor = System.Drawing.Color.SandyBrown
        Me.lblCustomFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCustomFilter.Location = New System.Drawing.Point(230, 131)
        Me.lblCustomFilter.Name = "lblCustomFilter"
        Me.lblCustomFilter.Size = New System.Drawing.Size(122, 18)
        Me.lblCustomFilter.TabIndex = 103
        Me.lblCustomFilter.Text = "Custom Filter"
        Me.lblCustomFilter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHeader
        '
        Me.lblHeader.BackColor = System.Drawing.Color.Green
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.White
        Me.lblHeader.Location = New System.Drawing.Point(6, 9)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(1200, 21)
        Me.lblHeader.TabIndex = 105
        Me.lblHeader.Text = "Transaction Log"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblShowAllButton
        '
        Me.lblShowAllButton.BackColor = System.Drawing.Color.SandyBrown
        Me.lblShowAllButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblShowAllButton.Location = New System.Drawing.Point(152, 131)
        Me.lblShowAllButton.Name = "lblShowAllButton"
        Me.lblShowAllButton.Size = New System.Drawing.Size(72, 18)
        Me.lblShowAllButton.TabIndex = 102
        Me.lblShowAllButton.Text = "Show All"
        Me.lblShowAllButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalIncomeLabel
        '
        Me.lblTotalIncomeLabel.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblTotalIncomeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalIncomeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIncomeLabel.Location = New System.Drawing.Point(10, 93)
        Me.lblTotalIncomeLabel.Name = "lblTotalIncomeLabel"
        Me.lblTotalIncomeLabel.Size = New System.Drawing.Size(209, 20)
        Me.lblTotalIncomeLabel.TabIndex = 97
        Me.lblTotalIncomeLabel.Text = "Total Income This Month"
        Me.lblTotalIncomeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCatTotalsLbl
        '
        Me.lblCatTotalsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCatTotalsLbl.Location = New System.Drawing.Point(7, 131)
        Me.lblCatTotalsLbl.Name = "lblCatTotalsLbl"
        Me.lblCatTotalsLbl.Size = New System.Drawing.Size(139, 20)
        Me.lblCatTotalsLbl.TabIndex = 94
        Me.lblCatTotalsLbl.Text = "Category Totals"
        '
        'fxgCatTotals
        '
        Me.fxgCatTotals.AllowUserToAddRows = False
        Me.fxgCatTotals.AllowUserToDeleteRows = False
        Me.fxgCatTotals.AllowUserToResizeRows = False
        Me.fxgCatTotals.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.fxgCatTotals.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.fxgCatTotals.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fxgCatTotals.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgCatTotals.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.fxgCatTotals.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fxgCatTotals.ColumnHeadersVisible = False
        Me.fxgCatTotals.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CatTotalsCategory, Me.Budget, Me.CatTotalsSpend})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgCatTotals.DefaultCellStyle = DataGridViewCellStyle14
        Me.fxgCatTotals.Location = New System.Drawing.Point(7, 152)
        Me.fxgCatTotals.Name = "fxgCatTotals"
        Me.fxgCatTotals.ReadOnly = True
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgCatTotals.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.fxgCatTotals.RowHeadersVisible = False
        Me.fxgCatTotals.RowTemplate.Height = 24
        Me.fxgCatTotals.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.fxgCatTotals.Size = New System.Drawing.Size(345, 457)
        Me.fxgCatTotals.TabIndex = 93
        '
        'CatTotalsCategory
        '
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CatTotalsCategory.DefaultCellStyle = DataGridViewCellStyle16
        Me.CatTotalsCategory.HeaderText = "Category"
        Me.CatTotalsCategory.Name = "CatTotalsCategory"
        Me.CatTotalsCategory.ReadOnly = True
        Me.CatTotalsCategory.Width = 160
        '
        'Budget
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Budget.DefaultCellStyle = DataGridViewCellStyle17
        Me.Budget.HeaderText = "Budget ($)"
        Me.Budget.Name = "Budget"
        Me.Budget.ReadOnly = True
        Me.Budget.Width = 85
        '
        'CatTotalsSpend
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.CatTotalsSpend.DefaultCellStyle = DataGridViewCellStyle18
        Me.CatTotalsSpend.HeaderText = "Spent"
        Me.CatTotalsSpend.Name = "CatTotalsSpend"
        Me.CatTotalsSpend.ReadOnly = True
        '
        'lblIncomeLabel
        '
        Me.lblIncomeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncomeLabel.Location = New System.Drawing.Point(874, 131)
        Me.lblIncomeLabel.Name = "lblIncomeLabel"
        Me.lblIncomeLabel.Size = New System.Drawing.Size(265, 20)
        Me.lblIncomeLabel.TabIndex = 96
        Me.lblIncomeLabel.Text = "Income"
        '
        'lblTotalSpendingLabel
        '
        Me.lblTotalSpendingLabel.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblTotalSpendingLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalSpendingLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalSpendingLabel.Location = New System.Drawing.Point(10, 74)
        Me.lblTotalSpendingLabel.Name = "lblTotalSpendingLabel"
        Me.lblTotalSpendingLabel.Size = New System.Drawing.Size(209, 20)
        Me.lblTotalSpendingLabel.TabIndex = 92
        Me.lblTotalSpendingLabel.Text = "Total Spending This Month"
        Me.lblTotalSpendingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMonthlyBudgetLabel
        '
        Me.lblMonthlyBudgetLabel.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblMonthlyBudgetLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMonthlyBudgetLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthlyBudgetLabel.Location = New System.Drawing.Point(10, 36)
        Me.lblMonthlyBudgetLabel.Name = "lblMonthlyBudgetLabel"
        Me.lblMonthlyBudgetLabel.Size = New System.Drawing.Size(209, 20)
        Me.lblMonthlyBudgetLabel.TabIndex = 91
        Me.lblMonthlyBudgetLabel.Text = "Monthly Budget"
        Me.lblMonthlyBudgetLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblShowByYearButton
        '
        Me.lblShowByYearButton.BackColor = System.Drawing.Color.SandyBrown
        Me.lblShowByYearButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblShowByYearButton.Location = New System.Drawing.Point(532, 78)
        Me.lblShowByYearButton.Name = "lblShowByYearButton"
        Me.lblShowByYearButton.Size = New System.Drawing.Size(165, 20)
        Me.lblShowByYearButton.TabIndex = 116
        Me.lblShowByYearButton.Text = "Show By Years"
        Me.lblShowByYearButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panFilter
        '
        Me.panFilter.Controls.Add(Me.Label1)
        Me.panFilter.Controls.Add(Me.cmdCancel)
        Me.panFilter.Controls.Add(Me.cmdFilter)
        Me.panFilter.Controls.Add(Me.txtFilterKey)
        Me.panFilter.Controls.Add(Me.Label5)
        Me.panFilter.Location = New System.Drawing.Point(152, 152)
        Me.panFilter.Name = "panFilter"
        Me.panFilter.Size = New System.Drawing.Size(200, 90)
        Me.panFilter.TabIndex = 115
        Me.panFilter.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(178, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Filter by Description, Amount, or Category"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(33, 59)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(79, 23)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdFilter
        '
        Me.cmdFilter.Location = New System.Drawing.Point(118, 59)
        Me.cmdFilter.Name = "cmdFilter"
        Me.cmdFilter.Size = New System.Drawing.Size(79, 23)
        Me.cmdFilter.TabIndex = 2
        Me.cmdFilter.Text = "OK"
        Me.cmdFilter.UseVisualStyleBackColor = True
        '
        'txtFilterKey
        '
        Me.txtFilterKey.Location = New System.Drawing.Point(6, 19)
        Me.txtFilterKey.Name = "txtFilterKey"
        Me.txtFilterKey.Size = New System.Drawing.Size(191, 20)
        Me.txtFilterKey.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Transactions Containing..."
        '
        'shpFilterTitle
        '
        Me.shpFilterTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.shpFilterTitle.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpFilterTitle.CornerRadius = 7
        Me.shpFilterTitle.Location = New System.Drawing.Point(437, 36)
        Me.shpFilterTitle.Name = "shpFilterTitle"
        Me.shpFilterTitle.Size = New System.Drawing.Size(352, 27)
        '
        'lneHeader
        '
        Me.lneHeader.Name = "lneHeader"
        Me.lneHeader.X1 = 10
        Me.lneHeader.X2 = 1206
        Me.lneHeader.Y1 = 121
        Me.lneHeader.Y2 = 121
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lneHeader, Me.shpFilterTitle})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1264, 613)
        Me.ShapeContainer1.TabIndex = 117
        Me.ShapeContainer1.TabStop = False
        '
        'lblTotIncome
        '
        Me.lblTotIncome.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblTotIncome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotIncome.ForeColor = System.Drawing.Color.Green
        Me.lblTotIncome.Location = New System.Drawing.Point(225, 93)
        Me.lblTotIncome.Name = "lblTotIncome"
        Me.lblTotIncome.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTotIncome.Size = New System.Drawing.Size(124, 20)
        Me.lblTotIncome.TabIndex = 120
        Me.lblTotIncome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotSpending
        '
        Me.lblTotSpending.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblTotSpending.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotSpending.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotSpending.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotSpending.Location = New System.Drawing.Point(225, 74)
        Me.lblTotSpending.Name = "lblTotSpending"
        Me.lblTotSpending.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTotSpending.Size = New System.Drawing.Size(124, 20)
        Me.lblTotSpending.TabIndex = 119
        Me.lblTotSpending.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBudget
        '
        Me.lblBudget.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblBudget.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBudget.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBudget.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblBudget.Location = New System.Drawing.Point(225, 36)
        Me.lblBudget.Name = "lblBudget"
        Me.lblBudget.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblBudget.Size = New System.Drawing.Size(124, 20)
        Me.lblBudget.TabIndex = 118
        Me.lblBudget.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'timSwipeBalance
        '
        Me.timSwipeBalance.Interval = 40
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        Me.ToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip.ToolTipTitle = "Tip"
        '
        'lblUnspentBudLabel
        '
        Me.lblUnspentBudLabel.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblUnspentBudLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUnspentBudLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnspentBudLabel.Location = New System.Drawing.Point(10, 55)
        Me.lblUnspentBudLabel.Name = "lblUnspentBudLabel"
        Me.lblUnspentBudLabel.Size = New System.Drawing.Size(209, 20)
        Me.lblUnspentBudLabel.TabIndex = 121
        Me.lblUnspentBudLabel.Text = "Unspent Budget This Month"
        Me.lblUnspentBudLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.lblUnspentBudLabel, "This is how much you have yet to spend in in order for your spending to match your" & _
        " planned budget.")
        '
        'lblBalanceLabel
        '
        Me.lblBalanceLabel.BackColor = System.Drawing.Color.White
        Me.lblBalanceLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBalanceLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalanceLabel.Location = New System.Drawing.Point(0, 38)
        Me.lblBalanceLabel.Name = "lblBalanceLabel"
        Me.lblBalanceLabel.Size = New System.Drawing.Size(187, 25)
        Me.lblBalanceLabel.TabIndex = 115
        Me.lblBalanceLabel.Text = "Total Balance"
        Me.lblBalanceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.lblBalanceLabel, resources.GetString("lblBalanceLabel.ToolTip"))
        '
        'lblBalance
        '
        Me.lblBalance.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBalance.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.ForeColor = System.Drawing.Color.Green
        Me.lblBalance.Location = New System.Drawing.Point(193, 38)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblBalance.Size = New System.Drawing.Size(136, 25)
        Me.lblBalance.TabIndex = 116
        Me.lblBalance.Text = "$  0.00"
        Me.lblBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.lblBalance, "Total Balance is the total amount of cash you have available to you (All your ban" & _
        "ks accounts plus cash combined).")
        '
        'lblUnspentBudget
        '
        Me.lblUnspentBudget.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblUnspentBudget.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUnspentBudget.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnspentBudget.ForeColor = System.Drawing.Color.Black
        Me.lblUnspentBudget.Location = New System.Drawing.Point(225, 55)
        Me.lblUnspentBudget.Name = "lblUnspentBudget"
        Me.lblUnspentBudget.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblUnspentBudget.Size = New System.Drawing.Size(124, 20)
        Me.lblUnspentBudget.TabIndex = 122
        Me.lblUnspentBudget.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblToggleIncExp
        '
        Me.lblToggleIncExp.BackColor = System.Drawing.Color.Red
        Me.lblToggleIncExp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblToggleIncExp.Location = New System.Drawing.Point(777, 129)
        Me.lblToggleIncExp.Name = "lblToggleIncExp"
        Me.lblToggleIncExp.Size = New System.Drawing.Size(94, 20)
        Me.lblToggleIncExp.TabIndex = 123
        Me.lblToggleIncExp.Text = "Show Expenses"
        Me.lblToggleIncExp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblToggleIncExp.Visible = False
        '
        'panBalanceGroup
        '
        Me.panBalanceGroup.Controls.Add(Me.lblBalanceLabel)
        Me.panBalanceGroup.Controls.Add(Me.lblBalance)
        Me.panBalanceGroup.Controls.Add(Me.lblCorrectedBalanceDate)
        Me.panBalanceGroup.Controls.Add(Me.lblCorrectedDateLbl)
        Me.panBalanceGroup.Controls.Add(Me.lblInitialBalance)
        Me.panBalanceGroup.Controls.Add(Me.lblRecBalLbl)
        Me.panBalanceGroup.Controls.Add(Me.lblBalAdjustLabel)
        Me.panBalanceGroup.Location = New System.Drawing.Point(877, 36)
        Me.panBalanceGroup.Name = "panBalanceGroup"
        Me.panBalanceGroup.Size = New System.Drawing.Size(330, 85)
        Me.panBalanceGroup.TabIndex = 124
        '
        'lblCorrectedBalanceDate
        '
        Me.lblCorrectedBalanceDate.BackColor = System.Drawing.Color.White
        Me.lblCorrectedBalanceDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCorrectedBalanceDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCorrectedBalanceDate.ForeColor = System.Drawing.Color.Black
        Me.lblCorrectedBalanceDate.Location = New System.Drawing.Point(193, 19)
        Me.lblCorrectedBalanceDate.Name = "lblCorrectedBalanceDate"
        Me.lblCorrectedBalanceDate.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblCorrectedBalanceDate.Size = New System.Drawing.Size(136, 20)
        Me.lblCorrectedBalanceDate.TabIndex = 120
        Me.lblCorrectedBalanceDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCorrectedDateLbl
        '
        Me.lblCorrectedDateLbl.BackColor = System.Drawing.Color.White
        Me.lblCorrectedDateLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCorrectedDateLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCorrectedDateLbl.Location = New System.Drawing.Point(0, 19)
        Me.lblCorrectedDateLbl.Name = "lblCorrectedDateLbl"
        Me.lblCorrectedDateLbl.Size = New System.Drawing.Size(187, 20)
        Me.lblCorrectedDateLbl.TabIndex = 119
        Me.lblCorrectedDateLbl.Text = "Balance Corrected on (incl.)"
        Me.lblCorrectedDateLbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInitialBalance
        '
        Me.lblInitialBalance.BackColor = System.Drawing.Color.White
        Me.lblInitialBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInitialBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInitialBalance.ForeColor = System.Drawing.Color.Black
        Me.lblInitialBalance.Location = New System.Drawing.Point(193, 0)
        Me.lblInitialBalance.Name = "lblInitialBalance"
        Me.lblInitialBalance.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblInitialBalance.Size = New System.Drawing.Size(136, 20)
        Me.lblInitialBalance.TabIndex = 118
        Me.lblInitialBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRecBalLbl
        '
        Me.lblRecBalLbl.BackColor = System.Drawing.Color.White
        Me.lblRecBalLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRecBalLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecBalLbl.Location = New System.Drawing.Point(0, 0)
        Me.lblRecBalLbl.Name = "lblRecBalLbl"
        Me.lblRecBalLbl.Size = New System.Drawing.Size(187, 20)
        Me.lblRecBalLbl.TabIndex = 117
        Me.lblRecBalLbl.Text = "Last Reconciled Balance"
        Me.lblRecBalLbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBalAdjustLabel
        '
        Me.lblBalAdjustLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblBalAdjustLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalAdjustLabel.Location = New System.Drawing.Point(193, 63)
        Me.lblBalAdjustLabel.Name = "lblBalAdjustLabel"
        Me.lblBalAdjustLabel.Size = New System.Drawing.Size(136, 15)
        Me.lblBalAdjustLabel.TabIndex = 121
        Me.lblBalAdjustLabel.Text = "Dbl click Balance to reconcile"
        Me.lblBalAdjustLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmTransactions
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 613)
        Me.ControlBox = False
        Me.Controls.Add(Me.panBalanceGroup)
        Me.Controls.Add(Me.lblToggleIncExp)
        Me.Controls.Add(Me.lblUnspentBudget)
        Me.Controls.Add(Me.lblUnspentBudLabel)
        Me.Controls.Add(Me.lblShowAllButton)
        Me.Controls.Add(Me.calMonthPicker)
        Me.Controls.Add(Me.lblTotIncome)
        Me.Controls.Add(Me.lblTotSpending)
        Me.Controls.Add(Me.lblBudget)
        Me.Controls.Add(Me.lblShowByYearButton)
        Me.Controls.Add(Me.panFilter)
        Me.Controls.Add(Me.lblExpendLabel)
        Me.Controls.Add(Me.fxgExpend)
        Me.Controls.Add(Me.lblShowEverythingButton)
        Me.Controls.Add(Me.lblShowByMonthButton)
        Me.Controls.Add(Me.lblNextMonthButton)
        Me.Controls.Add(Me.lblPrevMonthButton)
        Me.Controls.Add(Me.lblTransFilterTitle)
        Me.Controls.Add(Me.lblCustomFilter)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.lblTotalIncomeLabel)
        Me.Controls.Add(Me.lblCatTotalsLbl)
        Me.Controls.Add(Me.fxgCatTotals)
        Me.Controls.Add(Me.lblIncomeLabel)
        Me.Controls.Add(Me.lblTotalSpendingLabel)
        Me.Controls.Add(Me.lblMonthlyBudgetLabel)
        Me.Controls.Add(Me.fxgIncome)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(640, 100)
        Me.Name = "frmTransactions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Transaction Log"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.mnuComment.ResumeLayout(False)
        Me.mnuRtClick.ResumeLayout(False)
        CType(Me.fxgExpend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fxgIncome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fxgCatTotals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panFilter.ResumeLayout(False)
        Me.panFilter.PerformLayout()
        Me.panBalanceGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mnuComment As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuRtClick As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Category As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CommentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateofExp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descript As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Asset As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CurrentTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CatTotals As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents calMonthPicker As System.Windows.Forms.MonthCalendar
    Friend WithEvents lblExpendLabel As System.Windows.Forms.Label
    Friend WithEvents fxgExpend As System.Windows.Forms.DataGridView
    Friend WithEvents lblShowEverythingButton As System.Windows.Forms.Label
    Friend WithEvents lblShowByMonthButton As System.Windows.Forms.Label
    Friend WithEvents lblNextMonthButton As System.Windows.Forms.Label
    Friend WithEvents lblPrevMonthButton As System.Windows.Forms.Label
    Friend WithEvents lblTransFilterTitle As System.Windows.Forms.Label
    Friend WithEvents fxgIncome As System.Windows.Forms.DataGridView
    Friend WithEvents lblCustomFilter As System.Windows.Forms.Label
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents lblShowAllButton As System.Windows.Forms.Label
    Friend WithEvents lblTotalIncomeLabel As System.Windows.Forms.Label
    Friend WithEvents lblCatTotalsLbl As System.Windows.Forms.Label
    Friend WithEvents fxgCatTotals As System.Windows.Forms.DataGridView
    Friend WithEvents lblIncomeLabel As System.Windows.Forms.Label
    Friend WithEvents lblTotalSpendingLabel As System.Windows.Forms.Label
    Friend WithEvents lblMonthlyBudgetLabel As System.Windows.Forms.Label
    Friend WithEvents lblShowByYearButton As System.Windows.Forms.Label
    Friend WithEvents panFilter As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdFilter As System.Windows.Forms.Button
    Friend WithEvents txtFilterKey As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents shpFilterTitle As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lneHeader As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblTotIncome As System.Windows.Forms.Label
    Friend WithEvents lblTotSpending As System.Windows.Forms.Label
    Friend WithEvents lblBudget As System.Windows.Forms.Label
    Friend WithEvents mnuCommentsub As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeleteTransaction As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncomeDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IncomeSource As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IncomeAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IncomeTr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpendDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpendDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpendAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpendCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpendAsset As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpendTr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents timSwipeBalance As System.Windows.Forms.Timer
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents CatTotalsCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Budget As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CatTotalsSpend As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblUnspentBudget As System.Windows.Forms.Label
    Friend WithEvents lblUnspentBudLabel As System.Windows.Forms.Label
    Friend WithEvents lblToggleIncExp As System.Windows.Forms.Label
    Friend WithEvents panBalanceGroup As System.Windows.Forms.Panel
    Friend WithEvents lblBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents lblCorrectedBalanceDate As System.Windows.Forms.Label
    Friend WithEvents lblCorrectedDateLbl As System.Windows.Forms.Label
    Friend WithEvents lblInitialBalance As System.Windows.Forms.Label
    Friend WithEvents lblRecBalLbl As System.Windows.Forms.Label
    Friend WithEvents lblBalAdjustLabel As System.Windows.Forms.Label
End Class
