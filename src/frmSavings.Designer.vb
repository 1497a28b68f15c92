<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSavings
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
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblSavingsTitle = New System.Windows.Forms.Label()
        Me.shpForm = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lblClose = New System.Windows.Forms.Label()
        Me.cmbAction = New System.Windows.Forms.ComboBox()
        Me.cmdConfirm = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblAvail = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblAccountName = New System.Windows.Forms.Label()
        Me.lblInputLabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fxgSavings = New System.Windows.Forms.DataGridView()
        Me.mnuDelete = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtInput = New System.Windows.Forms.TextBox()
        Me.lblTotMonAmt = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTotBalance = New System.Windows.Forms.Label()
        Me.lblHistoryLabel = New System.Windows.Forms.Label()
        Me.fxgSavingsHistory = New System.Windows.Forms.DataGridView()
        Me.DepDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositWithdrawl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SavBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MonthlyAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Balance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.fxgSavings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuDelete.SuspendLayout()
        CType(Me.fxgSavingsHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSavingsTitle
        '
        Me.lblSavingsTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSavingsTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSavingsTitle.Location = New System.Drawing.Point(12, 14)
        Me.lblSavingsTitle.Name = "lblSavingsTitle"
        Me.lblSavingsTitle.Size = New System.Drawing.Size(151, 18)
        Me.lblSavingsTitle.TabIndex = 10
        Me.lblSavingsTitle.Text = "Savings Funds"
        '
        'shpForm
        '
        Me.shpForm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.shpForm.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpForm.CornerRadius = 10
        Me.shpForm.Location = New System.Drawing.Point(2, 2)
        Me.shpForm.Name = "shpForm"
        Me.shpForm.Size = New System.Drawing.Size(813, 490)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpForm})
        Me.ShapeContainer1.Size = New System.Drawing.Size(822, 502)
        Me.ShapeContainer1.TabIndex = 11
        Me.ShapeContainer1.TabStop = False
        '
        'lblClose
        '
        Me.lblClose.AutoSize = True
        Me.lblClose.BackColor = System.Drawing.Color.Salmon
        Me.lblClose.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblClose.Location = New System.Drawing.Point(781, 9)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(23, 22)
        Me.lblClose.TabIndex = 12
        Me.lblClose.Text = "X"
        '
        'cmbAction
        '
        Me.cmbAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAction.FormattingEnabled = True
        Me.cmbAction.Items.AddRange(New Object() {"Deposit $ into fund from $ Available to Spend", "Remove $ from fund back into $ Available to Spend", "Delete Selected Savings Fund", "Create New Savings Fund"})
        Me.cmbAction.Location = New System.Drawing.Point(218, 370)
        Me.cmbAction.Name = "cmbAction"
        Me.cmbAction.Size = New System.Drawing.Size(329, 23)
        Me.cmbAction.TabIndex = 44
        '
        'cmdConfirm
        '
        Me.cmdConfirm.Location = New System.Drawing.Point(271, 459)
        Me.cmdConfirm.Name = "cmdConfirm"
        Me.cmdConfirm.Size = New System.Drawing.Size(88, 23)
        Me.cmdConfirm.TabIndex = 43
        Me.cmdConfirm.Text = "Confirm"
        Me.cmdConfirm.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(365, 419)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 13)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Select fund from above list"
        '
        'lblAvail
        '
        Me.lblAvail.BackColor = System.Drawing.Color.Lime
        Me.lblAvail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAvail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvail.Location = New System.Drawing.Point(171, 396)
        Me.lblAvail.Name = "lblAvail"
        Me.lblAvail.Size = New System.Drawing.Size(188, 20)
        Me.lblAvail.TabIndex = 41
        Me.lblAvail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 396)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(157, 20)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "Available to Spend        $"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAccountName
        '
        Me.lblAccountName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAccountName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAccountName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountName.Location = New System.Drawing.Point(171, 415)
        Me.lblAccountName.Name = "lblAccountName"
        Me.lblAccountName.Size = New System.Drawing.Size(188, 20)
        Me.lblAccountName.TabIndex = 38
        Me.lblAccountName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInputLabel
        '
        Me.lblInputLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblInputLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInputLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputLabel.Location = New System.Drawing.Point(15, 434)
        Me.lblInputLabel.Name = "lblInputLabel"
        Me.lblInputLabel.Size = New System.Drawing.Size(157, 20)
        Me.lblInputLabel.TabIndex = 37
        Me.lblInputLabel.Text = "Amount                               $"
        Me.lblInputLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 415)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(157, 20)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Savings Fund"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 373)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(206, 20)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Choose what you want to do"
        '
        'fxgSavings
        '
        Me.fxgSavings.AllowUserToAddRows = False
        Me.fxgSavings.AllowUserToDeleteRows = False
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.fxgSavings.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle19
        Me.fxgSavings.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.fxgSavings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgSavings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.fxgSavings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fxgSavings.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AccName, Me.MonthlyAmt, Me.StartDate, Me.Balance})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgSavings.DefaultCellStyle = DataGridViewCellStyle4
        Me.fxgSavings.Location = New System.Drawing.Point(15, 35)
        Me.fxgSavings.Name = "fxgSavings"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgSavings.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.fxgSavings.RowHeadersVisible = False
        Me.fxgSavings.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.fxgSavings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.fxgSavings.ShowEditingIcon = False
        Me.fxgSavings.Size = New System.Drawing.Size(532, 329)
        Me.fxgSavings.TabIndex = 34
        '
        'mnuDelete
        '
        Me.mnuDelete.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteToolStripMenuItem})
        Me.mnuDelete.Name = "ContextMenuStrip1"
        Me.mnuDelete.Size = New System.Drawing.Size(117, 26)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete..."
        '
        'txtInput
        '
        Me.txtInput.Location = New System.Drawing.Point(171, 434)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(188, 20)
        Me.txtInput.TabIndex = 39
        Me.txtInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTotMonAmt
        '
        Me.lblTotMonAmt.BackColor = System.Drawing.Color.White
        Me.lblTotMonAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotMonAmt.Location = New System.Drawing.Point(322, 15)
        Me.lblTotMonAmt.Name = "lblTotMonAmt"
        Me.lblTotMonAmt.Size = New System.Drawing.Size(77, 18)
        Me.lblTotMonAmt.TabIndex = 45
        Me.lblTotMonAmt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(240, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 18)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Total Mthly Amt"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(397, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 18)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Total Savings"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotBalance
        '
        Me.lblTotBalance.BackColor = System.Drawing.Color.White
        Me.lblTotBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotBalance.Location = New System.Drawing.Point(469, 15)
        Me.lblTotBalance.Name = "lblTotBalance"
        Me.lblTotBalance.Size = New System.Drawing.Size(78, 18)
        Me.lblTotBalance.TabIndex = 47
        Me.lblTotBalance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHistoryLabel
        '
        Me.lblHistoryLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHistoryLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHistoryLabel.Location = New System.Drawing.Point(553, 16)
        Me.lblHistoryLabel.Name = "lblHistoryLabel"
        Me.lblHistoryLabel.Size = New System.Drawing.Size(151, 18)
        Me.lblHistoryLabel.TabIndex = 49
        Me.lblHistoryLabel.Text = "History"
        '
        'fxgSavingsHistory
        '
        Me.fxgSavingsHistory.AllowUserToAddRows = False
        Me.fxgSavingsHistory.AllowUserToDeleteRows = False
        Me.fxgSavingsHistory.AllowUserToResizeColumns = False
        Me.fxgSavingsHistory.AllowUserToResizeRows = False
        Me.fxgSavingsHistory.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.fxgSavingsHistory.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgSavingsHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.fxgSavingsHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fxgSavingsHistory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DepDate, Me.DepositWithdrawl, Me.SavBalance})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgSavingsHistory.DefaultCellStyle = DataGridViewCellStyle16
        Me.fxgSavingsHistory.Location = New System.Drawing.Point(553, 35)
        Me.fxgSavingsHistory.Name = "fxgSavingsHistory"
        Me.fxgSavingsHistory.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgSavingsHistory.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.fxgSavingsHistory.RowHeadersVisible = False
        Me.fxgSavingsHistory.RowTemplate.Height = 20
        Me.fxgSavingsHistory.Size = New System.Drawing.Size(251, 329)
        Me.fxgSavingsHistory.TabIndex = 50
        '
        'DepDate
        '
        Me.DepDate.HeaderText = "Date"
        Me.DepDate.Name = "DepDate"
        Me.DepDate.ReadOnly = True
        Me.DepDate.Width = 70
        '
        'DepositWithdrawl
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.DepositWithdrawl.DefaultCellStyle = DataGridViewCellStyle8
        Me.DepositWithdrawl.HeaderText = "Dep/With"
        Me.DepositWithdrawl.Name = "DepositWithdrawl"
        Me.DepositWithdrawl.ReadOnly = True
        Me.DepositWithdrawl.Width = 70
        '
        'SavBalance
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.SavBalance.DefaultCellStyle = DataGridViewCellStyle9
        Me.SavBalance.HeaderText = "Balance ($)"
        Me.SavBalance.Name = "SavBalance"
        Me.SavBalance.ReadOnly = True
        Me.SavBalance.Width = 85
        '
        'AccName
        '
        Me.AccName.HeaderText = "Savings Fund Name"
        Me.AccName.Name = "AccName"
        Me.AccName.ReadOnly = True
        Me.AccName.Width = 230
        '
        'MonthlyAmt
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.MonthlyAmt.DefaultCellStyle = DataGridViewCellStyle5
        Me.MonthlyAmt.HeaderText = "Mthly Amt ($)"
        Me.MonthlyAmt.MaxInputLength = 9
        Me.MonthlyAmt.Name = "MonthlyAmt"
        '
        'StartDate
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.StartDate.DefaultCellStyle = DataGridViewCellStyle10
        Me.StartDate.HeaderText = "Start Date"
        Me.StartDate.Name = "StartDate"
        Me.StartDate.ReadOnly = True
        Me.StartDate.Width = 80
        '
        'Balance
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Padding = New System.Windows.Forms.Padding(0, 0, 40, 0)
        Me.Balance.DefaultCellStyle = DataGridViewCellStyle11
        Me.Balance.HeaderText = "Current Balance ($)"
        Me.Balance.Name = "Balance"
        Me.Balance.ReadOnly = True
        Me.Balance.Width = 140
        '
        'frmSavings
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(822, 502)
        Me.Controls.Add(Me.fxgSavingsHistory)
        Me.Controls.Add(Me.lblHistoryLabel)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblTotBalance)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblTotMonAmt)
        Me.Controls.Add(Me.cmbAction)
        Me.Controls.Add(Me.cmdConfirm)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblAvail)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblAccountName)
        Me.Controls.Add(Me.lblInputLabel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.fxgSavings)
        Me.Controls.Add(Me.txtInput)
        Me.Controls.Add(Me.lblClose)
        Me.Controls.Add(Me.lblSavingsTitle)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSavings"
        Me.ShowInTaskbar = False
        Me.Text = "Savings Accounts"
        Me.TransparencyKey = System.Drawing.SystemColors.ControlLight
        CType(Me.fxgSavings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuDelete.ResumeLayout(False)
        CType(Me.fxgSavingsHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSavingsTitle As System.Windows.Forms.Label
    Friend WithEvents shpForm As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents cmbAction As System.Windows.Forms.ComboBox
    Friend WithEvents cmdConfirm As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblAvail As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblAccountName As System.Windows.Forms.Label
    Friend WithEvents lblInputLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fxgSavings As System.Windows.Forms.DataGridView
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents lblTotMonAmt As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblTotBalance As System.Windows.Forms.Label
    Friend WithEvents lblHistoryLabel As System.Windows.Forms.Label
    Friend WithEvents fxgSavingsHistory As System.Windows.Forms.DataGridView
    Friend WithEvents mnuDelete As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DepDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DepositWithdrawl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SavBalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonthlyAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Balance As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
