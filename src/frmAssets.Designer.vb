Partial Class frmAssets
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend10 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Title4 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ChartArea9 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend11 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ChartArea10 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend12 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Me.mnuDelete = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDeleteInvestPoint = New System.Windows.Forms.ToolStripMenuItem
        Me.panForm = New System.Windows.Forms.Panel
        Me.lblTotDebt = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.lblTotCash = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.lblTotInvestments = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.lblTotAssets = New System.Windows.Forms.Label
        Me.lblAssetslabel = New System.Windows.Forms.Label
        Me.lblNetWorth = New System.Windows.Forms.Label
        Me.lblNetworthlabel = New System.Windows.Forms.Label
        Me.lblFormHeader = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lstAssets = New System.Windows.Forms.ListBox
        Me.tabAssetsInvestDebt = New System.Windows.Forms.TabControl
        Me.Assets = New System.Windows.Forms.TabPage
        Me.tabAssets = New System.Windows.Forms.TabControl
        Me.AssetDetails = New System.Windows.Forms.TabPage
        Me.cmdNewAsset = New System.Windows.Forms.Button
        Me.fxgEventRecord = New System.Windows.Forms.DataGridView
        Me.TrNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EventDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Descript = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cost = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Category = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblAvgCostLastYr = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblTotCostLastYr = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblAvgSinceAqu = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblTotalCostSinceAqu = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.datAquired = New System.Windows.Forms.DateTimePicker
        Me.txtAssoDebt = New System.Windows.Forms.TextBox
        Me.txtEstValue = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdDeleteAsset = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblIDNum = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.lblTransactionsTiedToAssetLabel = New System.Windows.Forms.Label
        Me.Graph = New System.Windows.Forms.TabPage
        Me.chtAssetChart = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.Investments = New System.Windows.Forms.TabPage
        Me.fxgInvestment = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chtInvestmentChart = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.cmdUpdateInvestment = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.datDateOfInvestment = New System.Windows.Forms.DateTimePicker
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmdAddNewInvestment = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.datInvestAquired = New System.Windows.Forms.DateTimePicker
        Me.txtInvestTotVal = New System.Windows.Forms.TextBox
        Me.txtInvestName = New System.Windows.Forms.TextBox
        Me.cmdSaveInvestment = New System.Windows.Forms.Button
        Me.cmdDeleteInvestment = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblInvestID = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtInvestNotes = New System.Windows.Forms.TextBox
        Me.Debts = New System.Windows.Forms.TabPage
        Me.fxgLoan = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.mnuDeleteLoanPoint = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDeleteLoanPt = New System.Windows.Forms.ToolStripMenuItem
        Me.chtLoanChart = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.cmdUpdateLoan = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.datDateOfLoan = New System.Windows.Forms.DateTimePicker
        Me.Label22 = New System.Windows.Forms.Label
        Me.cmdAddNewLoan = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.datLoanAquired = New System.Windows.Forms.DateTimePicker
        Me.txtLoanOwing = New System.Windows.Forms.TextBox
        Me.txtLoanName = New System.Windows.Forms.TextBox
        Me.cmdSaveLoan = New System.Windows.Forms.Button
        Me.cmdDeleteLoan = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.lblLoanID = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtLoanNotes = New System.Windows.Forms.TextBox
        Me.mnuDelete.SuspendLayout()
        Me.panForm.SuspendLayout()
        Me.tabAssetsInvestDebt.SuspendLayout()
        Me.Assets.SuspendLayout()
        Me.tabAssets.SuspendLayout()
        Me.AssetDetails.SuspendLayout()
        CType(Me.fxgEventRecord, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Graph.SuspendLayout()
        CType(Me.chtAssetChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Investments.SuspendLayout()
        CType(Me.fxgInvestment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chtInvestmentChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Debts.SuspendLayout()
        CType(Me.fxgLoan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuDeleteLoanPoint.SuspendLayout()
        CType(Me.chtLoanChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuDelete
        '
        Me.mnuDelete.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDeleteInvestPoint})
        Me.mnuDelete.Name = "mnuDeletePayment"
        Me.mnuDelete.Size = New System.Drawing.Size(117, 26)
        '
        'mnuDeleteInvestPoint
        '
        Me.mnuDeleteInvestPoint.Name = "mnuDeleteInvestPoint"
        Me.mnuDeleteInvestPoint.Size = New System.Drawing.Size(116, 22)
        Me.mnuDeleteInvestPoint.Text = "Delete..."
        '
        'panForm
        '
        Me.panForm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.panForm.Controls.Add(Me.lblTotDebt)
        Me.panForm.Controls.Add(Me.Label34)
        Me.panForm.Controls.Add(Me.lblTotCash)
        Me.panForm.Controls.Add(Me.Label36)
        Me.panForm.Controls.Add(Me.lblTotInvestments)
        Me.panForm.Controls.Add(Me.Label30)
        Me.panForm.Controls.Add(Me.lblTotAssets)
        Me.panForm.Controls.Add(Me.lblAssetslabel)
        Me.panForm.Controls.Add(Me.lblNetWorth)
        Me.panForm.Controls.Add(Me.lblNetworthlabel)
        Me.panForm.Controls.Add(Me.lblFormHeader)
        Me.panForm.Controls.Add(Me.Label5)
        Me.panForm.Controls.Add(Me.lstAssets)
        Me.panForm.Controls.Add(Me.tabAssetsInvestDebt)
        Me.panForm.Location = New System.Drawing.Point(0, 0)
        Me.panForm.Name = "panForm"
        Me.panForm.Size = New System.Drawing.Size(1016, 656)
        Me.panForm.TabIndex = 45
        '
        'lblTotDebt
        '
        Me.lblTotDebt.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblTotDebt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotDebt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotDebt.ForeColor = System.Drawing.Color.Red
        Me.lblTotDebt.Location = New System.Drawing.Point(900, 56)
        Me.lblTotDebt.Name = "lblTotDebt"
        Me.lblTotDebt.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblTotDebt.Size = New System.Drawing.Size(109, 20)
        Me.lblTotDebt.TabIndex = 76
        Me.lblTotDebt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(774, 56)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(118, 20)
        Me.Label34.TabIndex = 75
        Me.Label34.Text = "Total Debt"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotCash
        '
        Me.lblTotCash.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblTotCash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotCash.ForeColor = System.Drawing.Color.Green
        Me.lblTotCash.Location = New System.Drawing.Point(900, 37)
        Me.lblTotCash.Name = "lblTotCash"
        Me.lblTotCash.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblTotCash.Size = New System.Drawing.Size(109, 20)
        Me.lblTotCash.TabIndex = 74
        Me.lblTotCash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(774, 37)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(118, 20)
        Me.Label36.TabIndex = 73
        Me.Label36.Text = "Total Cash"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotInvestments
        '
        Me.lblTotInvestments.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblTotInvestments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotInvestments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotInvestments.ForeColor = System.Drawing.Color.Green
        Me.lblTotInvestments.Location = New System.Drawing.Point(657, 56)
        Me.lblTotInvestments.Name = "lblTotInvestments"
        Me.lblTotInvestments.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblTotInvestments.Size = New System.Drawing.Size(109, 20)
        Me.lblTotInvestments.TabIndex = 70
        Me.lblTotInvestments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(515, 56)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(136, 20)
        Me.Label30.TabIndex = 69
        Me.Label30.Text = "Total Investments"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotAssets
        '
        Me.lblTotAssets.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblTotAssets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotAssets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotAssets.ForeColor = System.Drawing.Color.Green
        Me.lblTotAssets.Location = New System.Drawing.Point(657, 37)
        Me.lblTotAssets.Name = "lblTotAssets"
        Me.lblTotAssets.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblTotAssets.Size = New System.Drawing.Size(109, 20)
        Me.lblTotAssets.TabIndex = 68
        Me.lblTotAssets.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAssetslabel
        '
        Me.lblAssetslabel.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblAssetslabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAssetslabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssetslabel.Location = New System.Drawing.Point(515, 37)
        Me.lblAssetslabel.Name = "lblAssetslabel"
        Me.lblAssetslabel.Size = New System.Drawing.Size(136, 20)
        Me.lblAssetslabel.TabIndex = 67
        Me.lblAssetslabel.Text = "Total Assets"
        Me.lblAssetslabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNetWorth
        '
        Me.lblNetWorth.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblNetWorth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNetWorth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetWorth.ForeColor = System.Drawing.Color.Black
        Me.lblNetWorth.Location = New System.Drawing.Point(385, 37)
        Me.lblNetWorth.Name = "lblNetWorth"
        Me.lblNetWorth.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblNetWorth.Size = New System.Drawing.Size(124, 20)
        Me.lblNetWorth.TabIndex = 66
        Me.lblNetWorth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNetworthlabel
        '
        Me.lblNetworthlabel.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblNetworthlabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNetworthlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetworthlabel.Location = New System.Drawing.Point(221, 37)
        Me.lblNetworthlabel.Name = "lblNetworthlabel"
        Me.lblNetworthlabel.Size = New System.Drawing.Size(159, 20)
        Me.lblNetworthlabel.TabIndex = 65
        Me.lblNetworthlabel.Text = "Total Net Worth"
        Me.lblNetworthlabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFormHeader
        '
        Me.lblFormHeader.BackColor = System.Drawing.Color.Green
        Me.lblFormHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormHeader.ForeColor = System.Drawing.Color.White
        Me.lblFormHeader.Location = New System.Drawing.Point(9, 9)
        Me.lblFormHeader.Name = "lblFormHeader"
        Me.lblFormHeader.Size = New System.Drawing.Size(1004, 21)
        Me.lblFormHeader.TabIndex = 64
        Me.lblFormHeader.Text = "Asset/Debt Management"
        Me.lblFormHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(203, 22)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "Assets/Investments/Debts"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstAssets
        '
        Me.lstAssets.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAssets.FormattingEnabled = True
        Me.lstAssets.ItemHeight = 18
        Me.lstAssets.Location = New System.Drawing.Point(9, 62)
        Me.lstAssets.Name = "lstAssets"
        Me.lstAssets.Size = New System.Drawing.Size(203, 580)
        Me.lstAssets.Sorted = True
        Me.lstAssets.TabIndex = 10
        '
        'tabAssetsInvestDebt
        '
        Me.tabAssetsInvestDebt.Controls.Add(Me.Assets)
        Me.tabAssetsInvestDebt.Controls.Add(Me.Investments)
        Me.tabAssetsInvestDebt.Controls.Add(Me.Debts)
        Me.tabAssetsInvestDebt.Location = New System.Drawing.Point(221, 67)
        Me.tabAssetsInvestDebt.Name = "tabAssetsInvestDebt"
        Me.tabAssetsInvestDebt.SelectedIndex = 0
        Me.tabAssetsInvestDebt.Size = New System.Drawing.Size(792, 575)
        Me.tabAssetsInvestDebt.TabIndex = 46
        '
        'Assets
        '
        Me.Assets.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Assets.Controls.Add(Me.tabAssets)
        Me.Assets.Location = New System.Drawing.Point(4, 22)
        Me.Assets.Name = "Assets"
        Me.Assets.Padding = New System.Windows.Forms.Padding(3)
        Me.Assets.Size = New System.Drawing.Size(784, 549)
        Me.Assets.TabIndex = 0
        Me.Assets.Text = "Assets"
        '
        'tabAssets
        '
        Me.tabAssets.Controls.Add(Me.AssetDetails)
        Me.tabAssets.Controls.Add(Me.Graph)
        Me.tabAssets.Location = New System.Drawing.Point(6, 6)
        Me.tabAssets.Name = "tabAssets"
        Me.tabAssets.SelectedIndex = 0
        Me.tabAssets.Size = New System.Drawing.Size(699, 537)
        Me.tabAssets.TabIndex = 80
        '
        'AssetDetails
        '
        Me.AssetDetails.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AssetDetails.Controls.Add(Me.cmdNewAsset)
        Me.AssetDetails.Controls.Add(Me.fxgEventRecord)
        Me.AssetDetails.Controls.Add(Me.lblAvgCostLastYr)
        Me.AssetDetails.Controls.Add(Me.Label13)
        Me.AssetDetails.Controls.Add(Me.lblTotCostLastYr)
        Me.AssetDetails.Controls.Add(Me.Label14)
        Me.AssetDetails.Controls.Add(Me.lblAvgSinceAqu)
        Me.AssetDetails.Controls.Add(Me.Label11)
        Me.AssetDetails.Controls.Add(Me.lblTotalCostSinceAqu)
        Me.AssetDetails.Controls.Add(Me.Label9)
        Me.AssetDetails.Controls.Add(Me.Label4)
        Me.AssetDetails.Controls.Add(Me.Label2)
        Me.AssetDetails.Controls.Add(Me.Label3)
        Me.AssetDetails.Controls.Add(Me.Label8)
        Me.AssetDetails.Controls.Add(Me.datAquired)
        Me.AssetDetails.Controls.Add(Me.txtAssoDebt)
        Me.AssetDetails.Controls.Add(Me.txtEstValue)
        Me.AssetDetails.Controls.Add(Me.txtName)
        Me.AssetDetails.Controls.Add(Me.cmdSave)
        Me.AssetDetails.Controls.Add(Me.cmdDeleteAsset)
        Me.AssetDetails.Controls.Add(Me.Label1)
        Me.AssetDetails.Controls.Add(Me.lblIDNum)
        Me.AssetDetails.Controls.Add(Me.Label12)
        Me.AssetDetails.Controls.Add(Me.Label6)
        Me.AssetDetails.Controls.Add(Me.txtNotes)
        Me.AssetDetails.Controls.Add(Me.lblTransactionsTiedToAssetLabel)
        Me.AssetDetails.Location = New System.Drawing.Point(4, 22)
        Me.AssetDetails.Name = "AssetDetails"
        Me.AssetDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.AssetDetails.Size = New System.Drawing.Size(691, 511)
        Me.AssetDetails.TabIndex = 0
        Me.AssetDetails.Text = "Asset Details"
        '
        'cmdNewAsset
        '
        Me.cmdNewAsset.Location = New System.Drawing.Point(279, 5)
        Me.cmdNewAsset.Name = "cmdNewAsset"
        Me.cmdNewAsset.Size = New System.Drawing.Size(180, 25)
        Me.cmdNewAsset.TabIndex = 105
        Me.cmdNewAsset.Text = "Add New Asset..."
        Me.cmdNewAsset.UseVisualStyleBackColor = True
        '
        'fxgEventRecord
        '
        Me.fxgEventRecord.AllowUserToAddRows = False
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgEventRecord.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.fxgEventRecord.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fxgEventRecord.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TrNum, Me.EventDate, Me.Descript, Me.Cost, Me.Category})
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgEventRecord.DefaultCellStyle = DataGridViewCellStyle27
        Me.fxgEventRecord.Location = New System.Drawing.Point(7, 137)
        Me.fxgEventRecord.Name = "fxgEventRecord"
        Me.fxgEventRecord.ReadOnly = True
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgEventRecord.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.fxgEventRecord.RowHeadersVisible = False
        Me.fxgEventRecord.Size = New System.Drawing.Size(460, 368)
        Me.fxgEventRecord.TabIndex = 103
        '
        'TrNum
        '
        Me.TrNum.HeaderText = "Tr #"
        Me.TrNum.Name = "TrNum"
        Me.TrNum.ReadOnly = True
        Me.TrNum.Width = 45
        '
        'EventDate
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.EventDate.DefaultCellStyle = DataGridViewCellStyle28
        Me.EventDate.HeaderText = "Date"
        Me.EventDate.Name = "EventDate"
        Me.EventDate.ReadOnly = True
        Me.EventDate.Width = 80
        '
        'Descript
        '
        Me.Descript.HeaderText = "Description"
        Me.Descript.Name = "Descript"
        Me.Descript.ReadOnly = True
        Me.Descript.Width = 145
        '
        'Cost
        '
        Me.Cost.HeaderText = "Cost ($)"
        Me.Cost.Name = "Cost"
        Me.Cost.ReadOnly = True
        Me.Cost.Width = 65
        '
        'Category
        '
        Me.Category.HeaderText = "Budget Category"
        Me.Category.Name = "Category"
        Me.Category.ReadOnly = True
        '
        'lblAvgCostLastYr
        '
        Me.lblAvgCostLastYr.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblAvgCostLastYr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAvgCostLastYr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvgCostLastYr.Location = New System.Drawing.Point(525, 291)
        Me.lblAvgCostLastYr.Name = "lblAvgCostLastYr"
        Me.lblAvgCostLastYr.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblAvgCostLastYr.Size = New System.Drawing.Size(155, 24)
        Me.lblAvgCostLastYr.TabIndex = 101
        Me.lblAvgCostLastYr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(483, 272)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(197, 20)
        Me.Label13.TabIndex = 100
        Me.Label13.Text = "Avg Cost/Mon Last 12 Mon"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotCostLastYr
        '
        Me.lblTotCostLastYr.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblTotCostLastYr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotCostLastYr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotCostLastYr.Location = New System.Drawing.Point(525, 249)
        Me.lblTotCostLastYr.Name = "lblTotCostLastYr"
        Me.lblTotCostLastYr.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblTotCostLastYr.Size = New System.Drawing.Size(155, 24)
        Me.lblTotCostLastYr.TabIndex = 99
        Me.lblTotCostLastYr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(483, 230)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(197, 20)
        Me.Label14.TabIndex = 98
        Me.Label14.Text = "Total Cost Last 12 Mon"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAvgSinceAqu
        '
        Me.lblAvgSinceAqu.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblAvgSinceAqu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAvgSinceAqu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvgSinceAqu.Location = New System.Drawing.Point(525, 198)
        Me.lblAvgSinceAqu.Name = "lblAvgSinceAqu"
        Me.lblAvgSinceAqu.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblAvgSinceAqu.Size = New System.Drawing.Size(155, 24)
        Me.lblAvgSinceAqu.TabIndex = 97
        Me.lblAvgSinceAqu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(483, 179)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(197, 20)
        Me.Label11.TabIndex = 96
        Me.Label11.Text = "Avg Cost/Mon Since Aquisition"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalCostSinceAqu
        '
        Me.lblTotalCostSinceAqu.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblTotalCostSinceAqu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalCostSinceAqu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCostSinceAqu.Location = New System.Drawing.Point(525, 156)
        Me.lblTotalCostSinceAqu.Name = "lblTotalCostSinceAqu"
        Me.lblTotalCostSinceAqu.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblTotalCostSinceAqu.Size = New System.Drawing.Size(155, 24)
        Me.lblTotalCostSinceAqu.TabIndex = 95
        Me.lblTotalCostSinceAqu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(483, 137)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(197, 20)
        Me.Label9.TabIndex = 89
        Me.Label9.Text = "Total Cost Since Aquisition"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 20)
        Me.Label4.TabIndex = 90
        Me.Label4.Text = "Date Aquired"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 20)
        Me.Label2.TabIndex = 88
        Me.Label2.Text = "Associated Debt"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 20)
        Me.Label3.TabIndex = 86
        Me.Label3.Text = "Estimated Liquid Value"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 20)
        Me.Label8.TabIndex = 87
        Me.Label8.Text = "Asset Name"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'datAquired
        '
        Me.datAquired.Location = New System.Drawing.Point(159, 89)
        Me.datAquired.Name = "datAquired"
        Me.datAquired.Size = New System.Drawing.Size(114, 20)
        Me.datAquired.TabIndex = 82
        '
        'txtAssoDebt
        '
        Me.txtAssoDebt.Location = New System.Drawing.Point(159, 70)
        Me.txtAssoDebt.Name = "txtAssoDebt"
        Me.txtAssoDebt.Size = New System.Drawing.Size(114, 20)
        Me.txtAssoDebt.TabIndex = 81
        '
        'txtEstValue
        '
        Me.txtEstValue.Location = New System.Drawing.Point(159, 51)
        Me.txtEstValue.Name = "txtEstValue"
        Me.txtEstValue.Size = New System.Drawing.Size(114, 20)
        Me.txtEstValue.TabIndex = 80
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(99, 32)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(174, 20)
        Me.txtName.TabIndex = 79
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(474, 5)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(100, 25)
        Me.cmdSave.TabIndex = 84
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdDeleteAsset
        '
        Me.cmdDeleteAsset.Location = New System.Drawing.Point(580, 5)
        Me.cmdDeleteAsset.Name = "cmdDeleteAsset"
        Me.cmdDeleteAsset.Size = New System.Drawing.Size(100, 25)
        Me.cmdDeleteAsset.TabIndex = 85
        Me.cmdDeleteAsset.Text = "Delete Asset..."
        Me.cmdDeleteAsset.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 20)
        Me.Label1.TabIndex = 94
        Me.Label1.Text = "Asset Details"
        '
        'lblIDNum
        '
        Me.lblIDNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblIDNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIDNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDNum.Location = New System.Drawing.Point(212, 7)
        Me.lblIDNum.Name = "lblIDNum"
        Me.lblIDNum.Size = New System.Drawing.Size(61, 18)
        Me.lblIDNum.TabIndex = 93
        Me.lblIDNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(180, 7)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 18)
        Me.Label12.TabIndex = 92
        Me.Label12.Text = "ID #"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(279, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(401, 20)
        Me.Label6.TabIndex = 91
        Me.Label6.Text = "Notes"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(279, 51)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(401, 58)
        Me.txtNotes.TabIndex = 83
        '
        'lblTransactionsTiedToAssetLabel
        '
        Me.lblTransactionsTiedToAssetLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransactionsTiedToAssetLabel.Location = New System.Drawing.Point(5, 118)
        Me.lblTransactionsTiedToAssetLabel.Name = "lblTransactionsTiedToAssetLabel"
        Me.lblTransactionsTiedToAssetLabel.Size = New System.Drawing.Size(196, 20)
        Me.lblTransactionsTiedToAssetLabel.TabIndex = 104
        Me.lblTransactionsTiedToAssetLabel.Text = "Transactions Tied to Asset"
        '
        'Graph
        '
        Me.Graph.Controls.Add(Me.chtAssetChart)
        Me.Graph.Location = New System.Drawing.Point(4, 22)
        Me.Graph.Name = "Graph"
        Me.Graph.Padding = New System.Windows.Forms.Padding(3)
        Me.Graph.Size = New System.Drawing.Size(691, 511)
        Me.Graph.TabIndex = 1
        Me.Graph.Text = "Graph Cost/Month"
        Me.Graph.UseVisualStyleBackColor = True
        '
        'chtAssetChart
        '
        ChartArea8.AxisX.IsLabelAutoFit = False
        ChartArea8.AxisX.LabelStyle.Angle = 90
        ChartArea8.AxisX.LabelStyle.Interval = 1.0R
        ChartArea8.AxisX.MajorTickMark.Interval = 1.0R
        ChartArea8.Name = "ChartArea1"
        Me.chtAssetChart.ChartAreas.Add(ChartArea8)
        Legend10.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend10.Name = "Legend1"
        Me.chtAssetChart.Legends.Add(Legend10)
        Me.chtAssetChart.Location = New System.Drawing.Point(0, 0)
        Me.chtAssetChart.Name = "chtAssetChart"
        Me.chtAssetChart.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series7.ChartArea = "ChartArea1"
        Series7.Legend = "Legend1"
        Series7.MarkerBorderWidth = 2
        Series7.MarkerSize = 2
        Series7.Name = "Actual Cost"
        Series8.BorderWidth = 2
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series8.Legend = "Legend1"
        Series8.MarkerBorderWidth = 2
        Series8.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
        Series8.Name = "Average Cost Since Aquisition"
        Me.chtAssetChart.Series.Add(Series7)
        Me.chtAssetChart.Series.Add(Series8)
        Me.chtAssetChart.Size = New System.Drawing.Size(691, 519)
        Me.chtAssetChart.TabIndex = 0
        Me.chtAssetChart.Text = "Chart1"
        Title4.Name = "Title1"
        Title4.Text = "Cost/Month for Last 12 Months"
        Me.chtAssetChart.Titles.Add(Title4)
        '
        'Investments
        '
        Me.Investments.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Investments.Controls.Add(Me.fxgInvestment)
        Me.Investments.Controls.Add(Me.chtInvestmentChart)
        Me.Investments.Controls.Add(Me.cmdUpdateInvestment)
        Me.Investments.Controls.Add(Me.Label20)
        Me.Investments.Controls.Add(Me.datDateOfInvestment)
        Me.Investments.Controls.Add(Me.Label17)
        Me.Investments.Controls.Add(Me.cmdAddNewInvestment)
        Me.Investments.Controls.Add(Me.Label7)
        Me.Investments.Controls.Add(Me.Label10)
        Me.Investments.Controls.Add(Me.Label15)
        Me.Investments.Controls.Add(Me.datInvestAquired)
        Me.Investments.Controls.Add(Me.txtInvestTotVal)
        Me.Investments.Controls.Add(Me.txtInvestName)
        Me.Investments.Controls.Add(Me.cmdSaveInvestment)
        Me.Investments.Controls.Add(Me.cmdDeleteInvestment)
        Me.Investments.Controls.Add(Me.Label16)
        Me.Investments.Controls.Add(Me.lblInvestID)
        Me.Investments.Controls.Add(Me.Label18)
        Me.Investments.Controls.Add(Me.Label19)
        Me.Investments.Controls.Add(Me.txtInvestNotes)
        Me.Investments.Location = New System.Drawing.Point(4, 22)
        Me.Investments.Name = "Investments"
        Me.Investments.Padding = New System.Windows.Forms.Padding(3)
        Me.Investments.Size = New System.Drawing.Size(784, 549)
        Me.Investments.TabIndex = 1
        Me.Investments.Text = "Investments"
        '
        'fxgInvestment
        '
        Me.fxgInvestment.AllowUserToAddRows = False
        Me.fxgInvestment.AllowUserToResizeRows = False
        Me.fxgInvestment.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fxgInvestment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fxgInvestment.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgInvestment.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.fxgInvestment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fxgInvestment.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn7})
        Me.fxgInvestment.ContextMenuStrip = Me.mnuDelete
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgInvestment.DefaultCellStyle = DataGridViewCellStyle32
        Me.fxgInvestment.Location = New System.Drawing.Point(6, 143)
        Me.fxgInvestment.Name = "fxgInvestment"
        Me.fxgInvestment.ReadOnly = True
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgInvestment.RowHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.fxgInvestment.RowHeadersVisible = False
        Me.fxgInvestment.Size = New System.Drawing.Size(149, 391)
        Me.fxgInvestment.TabIndex = 125
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 65
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn7.HeaderText = "Value"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'chtInvestmentChart
        '
        Me.chtInvestmentChart.BorderlineColor = System.Drawing.Color.Black
        Me.chtInvestmentChart.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea9.AxisX.IsLabelAutoFit = False
        ChartArea9.AxisX.LabelStyle.Angle = 90
        ChartArea9.AxisY.IsStartedFromZero = False
        ChartArea9.AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea9.AxisY.Title = "$"
        ChartArea9.Name = "ChartArea1"
        Me.chtInvestmentChart.ChartAreas.Add(ChartArea9)
        Legend11.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend11.Name = "Legend1"
        Me.chtInvestmentChart.Legends.Add(Legend11)
        Me.chtInvestmentChart.Location = New System.Drawing.Point(161, 143)
        Me.chtInvestmentChart.Name = "chtInvestmentChart"
        Me.chtInvestmentChart.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series9.BorderWidth = 3
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series9.Legend = "Legend1"
        Series9.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
        Series9.Name = "Investment Value"
        Me.chtInvestmentChart.Series.Add(Series9)
        Me.chtInvestmentChart.Size = New System.Drawing.Size(617, 400)
        Me.chtInvestmentChart.TabIndex = 124
        Me.chtInvestmentChart.Text = "Investment Value"
        '
        'cmdUpdateInvestment
        '
        Me.cmdUpdateInvestment.Enabled = False
        Me.cmdUpdateInvestment.Location = New System.Drawing.Point(277, 112)
        Me.cmdUpdateInvestment.Name = "cmdUpdateInvestment"
        Me.cmdUpdateInvestment.Size = New System.Drawing.Size(153, 25)
        Me.cmdUpdateInvestment.TabIndex = 123
        Me.cmdUpdateInvestment.Text = "Update Value"
        Me.cmdUpdateInvestment.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 117)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(128, 20)
        Me.Label20.TabIndex = 122
        Me.Label20.Text = "On Date of"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'datDateOfInvestment
        '
        Me.datDateOfInvestment.Location = New System.Drawing.Point(134, 117)
        Me.datDateOfInvestment.Name = "datDateOfInvestment"
        Me.datDateOfInvestment.Size = New System.Drawing.Size(137, 20)
        Me.datDateOfInvestment.TabIndex = 121
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(7, 82)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(103, 16)
        Me.Label17.TabIndex = 120
        Me.Label17.Text = "Update Value"
        '
        'cmdAddNewInvestment
        '
        Me.cmdAddNewInvestment.Location = New System.Drawing.Point(277, 8)
        Me.cmdAddNewInvestment.Name = "cmdAddNewInvestment"
        Me.cmdAddNewInvestment.Size = New System.Drawing.Size(180, 25)
        Me.cmdAddNewInvestment.TabIndex = 119
        Me.cmdAddNewInvestment.Text = "Add New Investment..."
        Me.cmdAddNewInvestment.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 20)
        Me.Label7.TabIndex = 114
        Me.Label7.Text = "Date Aquired"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 98)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 20)
        Me.Label10.TabIndex = 112
        Me.Label10.Text = "Total Value"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 20)
        Me.Label15.TabIndex = 113
        Me.Label15.Text = "Investment Name"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'datInvestAquired
        '
        Me.datInvestAquired.Location = New System.Drawing.Point(134, 54)
        Me.datInvestAquired.Name = "datInvestAquired"
        Me.datInvestAquired.Size = New System.Drawing.Size(137, 20)
        Me.datInvestAquired.TabIndex = 108
        '
        'txtInvestTotVal
        '
        Me.txtInvestTotVal.Location = New System.Drawing.Point(134, 98)
        Me.txtInvestTotVal.Name = "txtInvestTotVal"
        Me.txtInvestTotVal.Size = New System.Drawing.Size(137, 20)
        Me.txtInvestTotVal.TabIndex = 107
        '
        'txtInvestName
        '
        Me.txtInvestName.Location = New System.Drawing.Point(134, 35)
        Me.txtInvestName.Name = "txtInvestName"
        Me.txtInvestName.Size = New System.Drawing.Size(137, 20)
        Me.txtInvestName.TabIndex = 106
        '
        'cmdSaveInvestment
        '
        Me.cmdSaveInvestment.Location = New System.Drawing.Point(517, 8)
        Me.cmdSaveInvestment.Name = "cmdSaveInvestment"
        Me.cmdSaveInvestment.Size = New System.Drawing.Size(100, 25)
        Me.cmdSaveInvestment.TabIndex = 110
        Me.cmdSaveInvestment.Text = "Save"
        Me.cmdSaveInvestment.UseVisualStyleBackColor = True
        '
        'cmdDeleteInvestment
        '
        Me.cmdDeleteInvestment.Enabled = False
        Me.cmdDeleteInvestment.Location = New System.Drawing.Point(623, 8)
        Me.cmdDeleteInvestment.Name = "cmdDeleteInvestment"
        Me.cmdDeleteInvestment.Size = New System.Drawing.Size(155, 25)
        Me.cmdDeleteInvestment.TabIndex = 111
        Me.cmdDeleteInvestment.Text = "Delete Investment..."
        Me.cmdDeleteInvestment.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(159, 20)
        Me.Label16.TabIndex = 118
        Me.Label16.Text = "Investment Details"
        '
        'lblInvestID
        '
        Me.lblInvestID.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblInvestID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInvestID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvestID.Location = New System.Drawing.Point(210, 10)
        Me.lblInvestID.Name = "lblInvestID"
        Me.lblInvestID.Size = New System.Drawing.Size(61, 18)
        Me.lblInvestID.TabIndex = 117
        Me.lblInvestID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(178, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 18)
        Me.Label18.TabIndex = 116
        Me.Label18.Text = "ID #"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(277, 35)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(501, 20)
        Me.Label19.TabIndex = 115
        Me.Label19.Text = "Notes"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtInvestNotes
        '
        Me.txtInvestNotes.Location = New System.Drawing.Point(277, 54)
        Me.txtInvestNotes.Multiline = True
        Me.txtInvestNotes.Name = "txtInvestNotes"
        Me.txtInvestNotes.Size = New System.Drawing.Size(501, 45)
        Me.txtInvestNotes.TabIndex = 109
        '
        'Debts
        '
        Me.Debts.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Debts.Controls.Add(Me.fxgLoan)
        Me.Debts.Controls.Add(Me.chtLoanChart)
        Me.Debts.Controls.Add(Me.cmdUpdateLoan)
        Me.Debts.Controls.Add(Me.Label21)
        Me.Debts.Controls.Add(Me.datDateOfLoan)
        Me.Debts.Controls.Add(Me.Label22)
        Me.Debts.Controls.Add(Me.cmdAddNewLoan)
        Me.Debts.Controls.Add(Me.Label23)
        Me.Debts.Controls.Add(Me.Label24)
        Me.Debts.Controls.Add(Me.Label25)
        Me.Debts.Controls.Add(Me.datLoanAquired)
        Me.Debts.Controls.Add(Me.txtLoanOwing)
        Me.Debts.Controls.Add(Me.txtLoanName)
        Me.Debts.Controls.Add(Me.cmdSaveLoan)
        Me.Debts.Controls.Add(Me.cmdDeleteLoan)
        Me.Debts.Controls.Add(Me.Label26)
        Me.Debts.Controls.Add(Me.lblLoanID)
        Me.Debts.Controls.Add(Me.Label28)
        Me.Debts.Controls.Add(Me.Label29)
        Me.Debts.Controls.Add(Me.txtLoanNotes)
        Me.Debts.Location = New System.Drawing.Point(4, 22)
        Me.Debts.Name = "Debts"
        Me.Debts.Size = New System.Drawing.Size(784, 549)
        Me.Debts.TabIndex = 2
        Me.Debts.Text = "Loans"
        '
        'fxgLoan
        '
        Me.fxgLoan.AllowUserToAddRows = False
        Me.fxgLoan.AllowUserToResizeRows = False
        Me.fxgLoan.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fxgLoan.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fxgLoan.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgLoan.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.fxgLoan.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fxgLoan.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.fxgLoan.ContextMenuStrip = Me.mnuDeleteLoanPoint
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgLoan.DefaultCellStyle = DataGridViewCellStyle37
        Me.fxgLoan.Location = New System.Drawing.Point(6, 142)
        Me.fxgLoan.Name = "fxgLoan"
        Me.fxgLoan.ReadOnly = True
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgLoan.RowHeadersDefaultCellStyle = DataGridViewCellStyle35
        Me.fxgLoan.RowHeadersVisible = False
        Me.fxgLoan.Size = New System.Drawing.Size(149, 404)
        Me.fxgLoan.TabIndex = 145
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 65
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle36.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn2.HeaderText = "Value"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'mnuDeleteLoanPoint
        '
        Me.mnuDeleteLoanPoint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDeleteLoanPt})
        Me.mnuDeleteLoanPoint.Name = "mnuDeletePayment"
        Me.mnuDeleteLoanPoint.Size = New System.Drawing.Size(117, 26)
        '
        'mnuDeleteLoanPt
        '
        Me.mnuDeleteLoanPt.Name = "mnuDeleteLoanPt"
        Me.mnuDeleteLoanPt.Size = New System.Drawing.Size(116, 22)
        Me.mnuDeleteLoanPt.Text = "Delete..."
        '
        'chtLoanChart
        '
        Me.chtLoanChart.BorderlineColor = System.Drawing.Color.Black
        Me.chtLoanChart.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea10.AxisX.IsLabelAutoFit = False
        ChartArea10.AxisX.LabelStyle.Angle = 90
        ChartArea10.AxisY.IsStartedFromZero = False
        ChartArea10.Name = "ChartArea1"
        Me.chtLoanChart.ChartAreas.Add(ChartArea10)
        Legend12.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend12.Name = "Legend1"
        Me.chtLoanChart.Legends.Add(Legend12)
        Me.chtLoanChart.Location = New System.Drawing.Point(160, 142)
        Me.chtLoanChart.Name = "chtLoanChart"
        Me.chtLoanChart.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series10.BorderWidth = 3
        Series10.ChartArea = "ChartArea1"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series10.Legend = "Legend1"
        Series10.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
        Series10.Name = "Amount Owing"
        Me.chtLoanChart.Series.Add(Series10)
        Me.chtLoanChart.Size = New System.Drawing.Size(617, 404)
        Me.chtLoanChart.TabIndex = 144
        Me.chtLoanChart.Text = "Chart1"
        '
        'cmdUpdateLoan
        '
        Me.cmdUpdateLoan.Location = New System.Drawing.Point(277, 113)
        Me.cmdUpdateLoan.Name = "cmdUpdateLoan"
        Me.cmdUpdateLoan.Size = New System.Drawing.Size(109, 23)
        Me.cmdUpdateLoan.TabIndex = 143
        Me.cmdUpdateLoan.Text = "Update"
        Me.cmdUpdateLoan.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 116)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(128, 20)
        Me.Label21.TabIndex = 142
        Me.Label21.Text = "On Date of"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'datDateOfLoan
        '
        Me.datDateOfLoan.Location = New System.Drawing.Point(134, 116)
        Me.datDateOfLoan.Name = "datDateOfLoan"
        Me.datDateOfLoan.Size = New System.Drawing.Size(137, 20)
        Me.datDateOfLoan.TabIndex = 141
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(7, 81)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(103, 16)
        Me.Label22.TabIndex = 140
        Me.Label22.Text = "Update Value"
        '
        'cmdAddNewLoan
        '
        Me.cmdAddNewLoan.Location = New System.Drawing.Point(277, 7)
        Me.cmdAddNewLoan.Name = "cmdAddNewLoan"
        Me.cmdAddNewLoan.Size = New System.Drawing.Size(180, 25)
        Me.cmdAddNewLoan.TabIndex = 139
        Me.cmdAddNewLoan.Text = "Add New Loan..."
        Me.cmdAddNewLoan.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(6, 53)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(128, 20)
        Me.Label23.TabIndex = 134
        Me.Label23.Text = "Date Aquired"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(6, 97)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(128, 20)
        Me.Label24.TabIndex = 132
        Me.Label24.Text = "Total Owing"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 34)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(128, 20)
        Me.Label25.TabIndex = 133
        Me.Label25.Text = "Loan Name"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'datLoanAquired
        '
        Me.datLoanAquired.Location = New System.Drawing.Point(134, 53)
        Me.datLoanAquired.Name = "datLoanAquired"
        Me.datLoanAquired.Size = New System.Drawing.Size(137, 20)
        Me.datLoanAquired.TabIndex = 128
        '
        'txtLoanOwing
        '
        Me.txtLoanOwing.Location = New System.Drawing.Point(134, 97)
        Me.txtLoanOwing.Name = "txtLoanOwing"
        Me.txtLoanOwing.Size = New System.Drawing.Size(137, 20)
        Me.txtLoanOwing.TabIndex = 127
        '
        'txtLoanName
        '
        Me.txtLoanName.Location = New System.Drawing.Point(134, 34)
        Me.txtLoanName.Name = "txtLoanName"
        Me.txtLoanName.Size = New System.Drawing.Size(137, 20)
        Me.txtLoanName.TabIndex = 126
        '
        'cmdSaveLoan
        '
        Me.cmdSaveLoan.Location = New System.Drawing.Point(517, 6)
        Me.cmdSaveLoan.Name = "cmdSaveLoan"
        Me.cmdSaveLoan.Size = New System.Drawing.Size(100, 25)
        Me.cmdSaveLoan.TabIndex = 130
        Me.cmdSaveLoan.Text = "Save"
        Me.cmdSaveLoan.UseVisualStyleBackColor = True
        '
        'cmdDeleteLoan
        '
        Me.cmdDeleteLoan.Location = New System.Drawing.Point(623, 7)
        Me.cmdDeleteLoan.Name = "cmdDeleteLoan"
        Me.cmdDeleteLoan.Size = New System.Drawing.Size(155, 25)
        Me.cmdDeleteLoan.TabIndex = 131
        Me.cmdDeleteLoan.Text = "Delete Loan..."
        Me.cmdDeleteLoan.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(6, 7)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 20)
        Me.Label26.TabIndex = 138
        Me.Label26.Text = "Loan Details"
        '
        'lblLoanID
        '
        Me.lblLoanID.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLoanID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLoanID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoanID.Location = New System.Drawing.Point(210, 9)
        Me.lblLoanID.Name = "lblLoanID"
        Me.lblLoanID.Size = New System.Drawing.Size(61, 18)
        Me.lblLoanID.TabIndex = 137
        Me.lblLoanID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(178, 9)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(33, 18)
        Me.Label28.TabIndex = 136
        Me.Label28.Text = "ID #"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(277, 34)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(501, 20)
        Me.Label29.TabIndex = 135
        Me.Label29.Text = "Notes"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLoanNotes
        '
        Me.txtLoanNotes.Location = New System.Drawing.Point(277, 53)
        Me.txtLoanNotes.Multiline = True
        Me.txtLoanNotes.Name = "txtLoanNotes"
        Me.txtLoanNotes.Size = New System.Drawing.Size(501, 45)
        Me.txtLoanNotes.TabIndex = 129
        '
        'frmAssets
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1028, 668)
        Me.ControlBox = False
        Me.Controls.Add(Me.panForm)
        Me.Name = "frmAssets"
        Me.ShowIcon = False
        Me.Text = "Asset/Debt Management"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.mnuDelete.ResumeLayout(False)
        Me.panForm.ResumeLayout(False)
        Me.tabAssetsInvestDebt.ResumeLayout(False)
        Me.Assets.ResumeLayout(False)
        Me.tabAssets.ResumeLayout(False)
        Me.AssetDetails.ResumeLayout(False)
        Me.AssetDetails.PerformLayout()
        CType(Me.fxgEventRecord, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Graph.ResumeLayout(False)
        CType(Me.chtAssetChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Investments.ResumeLayout(False)
        Me.Investments.PerformLayout()
        CType(Me.fxgInvestment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chtInvestmentChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Debts.ResumeLayout(False)
        Me.Debts.PerformLayout()
        CType(Me.fxgLoan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuDeleteLoanPoint.ResumeLayout(False)
        CType(Me.chtLoanChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public Sub New()
        InitializeComponent()
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents mnuDelete As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuDeleteInvestPoint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panForm As System.Windows.Forms.Panel
    Friend WithEvents lblTotAssets As System.Windows.Forms.Label
    Friend WithEvents lblAssetslabel As System.Windows.Forms.Label
    Friend WithEvents lblNetWorth As System.Windows.Forms.Label
    Friend WithEvents lblNetworthlabel As System.Windows.Forms.Label
    Friend WithEvents lblFormHeader As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tabAssets As System.Windows.Forms.TabControl
    Friend WithEvents AssetDetails As System.Windows.Forms.TabPage
    Friend WithEvents cmdNewAsset As System.Windows.Forms.Button
    Friend WithEvents TrNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EventDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descript As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Category As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteAsset As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblTransactionsTiedToAssetLabel As System.Windows.Forms.Label
    Friend WithEvents Graph As System.Windows.Forms.TabPage
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdUpdateInvestment As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents datDateOfInvestment As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmdAddNewInvestment As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtInvestTotVal As System.Windows.Forms.TextBox
    Friend WithEvents cmdSaveInvestment As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteInvestment As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Debts As System.Windows.Forms.TabPage
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdUpdateLoan As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmdAddNewLoan As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmdSaveLoan As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteLoan As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
