Partial Class frmBudget
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBudget))
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.fxgExpBudget = New System.Windows.Forms.DataGridView()
        Me.Expense = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VariableExpense = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercentageOfIncome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Category = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.mnuMainContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDeleteCat = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateGroupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReorderItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddToGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSavingsAccounts = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CommentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblExpBudgetTitle = New System.Windows.Forms.Label()
        Me.cmdEditCategories = New System.Windows.Forms.Button()
        Me.mnuCategories = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmdSaveAs = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.lblBudgetHeader = New System.Windows.Forms.Label()
        Me.lblRemaingForVar = New System.Windows.Forms.Label()
        Me.lblTotVariable = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblTotFixed = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.panIncomeSection = New System.Windows.Forms.Panel()
        Me.chtPie = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.fxgIncome = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblIncomeBudgetTitle = New System.Windows.Forms.Label()
        Me.fraSummary = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblTotSavings = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblFundsInUse = New System.Windows.Forms.Label()
        Me.lblDifference = New System.Windows.Forms.Label()
        Me.lblIncome = New System.Windows.Forms.Label()
        Me.lblExpectedMonIncLabel = New System.Windows.Forms.Label()
        Me.lblTotExpense = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.panCategories = New System.Windows.Forms.Panel()
        Me.panCatCheckboxes = New System.Windows.Forms.Panel()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.txtCategories = New System.Windows.Forms.TextBox()
        Me.lblCatLabel = New System.Windows.Forms.Label()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblRule4 = New System.Windows.Forms.Label()
        Me.lblQuickHelp = New System.Windows.Forms.Label()
        Me.timAnimateQuickHelp = New System.Windows.Forms.Timer(Me.components)
        Me.chkSimpleView = New System.Windows.Forms.CheckBox()
        CType(Me.fxgExpBudget, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuMainContext.SuspendLayout()
        Me.panIncomeSection.SuspendLayout()
        CType(Me.chtPie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fxgIncome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSummary.SuspendLayout()
        Me.panCategories.SuspendLayout()
        Me.panCatCheckboxes.SuspendLayout()
        Me.SuspendLayout()
        '
        'fxgExpBudget
        '
        Me.fxgExpBudget.AllowDrop = True
        Me.fxgExpBudget.AllowUserToResizeRows = False
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.White
        Me.fxgExpBudget.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle59
        Me.fxgExpBudget.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.fxgExpBudget.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgExpBudget.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle40
        Me.fxgExpBudget.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fxgExpBudget.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Expense, Me.Amount, Me.VariableExpense, Me.PercentageOfIncome, Me.Category})
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgExpBudget.DefaultCellStyle = DataGridViewCellStyle41
        Me.fxgExpBudget.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.fxgExpBudget.EnableHeadersVisualStyles = False
        Me.fxgExpBudget.Location = New System.Drawing.Point(375, 60)
        Me.fxgExpBudget.MinimumSize = New System.Drawing.Size(380, 0)
        Me.fxgExpBudget.MultiSelect = False
        Me.fxgExpBudget.Name = "fxgExpBudget"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgExpBudget.RowHeadersDefaultCellStyle = DataGridViewCellStyle42
        Me.fxgExpBudget.RowHeadersVisible = False
        Me.fxgExpBudget.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.fxgExpBudget.Size = New System.Drawing.Size(502, 543)
        Me.fxgExpBudget.TabIndex = 0
        Me.ToolTip.SetToolTip(Me.fxgExpBudget, resources.GetString("fxgExpBudget.ToolTip"))
        '
        'Expense
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle43.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Expense.DefaultCellStyle = DataGridViewCellStyle43
        Me.Expense.HeaderText = "Expense"
        Me.Expense.Name = "Expense"
        Me.Expense.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Expense.Width = 150
        '
        'Amount
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle44.Format = "N2"
        DataGridViewCellStyle44.NullValue = "0.00"
        DataGridViewCellStyle44.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.Amount.DefaultCellStyle = DataGridViewCellStyle44
        Me.Amount.HeaderText = "Amount ($)"
        Me.Amount.Name = "Amount"
        Me.Amount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Amount.Width = 85
        '
        'VariableExpense
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.VariableExpense.DefaultCellStyle = DataGridViewCellStyle2
        Me.VariableExpense.HeaderText = "Exp. Type"
        Me.VariableExpense.Name = "VariableExpense"
        Me.VariableExpense.ReadOnly = True
        Me.VariableExpense.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.VariableExpense.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.VariableExpense.Visible = False
        Me.VariableExpense.Width = 70
        '
        'PercentageOfIncome
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.Format = "N1"
        DataGridViewCellStyle27.NullValue = "0.0"
        Me.PercentageOfIncome.DefaultCellStyle = DataGridViewCellStyle27
        Me.PercentageOfIncome.HeaderText = "% Income"
        Me.PercentageOfIncome.Name = "PercentageOfIncome"
        Me.PercentageOfIncome.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PercentageOfIncome.Visible = False
        Me.PercentageOfIncome.Width = 70
        '
        'Category
        '
        Me.Category.AutoComplete = False
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.White
        Me.Category.DefaultCellStyle = DataGridViewCellStyle28
        Me.Category.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.Category.HeaderText = "Category"
        Me.Category.Name = "Category"
        '
        'mnuMainContext
        '
        Me.mnuMainContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDeleteCat, Me.CreateGroupToolStripMenuItem, Me.ReorderItemToolStripMenuItem, Me.mnuAddToGroup, Me.ToolStripMenuItem1, Me.mnuSavingsAccounts, Me.ToolStripMenuItem2, Me.CommentToolStripMenuItem})
        Me.mnuMainContext.Name = "mnuDelete"
        Me.mnuMainContext.Size = New System.Drawing.Size(200, 148)
        '
        'mnuDeleteCat
        '
        Me.mnuDeleteCat.Name = "mnuDeleteCat"
        Me.mnuDeleteCat.Size = New System.Drawing.Size(199, 22)
        Me.mnuDeleteCat.Text = "Delete Budget Category"
        '
        'CreateGroupToolStripMenuItem
        '
        Me.CreateGroupToolStripMenuItem.Name = "CreateGroupToolStripMenuItem"
        Me.CreateGroupToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.CreateGroupToolStripMenuItem.Text = "Create Group"
        Me.CreateGroupToolStripMenuItem.Visible = False
        '
        'ReorderItemToolStripMenuItem
        '
        Me.ReorderItemToolStripMenuItem.Name = "ReorderItemToolStripMenuItem"
        Me.ReorderItemToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.ReorderItemToolStripMenuItem.Text = "Reorder Item"
        Me.ReorderItemToolStripMenuItem.Visible = False
        '
        'mnuAddToGroup
        '
        Me.mnuAddToGroup.Name = "mnuAddToGroup"
        Me.mnuAddToGroup.Size = New System.Drawing.Size(199, 22)
        Me.mnuAddToGroup.Text = "Add Row to Group..."
        Me.mnuAddToGroup.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(196, 6)
        '
        'mnuSavingsAccounts
        '
        Me.mnuSavingsAccounts.Name = "mnuSavingsAccounts"
        Me.mnuSavingsAccounts.Size = New System.Drawing.Size(199, 22)
        Me.mnuSavingsAccounts.Text = "Savings Funds"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(196, 6)
        '
        'CommentToolStripMenuItem
        '
        Me.CommentToolStripMenuItem.Name = "CommentToolStripMenuItem"
        Me.CommentToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.CommentToolStripMenuItem.Text = "Comment..."
        '
        'lblExpBudgetTitle
        '
        Me.lblExpBudgetTitle.BackColor = System.Drawing.Color.Red
        Me.lblExpBudgetTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblExpBudgetTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpBudgetTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblExpBudgetTitle.Location = New System.Drawing.Point(375, 35)
        Me.lblExpBudgetTitle.Name = "lblExpBudgetTitle"
        Me.lblExpBudgetTitle.Size = New System.Drawing.Size(502, 22)
        Me.lblExpBudgetTitle.TabIndex = 5
        Me.lblExpBudgetTitle.Text = "Monthly Expenses && Savings"
        Me.lblExpBudgetTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdEditCategories
        '
        Me.cmdEditCategories.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditCategories.Location = New System.Drawing.Point(375, 608)
        Me.cmdEditCategories.Name = "cmdEditCategories"
        Me.cmdEditCategories.Size = New System.Drawing.Size(166, 31)
        Me.cmdEditCategories.TabIndex = 13
        Me.cmdEditCategories.Text = "Edit Categories..."
        Me.ToolTip.SetToolTip(Me.cmdEditCategories, "Click here to create new Categories, or edit/delete existing ones" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Categories are a" & _
        " key method in creating a manageable budget as it gives you a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "way to easily track how you're spending your money.")
        Me.cmdEditCategories.UseVisualStyleBackColor = True
        '
        'mnuCategories
        '
        Me.mnuCategories.Name = "mnuCategories"
        Me.mnuCategories.Size = New System.Drawing.Size(61, 4)
        '
        'cmdSaveAs
        '
        Me.cmdSaveAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveAs.Location = New System.Drawing.Point(757, 608)
        Me.cmdSaveAs.Name = "cmdSaveAs"
        Me.cmdSaveAs.Size = New System.Drawing.Size(120, 25)
        Me.cmdSaveAs.TabIndex = 14
        Me.cmdSaveAs.Text = "Save As..."
        Me.cmdSaveAs.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(654, 608)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(97, 25)
        Me.cmdSave.TabIndex = 17
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'lblBudgetHeader
        '
        Me.lblBudgetHeader.BackColor = System.Drawing.Color.Green
        Me.lblBudgetHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBudgetHeader.ForeColor = System.Drawing.Color.White
        Me.lblBudgetHeader.Location = New System.Drawing.Point(12, 9)
        Me.lblBudgetHeader.Name = "lblBudgetHeader"
        Me.lblBudgetHeader.Size = New System.Drawing.Size(865, 21)
        Me.lblBudgetHeader.TabIndex = 45
        Me.lblBudgetHeader.Text = "Budget"
        Me.lblBudgetHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRemaingForVar
        '
        Me.lblRemaingForVar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRemaingForVar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemaingForVar.ForeColor = System.Drawing.Color.Green
        Me.lblRemaingForVar.Location = New System.Drawing.Point(647, 187)
        Me.lblRemaingForVar.Name = "lblRemaingForVar"
        Me.lblRemaingForVar.Size = New System.Drawing.Size(100, 18)
        Me.lblRemaingForVar.TabIndex = 51
        Me.lblRemaingForVar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblRemaingForVar.Visible = False
        '
        'lblTotVariable
        '
        Me.lblTotVariable.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotVariable.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotVariable.ForeColor = System.Drawing.Color.Red
        Me.lblTotVariable.Location = New System.Drawing.Point(647, 215)
        Me.lblTotVariable.Name = "lblTotVariable"
        Me.lblTotVariable.Size = New System.Drawing.Size(100, 18)
        Me.lblTotVariable.TabIndex = 49
        Me.lblTotVariable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotVariable.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(424, 214)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(217, 18)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "Monthly Variable Expenses"
        Me.Label9.Visible = False
        '
        'lblTotFixed
        '
        Me.lblTotFixed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotFixed.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotFixed.ForeColor = System.Drawing.Color.Red
        Me.lblTotFixed.Location = New System.Drawing.Point(647, 160)
        Me.lblTotFixed.Name = "lblTotFixed"
        Me.lblTotFixed.Size = New System.Drawing.Size(100, 18)
        Me.lblTotFixed.TabIndex = 47
        Me.lblTotFixed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotFixed.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(425, 159)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(216, 18)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "Monthly Fixed Expenses"
        Me.Label7.Visible = False
        '
        'panIncomeSection
        '
        Me.panIncomeSection.AutoSize = True
        Me.panIncomeSection.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panIncomeSection.Controls.Add(Me.chtPie)
        Me.panIncomeSection.Controls.Add(Me.fxgIncome)
        Me.panIncomeSection.Controls.Add(Me.lblIncomeBudgetTitle)
        Me.panIncomeSection.Controls.Add(Me.fraSummary)
        Me.panIncomeSection.Location = New System.Drawing.Point(12, 35)
        Me.panIncomeSection.Name = "panIncomeSection"
        Me.panIncomeSection.Size = New System.Drawing.Size(360, 610)
        Me.panIncomeSection.TabIndex = 52
        '
        'chtPie
        '
        Me.chtPie.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.LeftRight
        Me.chtPie.BackImageTransparentColor = System.Drawing.Color.White
        Me.chtPie.BackSecondaryColor = System.Drawing.Color.White
        Me.chtPie.BorderlineColor = System.Drawing.Color.Blue
        Me.chtPie.BorderlineWidth = 2
        Me.chtPie.BorderSkin.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.HorizontalCenter
        Me.chtPie.BorderSkin.PageColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.chtPie.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.Emboss
        ChartArea1.Area3DStyle.Enable3D = True
        ChartArea1.Area3DStyle.LightStyle = System.Windows.Forms.DataVisualization.Charting.LightStyle.Realistic
        ChartArea1.Name = "ChartArea1"
        Me.chtPie.ChartAreas.Add(ChartArea1)
        Legend1.AutoFitMinFontSize = 5
        Legend1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Legend1.IsTextAutoFit = False
        Legend1.Name = "Legend1"
        Me.chtPie.Legends.Add(Legend1)
        Me.chtPie.Location = New System.Drawing.Point(0, 369)
        Me.chtPie.Name = "chtPie"
        Me.chtPie.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series1.IsValueShownAsLabel = True
        Series1.LabelFormat = "$ ###"
        Series1.Legend = "Legend1"
        Series1.Name = "Categories"
        Series1.SmartLabelStyle.AllowOutsidePlotArea = System.Windows.Forms.DataVisualization.Charting.LabelOutsidePlotAreaStyle.Yes
        Series1.SmartLabelStyle.MaxMovingDistance = 50.0R
        Me.chtPie.Series.Add(Series1)
        Me.chtPie.Size = New System.Drawing.Size(357, 238)
        Me.chtPie.TabIndex = 20
        Me.chtPie.Text = "Monthly Expenses & Savings"
        Title1.Name = "Title1"
        Title1.Text = "Monthly Expenses & Savings"
        Me.chtPie.Titles.Add(Title1)
        Me.ToolTip.SetToolTip(Me.chtPie, "Click the chart to see a larger version")
        '
        'fxgIncome
        '
        Me.fxgIncome.AllowDrop = True
        Me.fxgIncome.AllowUserToResizeRows = False
        Me.fxgIncome.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.fxgIncome.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgIncome.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.fxgIncome.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fxgIncome.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.fxgIncome.ContextMenuStrip = Me.mnuMainContext
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgIncome.DefaultCellStyle = DataGridViewCellStyle23
        Me.fxgIncome.EnableHeadersVisualStyles = False
        Me.fxgIncome.Location = New System.Drawing.Point(0, 25)
        Me.fxgIncome.MultiSelect = False
        Me.fxgIncome.Name = "fxgIncome"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgIncome.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.fxgIncome.RowHeadersVisible = False
        Me.fxgIncome.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.fxgIncome.Size = New System.Drawing.Size(353, 159)
        Me.fxgIncome.TabIndex = 17
        Me.ToolTip.SetToolTip(Me.fxgIncome, "Record all your income sources here.  The values you enter should be " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on a monthly basis.  So if" & _
        " your paycheque comes twice per month, the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "value you enter should be equal to two paycheques.")
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn1.HeaderText = "Income Source"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 251
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "N2"
        DataGridViewCellStyle26.NullValue = Nothing
        DataGridViewCellStyle26.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn2.HeaderText = "Amount ($)"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'lblIncomeBudgetTitle
        '
        Me.lblIncomeBudgetTitle.BackColor = System.Drawing.Color.Lime
        Me.lblIncomeBudgetTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIncomeBudgetTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncomeBudgetTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblIncomeBudgetTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblIncomeBudgetTitle.Name = "lblIncomeBudgetTitle"
        Me.lblIncomeBudgetTitle.Size = New System.Drawing.Size(353, 22)
        Me.lblIncomeBudgetTitle.TabIndex = 18
        Me.lblIncomeBudgetTitle.Text = "Monthly Income Sources"
        Me.lblIncomeBudgetTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fraSummary
        '
        Me.fraSummary.Controls.Add(Me.Label13)
        Me.fraSummary.Controls.Add(Me.Label12)
        Me.fraSummary.Controls.Add(Me.Label11)
        Me.fraSummary.Controls.Add(Me.Label10)
        Me.fraSummary.Controls.Add(Me.Label8)
        Me.fraSummary.Controls.Add(Me.lblTotSavings)
        Me.fraSummary.Controls.Add(Me.Label4)
        Me.fraSummary.Controls.Add(Me.lblFundsInUse)
        Me.fraSummary.Controls.Add(Me.lblDifference)
        Me.fraSummary.Controls.Add(Me.lblIncome)
        Me.fraSummary.Controls.Add(Me.lblExpectedMonIncLabel)
        Me.fraSummary.Controls.Add(Me.lblTotExpense)
        Me.fraSummary.Controls.Add(Me.Label1)
        Me.fraSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSummary.ForeColor = System.Drawing.Color.Black
        Me.fraSummary.Location = New System.Drawing.Point(0, 188)
        Me.fraSummary.Name = "fraSummary"
        Me.fraSummary.Size = New System.Drawing.Size(353, 175)
        Me.fraSummary.TabIndex = 19
        Me.fraSummary.TabStop = False
        Me.fraSummary.Text = "Summary"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(10, 109)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 22)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "="
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(10, 84)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 22)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "-"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(10, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 22)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "-"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(10, 34)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 22)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "+"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(34, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(207, 22)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "Monthly Savings Contribution"
        Me.ToolTip.SetToolTip(Me.Label8, "This is how much you're contributing to Savings each month")
        '
        'lblTotSavings
        '
        Me.lblTotSavings.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotSavings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotSavings.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotSavings.ForeColor = System.Drawing.Color.Black
        Me.lblTotSavings.Location = New System.Drawing.Point(247, 86)
        Me.lblTotSavings.Name = "lblTotSavings"
        Me.lblTotSavings.Size = New System.Drawing.Size(101, 22)
        Me.lblTotSavings.TabIndex = 31
        Me.lblTotSavings.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.lblTotSavings, "This is how much you're contributing to Savings each month")
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(34, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(207, 22)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Month End Surplus"
        Me.ToolTip.SetToolTip(Me.Label4, "This is how much unbudgeted money you will have left" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "at the end of the month" & _
        " if your budget was accurate.")
        '
        'lblFundsInUse
        '
        Me.lblFundsInUse.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblFundsInUse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFundsInUse.Location = New System.Drawing.Point(21, 137)
        Me.lblFundsInUse.Name = "lblFundsInUse"
        Me.lblFundsInUse.Size = New System.Drawing.Size(327, 24)
        Me.lblFundsInUse.TabIndex = 22
        '
        'lblDifference
        '
        Me.lblDifference.BackColor = System.Drawing.Color.White
        Me.lblDifference.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDifference.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDifference.Location = New System.Drawing.Point(247, 112)
        Me.lblDifference.Name = "lblDifference"
        Me.lblDifference.Size = New System.Drawing.Size(101, 22)
        Me.lblDifference.TabIndex = 14
        Me.lblDifference.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.lblDifference, "This is how much unbudgeted money you will have left")
        '
        'lblIncome
        '
        Me.lblIncome.BackColor = System.Drawing.Color.Lime
        Me.lblIncome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncome.ForeColor = System.Drawing.Color.Black
        Me.lblIncome.Location = New System.Drawing.Point(247, 34)
        Me.lblIncome.Name = "lblIncome"
        Me.lblIncome.Size = New System.Drawing.Size(101, 22)
        Me.lblIncome.TabIndex = 12
        Me.lblIncome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.lblIncome, "This is how much you expect to make each month")
        '
        'lblExpectedMonIncLabel
        '
        Me.lblExpectedMonIncLabel.BackColor = System.Drawing.Color.Lime
        Me.lblExpectedMonIncLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblExpectedMonIncLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpectedMonIncLabel.ForeColor = System.Drawing.Color.Black
        Me.lblExpectedMonIncLabel.Location = New System.Drawing.Point(34, 34)
        Me.lblExpectedMonIncLabel.Name = "lblExpectedMonIncLabel"
        Me.lblExpectedMonIncLabel.Size = New System.Drawing.Size(207, 22)
        Me.lblExpectedMonIncLabel.TabIndex = 11
        Me.lblExpectedMonIncLabel.Text = "Expected Monthly Income"
        Me.ToolTip.SetToolTip(Me.lblExpectedMonIncLabel, "This is how much you expect to make each month")
        '
        'lblTotExpense
        '
        Me.lblTotExpense.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTotExpense.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotExpense.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotExpense.ForeColor = System.Drawing.Color.Black
        Me.lblTotExpense.Location = New System.Drawing.Point(247, 60)
        Me.lblTotExpense.Name = "lblTotExpense"
        Me.lblTotExpense.Size = New System.Drawing.Size(101, 22)
        Me.lblTotExpense.TabIndex = 10
        Me.lblTotExpense.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.lblTotExpense, "This is how much you expect to spend each month.")
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(34, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(207, 22)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Expected Monthly Expenses"
        Me.ToolTip.SetToolTip(Me.Label1, "This is how much you expect to spend each month.")
        '
        'panCategories
        '
        Me.panCategories.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panCategories.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panCategories.Controls.Add(Me.panCatCheckboxes)
        Me.panCategories.Controls.Add(Me.Label5)
        Me.panCategories.Controls.Add(Me.Label3)
        Me.panCategories.Controls.Add(Me.Label2)
        Me.panCategories.Controls.Add(Me.cmdCancel)
        Me.panCategories.Controls.Add(Me.cmdOk)
        Me.panCategories.Controls.Add(Me.txtCategories)
        Me.panCategories.Controls.Add(Me.lblCatLabel)
        Me.panCategories.Location = New System.Drawing.Point(392, 352)
        Me.panCategories.Name = "panCategories"
        Me.panCategories.Size = New System.Drawing.Size(285, 292)
        Me.panCategories.TabIndex = 53
        Me.panCategories.Visible = False
        '
        'panCatCheckboxes
        '
        Me.panCatCheckboxes.Controls.Add(Me.CheckBox8)
        Me.panCatCheckboxes.Controls.Add(Me.CheckBox7)
        Me.panCatCheckboxes.Controls.Add(Me.CheckBox6)
        Me.panCatCheckboxes.Controls.Add(Me.CheckBox5)
        Me.panCatCheckboxes.Controls.Add(Me.CheckBox4)
        Me.panCatCheckboxes.Controls.Add(Me.CheckBox3)
        Me.panCatCheckboxes.Controls.Add(Me.CheckBox2)
        Me.panCatCheckboxes.Controls.Add(Me.CheckBox1)
        Me.panCatCheckboxes.Location = New System.Drawing.Point(160, 63)
        Me.panCatCheckboxes.Name = "panCatCheckboxes"
        Me.panCatCheckboxes.Size = New System.Drawing.Size(117, 189)
        Me.panCatCheckboxes.TabIndex = 12
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(14, 164)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(55, 17)
        Me.CheckBox8.TabIndex = 27
        Me.CheckBox8.Text = "Taxes"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(14, 141)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(93, 17)
        Me.CheckBox7.TabIndex = 26
        Me.CheckBox7.Text = "Miscellaneous"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(14, 118)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(43, 17)
        Me.CheckBox6.TabIndex = 25
        Me.CheckBox6.Text = "Life"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(14, 95)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(78, 17)
        Me.CheckBox5.TabIndex = 24
        Me.CheckBox5.Text = "Recreation"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(14, 72)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox4.TabIndex = 23
        Me.CheckBox4.Text = "Transportation"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(14, 49)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(50, 17)
        Me.CheckBox3.TabIndex = 22
        Me.CheckBox3.Text = "Food"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(14, 26)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox2.TabIndex = 21
        Me.CheckBox2.Text = "Utilities"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(14, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(65, 17)
        Me.CheckBox1.TabIndex = 20
        Me.CheckBox1.Text = "Housing"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(141, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 15)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "OR"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(171, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 29)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Select from a list of standard categories" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(4, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 31)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Type each category name on a new line"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(109, 258)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 25)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(193, 258)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 25)
        Me.cmdOk.TabIndex = 7
        Me.cmdOk.Text = "Accept"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'txtCategories
        '
        Me.txtCategories.Location = New System.Drawing.Point(7, 63)
        Me.txtCategories.Multiline = True
        Me.txtCategories.Name = "txtCategories"
        Me.txtCategories.Size = New System.Drawing.Size(138, 186)
        Me.txtCategories.TabIndex = 6
        '
        'lblCatLabel
        '
        Me.lblCatLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCatLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCatLabel.Location = New System.Drawing.Point(3, 6)
        Me.lblCatLabel.Name = "lblCatLabel"
        Me.lblCatLabel.Size = New System.Drawing.Size(167, 23)
        Me.lblCatLabel.TabIndex = 5
        Me.lblCatLabel.Text = "Categories"
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 12000
        Me.ToolTip.InitialDelay = 200
        Me.ToolTip.IsBalloon = True
        Me.ToolTip.ReshowDelay = 100
        Me.ToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip.ToolTipTitle = "Tip"
        '
        'lblRule4
        '
        Me.lblRule4.BackColor = System.Drawing.Color.Navy
        Me.lblRule4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRule4.Font = New System.Drawing.Font("Segoe Print", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRule4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblRule4.Location = New System.Drawing.Point(883, 9)
        Me.lblRule4.Name = "lblRule4"
        Me.lblRule4.Size = New System.Drawing.Size(293, 48)
        Me.lblRule4.TabIndex = 60
        Me.lblRule4.Text = "Quick Help"
        Me.lblRule4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRule4.Visible = False
        '
        'lblQuickHelp
        '
        Me.lblQuickHelp.BackColor = System.Drawing.Color.White
        Me.lblQuickHelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQuickHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickHelp.Location = New System.Drawing.Point(884, 66)
        Me.lblQuickHelp.Name = "lblQuickHelp"
        Me.lblQuickHelp.Size = New System.Drawing.Size(292, 10)
        Me.lblQuickHelp.TabIndex = 61
        Me.lblQuickHelp.Visible = False
        '
        'timAnimateQuickHelp
        '
        Me.timAnimateQuickHelp.Interval = 75
        '
        'chkSimpleView
        '
        Me.chkSimpleView.AutoSize = True
        Me.chkSimpleView.BackColor = System.Drawing.Color.Red
        Me.chkSimpleView.Location = New System.Drawing.Point(792, 38)
        Me.chkSimpleView.Name = "chkSimpleView"
        Me.chkSimpleView.Size = New System.Drawing.Size(83, 17)
        Me.chkSimpleView.TabIndex = 62
        Me.chkSimpleView.Text = "Simple View"
        Me.chkSimpleView.UseVisualStyleBackColor = False
        '
        'frmBudget
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1246, 653)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkSimpleView)
        Me.Controls.Add(Me.lblQuickHelp)
        Me.Controls.Add(Me.panCategories)
        Me.Controls.Add(Me.lblExpBudgetTitle)
        Me.Controls.Add(Me.panIncomeSection)
        Me.Controls.Add(Me.lblBudgetHeader)
        Me.Controls.Add(Me.lblRule4)
        Me.Controls.Add(Me.cmdEditCategories)
        Me.Controls.Add(Me.fxgExpBudget)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblTotFixed)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdSaveAs)
        Me.Controls.Add(Me.lblRemaingForVar)
        Me.Controls.Add(Me.lblTotVariable)
        Me.MinimizeBox = False
        Me.Name = "frmBudget"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Edit Budget"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.fxgExpBudget, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuMainContext.ResumeLayout(False)
        Me.panIncomeSection.ResumeLayout(False)
        CType(Me.chtPie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fxgIncome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSummary.ResumeLayout(False)
        Me.panCategories.ResumeLayout(False)
        Me.panCategories.PerformLayout()
        Me.panCatCheckboxes.ResumeLayout(False)
        Me.panCatCheckboxes.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
