<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBills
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.fxgBills = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fxgPayHistory = New System.Windows.Forms.DataGridView()
        Me.LastPaid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DueDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MethodPayment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mnuDeletePayment = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDeletePay = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtService = New System.Windows.Forms.TextBox()
        Me.txtCompany = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtAccountNum = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtWeblink = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbInterval = New System.Windows.Forms.ComboBox()
        Me.cmdPay = New System.Windows.Forms.Button()
        Me.cmbCategory = New System.Windows.Forms.ComboBox()
        Me.cmdAddNew = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbPayMethod = New System.Windows.Forms.ComboBox()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblIDNum = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.datInitialDate = New System.Windows.Forms.DateTimePicker()
        Me.cmdDeleteBill = New System.Windows.Forms.Button()
        Me.txtTelephone = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblOpenBrowser = New System.Windows.Forms.LinkLabel()
        Me.chkHidePaid = New System.Windows.Forms.CheckBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpDetailsBack = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.mnuComments = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CommentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IDNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Service = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateDue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmountDue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaidUnpaid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.fxgBills, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fxgPayHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuDeletePayment.SuspendLayout()
        Me.mnuComments.SuspendLayout()
        Me.SuspendLayout()
        '
        'fxgBills
        '
        Me.fxgBills.AllowUserToAddRows = False
        Me.fxgBills.BackgroundColor = System.Drawing.Color.White
        Me.fxgBills.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fxgBills.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgBills.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.fxgBills.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fxgBills.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDNum, Me.Service, Me.DateDue, Me.AmountDue, Me.PaidUnpaid})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgBills.DefaultCellStyle = DataGridViewCellStyle2
        Me.fxgBills.Location = New System.Drawing.Point(12, 69)
        Me.fxgBills.Name = "fxgBills"
        Me.fxgBills.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgBills.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.fxgBills.RowHeadersVisible = False
        Me.fxgBills.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.fxgBills.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.fxgBills.Size = New System.Drawing.Size(365, 544)
        Me.fxgBills.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(365, 23)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Bill List"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(394, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 20)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Bill Details"
        '
        'fxgPayHistory
        '
        Me.fxgPayHistory.AllowUserToAddRows = False
        Me.fxgPayHistory.BackgroundColor = System.Drawing.Color.White
        Me.fxgPayHistory.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fxgPayHistory.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgPayHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.fxgPayHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fxgPayHistory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LastPaid, Me.DueDate, Me.Amount, Me.MethodPayment})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgPayHistory.DefaultCellStyle = DataGridViewCellStyle5
        Me.fxgPayHistory.Location = New System.Drawing.Point(383, 358)
        Me.fxgPayHistory.Name = "fxgPayHistory"
        Me.fxgPayHistory.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgPayHistory.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.fxgPayHistory.RowHeadersVisible = False
        Me.fxgPayHistory.Size = New System.Drawing.Size(450, 255)
        Me.fxgPayHistory.TabIndex = 10
        '
        'LastPaid
        '
        Me.LastPaid.HeaderText = "Date Paid"
        Me.LastPaid.Name = "LastPaid"
        Me.LastPaid.ReadOnly = True
        Me.LastPaid.Width = 80
        '
        'DueDate
        '
        Me.DueDate.HeaderText = "For Bill Due On"
        Me.DueDate.Name = "DueDate"
        Me.DueDate.ReadOnly = True
        Me.DueDate.Width = 75
        '
        'Amount
        '
        Me.Amount.HeaderText = "Amount ($)"
        Me.Amount.Name = "Amount"
        Me.Amount.ReadOnly = True
        Me.Amount.Width = 90
        '
        'MethodPayment
        '
        Me.MethodPayment.HeaderText = "Method of Payment"
        Me.MethodPayment.Name = "MethodPayment"
        Me.MethodPayment.ReadOnly = True
        Me.MethodPayment.Width = 170
        '
        'mnuDeletePayment
        '
        Me.mnuDeletePayment.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDeletePay})
        Me.mnuDeletePayment.Name = "mnuDeletePayment"
        Me.mnuDeletePayment.Size = New System.Drawing.Size(167, 26)
        '
        'mnuDeletePay
        '
        Me.mnuDeletePay.Name = "mnuDeletePay"
        Me.mnuDeletePay.Size = New System.Drawing.Size(166, 22)
        Me.mnuDeletePay.Text = "Delete Payment..."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(381, 337)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 19)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Payment History"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(398, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 21)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Service"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtService
        '
        Me.txtService.Location = New System.Drawing.Point(527, 111)
        Me.txtService.Name = "txtService"
        Me.txtService.Size = New System.Drawing.Size(180, 20)
        Me.txtService.TabIndex = 13
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(527, 130)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(180, 20)
        Me.txtCompany.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(398, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 21)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Company"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(398, 149)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 22)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Billing Interval"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(527, 169)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(180, 20)
        Me.txtAmount.TabIndex = 16
        Me.txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(398, 169)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 21)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Expected Amount ($)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAccountNum
        '
        Me.txtAccountNum.Location = New System.Drawing.Point(527, 207)
        Me.txtAccountNum.Name = "txtAccountNum"
        Me.txtAccountNum.Size = New System.Drawing.Size(180, 20)
        Me.txtAccountNum.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(398, 207)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 21)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Account #"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWeblink
        '
        Me.txtWeblink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeblink.Location = New System.Drawing.Point(527, 226)
        Me.txtWeblink.Name = "txtWeblink"
        Me.txtWeblink.Size = New System.Drawing.Size(180, 20)
        Me.txtWeblink.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(398, 226)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(130, 21)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Weblink"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(398, 264)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 22)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Budget Category"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbInterval
        '
        Me.cmbInterval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInterval.FormattingEnabled = True
        Me.cmbInterval.Items.AddRange(New Object() {"Monthly", "Quarterly", "Annually", "Inactive"})
        Me.cmbInterval.Location = New System.Drawing.Point(527, 149)
        Me.cmbInterval.Name = "cmbInterval"
        Me.cmbInterval.Size = New System.Drawing.Size(180, 21)
        Me.cmbInterval.TabIndex = 15
        '
        'cmdPay
        '
        Me.cmdPay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPay.Location = New System.Drawing.Point(677, 329)
        Me.cmdPay.Name = "cmdPay"
        Me.cmdPay.Size = New System.Drawing.Size(156, 26)
        Me.cmdPay.TabIndex = 24
        Me.cmdPay.Text = "Mark Bill as Paid..."
        Me.cmdPay.UseVisualStyleBackColor = True
        '
        'cmbCategory
        '
        Me.cmbCategory.BackColor = System.Drawing.SystemColors.Window
        Me.cmbCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategory.FormattingEnabled = True
        Me.cmbCategory.Location = New System.Drawing.Point(527, 265)
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Size = New System.Drawing.Size(180, 21)
        Me.cmbCategory.TabIndex = 21
        '
        'cmdAddNew
        '
        Me.cmdAddNew.Location = New System.Drawing.Point(677, 38)
        Me.cmdAddNew.Name = "cmdAddNew"
        Me.cmdAddNew.Size = New System.Drawing.Size(156, 26)
        Me.cmdAddNew.TabIndex = 25
        Me.cmdAddNew.Text = "Create New Bill"
        Me.cmdAddNew.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(398, 284)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(130, 22)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "Method of Payment"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbPayMethod
        '
        Me.cmbPayMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPayMethod.FormattingEnabled = True
        Me.cmbPayMethod.Items.AddRange(New Object() {"Automatic Withdrawal", "Mastercard", "Visa", "Online Payment", "Cash", "Cheque"})
        Me.cmbPayMethod.Location = New System.Drawing.Point(527, 285)
        Me.cmbPayMethod.Name = "cmbPayMethod"
        Me.cmbPayMethod.Size = New System.Drawing.Size(180, 21)
        Me.cmbPayMethod.TabIndex = 22
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(716, 89)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(109, 26)
        Me.cmdSave.TabIndex = 23
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(577, 89)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 19)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "ID #"
        '
        'lblIDNum
        '
        Me.lblIDNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblIDNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIDNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDNum.Location = New System.Drawing.Point(609, 89)
        Me.lblIDNum.Name = "lblIDNum"
        Me.lblIDNum.Size = New System.Drawing.Size(98, 19)
        Me.lblIDNum.TabIndex = 34
        Me.lblIDNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(398, 188)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 21)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "Initial Due Date"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'datInitialDate
        '
        Me.datInitialDate.CustomFormat = "MMMM dd, yyyy"
        Me.datInitialDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.datInitialDate.Location = New System.Drawing.Point(527, 188)
        Me.datInitialDate.Name = "datInitialDate"
        Me.datInitialDate.Size = New System.Drawing.Size(180, 20)
        Me.datInitialDate.TabIndex = 17
        '
        'cmdDeleteBill
        '
        Me.cmdDeleteBill.Location = New System.Drawing.Point(716, 119)
        Me.cmdDeleteBill.Name = "cmdDeleteBill"
        Me.cmdDeleteBill.Size = New System.Drawing.Size(109, 26)
        Me.cmdDeleteBill.TabIndex = 26
        Me.cmdDeleteBill.Text = "Delete This Bill..."
        Me.cmdDeleteBill.UseVisualStyleBackColor = True
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(527, 245)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(180, 20)
        Me.txtTelephone.TabIndex = 20
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(398, 245)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(130, 21)
        Me.Label14.TabIndex = 39
        Me.Label14.Text = "Telephone #"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOpenBrowser
        '
        Me.lblOpenBrowser.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblOpenBrowser.Location = New System.Drawing.Point(713, 229)
        Me.lblOpenBrowser.Name = "lblOpenBrowser"
        Me.lblOpenBrowser.Size = New System.Drawing.Size(112, 17)
        Me.lblOpenBrowser.TabIndex = 41
        Me.lblOpenBrowser.TabStop = True
        Me.lblOpenBrowser.Text = "Open in Browser"
        '
        'chkHidePaid
        '
        Me.chkHidePaid.AutoSize = True
        Me.chkHidePaid.Location = New System.Drawing.Point(267, 45)
        Me.chkHidePaid.Name = "chkHidePaid"
        Me.chkHidePaid.Size = New System.Drawing.Size(166, 17)
        Me.chkHidePaid.TabIndex = 42
        Me.chkHidePaid.Text = "Hide bills that have been paid"
        Me.chkHidePaid.UseVisualStyleBackColor = True
        Me.chkHidePaid.Visible = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpDetailsBack})
        Me.ShapeContainer1.Size = New System.Drawing.Size(864, 595)
        Me.ShapeContainer1.TabIndex = 43
        Me.ShapeContainer1.TabStop = False
        '
        'shpDetailsBack
        '
        Me.shpDetailsBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.shpDetailsBack.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpDetailsBack.BorderColor = System.Drawing.Color.Black
        Me.shpDetailsBack.CornerRadius = 10
        Me.shpDetailsBack.Location = New System.Drawing.Point(383, 69)
        Me.shpDetailsBack.Name = "shpDetailsBack"
        Me.shpDetailsBack.Size = New System.Drawing.Size(449, 253)
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Green
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(12, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(821, 21)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "Bill Tracking"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuComments
        '
        Me.mnuComments.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommentsToolStripMenuItem})
        Me.mnuComments.Name = "mnuComments"
        Me.mnuComments.Size = New System.Drawing.Size(138, 26)
        '
        'CommentsToolStripMenuItem
        '
        Me.CommentsToolStripMenuItem.Name = "CommentsToolStripMenuItem"
        Me.CommentsToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.CommentsToolStripMenuItem.Text = "Comment..."
        '
        'IDNum
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.IDNum.DefaultCellStyle = DataGridViewCellStyle7
        Me.IDNum.HeaderText = "ID"
        Me.IDNum.Name = "IDNum"
        Me.IDNum.ReadOnly = True
        Me.IDNum.Width = 40
        '
        'Service
        '
        Me.Service.HeaderText = "Service"
        Me.Service.Name = "Service"
        Me.Service.ReadOnly = True
        Me.Service.Width = 135
        '
        'DateDue
        '
        Me.DateDue.HeaderText = "Due Date"
        Me.DateDue.Name = "DateDue"
        Me.DateDue.ReadOnly = True
        Me.DateDue.Width = 80
        '
        'AmountDue
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Padding = New System.Windows.Forms.Padding(0, 0, 50, 0)
        Me.AmountDue.DefaultCellStyle = DataGridViewCellStyle8
        Me.AmountDue.HeaderText = "Expected Due       ($)"
        Me.AmountDue.Name = "AmountDue"
        Me.AmountDue.ReadOnly = True
        Me.AmountDue.Width = 130
        '
        'PaidUnpaid
        '
        Me.PaidUnpaid.HeaderText = "Paid/Unpaid"
        Me.PaidUnpaid.Name = "PaidUnpaid"
        Me.PaidUnpaid.ReadOnly = True
        Me.PaidUnpaid.Visible = False
        Me.PaidUnpaid.Width = 80
        '
        'frmBills
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(864, 595)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmdAddNew)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdPay)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lblOpenBrowser)
        Me.Controls.Add(Me.lblIDNum)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmdDeleteBill)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.fxgPayHistory)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.fxgBills)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtService)
        Me.Controls.Add(Me.txtCompany)
        Me.Controls.Add(Me.cmbInterval)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.datInitialDate)
        Me.Controls.Add(Me.txtAccountNum)
        Me.Controls.Add(Me.txtWeblink)
        Me.Controls.Add(Me.txtTelephone)
        Me.Controls.Add(Me.cmbPayMethod)
        Me.Controls.Add(Me.cmbCategory)
        Me.Controls.Add(Me.chkHidePaid)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.MinimumSize = New System.Drawing.Size(880, 478)
        Me.Name = "frmBills"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Bill Tracking"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.fxgBills, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fxgPayHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuDeletePayment.ResumeLayout(False)
        Me.mnuComments.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fxgBills As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fxgPayHistory As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtService As System.Windows.Forms.TextBox
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtAccountNum As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtWeblink As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbInterval As System.Windows.Forms.ComboBox
    Friend WithEvents cmdPay As System.Windows.Forms.Button
    Friend WithEvents cmbCategory As System.Windows.Forms.ComboBox
    Friend WithEvents cmdAddNew As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbPayMethod As System.Windows.Forms.ComboBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblIDNum As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents datInitialDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents mnuDeletePayment As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuDeletePay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdDeleteBill As System.Windows.Forms.Button
    Friend WithEvents txtTelephone As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblOpenBrowser As LinkLabel
    Friend WithEvents chkHidePaid As System.Windows.Forms.CheckBox
    Friend WithEvents LastPaid As DataGridViewTextBoxColumn
    Friend WithEvents DueDate As DataGridViewTextBoxColumn
    Friend WithEvents Amount As DataGridViewTextBoxColumn
    Friend WithEvents MethodPayment As DataGridViewTextBoxColumn
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpDetailsBack As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents mnuComments As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CommentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IDNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Service As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateDue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountDue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaidUnpaid As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
