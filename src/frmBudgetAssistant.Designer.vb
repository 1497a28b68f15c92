Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBudgetAssistant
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBudgetAssistant))
        Me.shpForm = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.panStep1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtIncAmount = New System.Windows.Forms.TextBox()
        Me.txtIncomeSource = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.panStep2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lstExpenses = New System.Windows.Forms.ListBox()
        Me.txtIncAmount2 = New System.Windows.Forms.TextBox()
        Me.txtIncomeSource2 = New System.Windows.Forms.TextBox()
        Me.panStep3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lstSavingsGoals = New System.Windows.Forms.ListBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtOtherSavings1 = New System.Windows.Forms.TextBox()
        Me.txtOtherSavings2 = New System.Windows.Forms.TextBox()
        Me.panStep4 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.panStep1.SuspendLayout()
        Me.panStep2.SuspendLayout()
        Me.panStep3.SuspendLayout()
        Me.panStep4.SuspendLayout()
        Me.SuspendLayout()
        '
        'shpForm
        '
        Me.shpForm.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.shpForm.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpForm.CornerRadius = 10
        Me.shpForm.Location = New System.Drawing.Point(5, 4)
        Me.shpForm.Name = "shpForm"
        Me.shpForm.Size = New System.Drawing.Size(368, 418)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpForm})
        Me.ShapeContainer1.Size = New System.Drawing.Size(383, 432)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Budget Wizard"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 50)
        Me.Label2.MaximumSize = New System.Drawing.Size(360, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(341, 40)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "This wizard will guide you through creating your first budget"
        '
        'panStep1
        '
        Me.panStep1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.panStep1.Controls.Add(Me.txtIncAmount2)
        Me.panStep1.Controls.Add(Me.txtIncomeSource2)
        Me.panStep1.Controls.Add(Me.Label7)
        Me.panStep1.Controls.Add(Me.Label6)
        Me.panStep1.Controls.Add(Me.txtIncAmount)
        Me.panStep1.Controls.Add(Me.txtIncomeSource)
        Me.panStep1.Controls.Add(Me.Label5)
        Me.panStep1.Controls.Add(Me.Label4)
        Me.panStep1.Controls.Add(Me.Label3)
        Me.panStep1.Location = New System.Drawing.Point(17, 93)
        Me.panStep1.Name = "panStep1"
        Me.panStep1.Size = New System.Drawing.Size(350, 289)
        Me.panStep1.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(141, 146)
        Me.Label7.MaximumSize = New System.Drawing.Size(360, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 20)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Amount ($)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 146)
        Me.Label6.MaximumSize = New System.Drawing.Size(360, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 20)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Income"
        '
        'txtIncAmount
        '
        Me.txtIncAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIncAmount.Location = New System.Drawing.Point(145, 169)
        Me.txtIncAmount.Name = "txtIncAmount"
        Me.txtIncAmount.Size = New System.Drawing.Size(100, 24)
        Me.txtIncAmount.TabIndex = 7
        Me.txtIncAmount.Text = "0"
        Me.txtIncAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIncomeSource
        '
        Me.txtIncomeSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIncomeSource.Location = New System.Drawing.Point(17, 169)
        Me.txtIncomeSource.Name = "txtIncomeSource"
        Me.txtIncomeSource.Size = New System.Drawing.Size(100, 24)
        Me.txtIncomeSource.TabIndex = 6
        Me.txtIncomeSource.Text = "Paycheque"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 54)
        Me.Label5.MaximumSize = New System.Drawing.Size(340, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(338, 80)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Fill in all your sources of income for the month in the space provided here.  You " & _
    "can make changes to it from the Income Sources section on the Budget Screen"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 23)
        Me.Label4.MaximumSize = New System.Drawing.Size(360, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(198, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Record Monthly Income"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 3)
        Me.Label3.MaximumSize = New System.Drawing.Size(360, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Step 1"
        '
        'cmdNext
        '
        Me.cmdNext.Location = New System.Drawing.Point(288, 388)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(75, 23)
        Me.cmdNext.TabIndex = 4
        Me.cmdNext.Text = "Next"
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(196, 388)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Close"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'panStep2
        '
        Me.panStep2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.panStep2.Controls.Add(Me.lstExpenses)
        Me.panStep2.Controls.Add(Me.Label10)
        Me.panStep2.Controls.Add(Me.Label11)
        Me.panStep2.Controls.Add(Me.Label12)
        Me.panStep2.Location = New System.Drawing.Point(17, 93)
        Me.panStep2.Name = "panStep2"
        Me.panStep2.Size = New System.Drawing.Size(350, 289)
        Me.panStep2.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 54)
        Me.Label10.MaximumSize = New System.Drawing.Size(340, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(336, 40)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Select from the list any monthly expenses that apply to you."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 23)
        Me.Label11.MaximumSize = New System.Drawing.Size(360, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(210, 20)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Select Monthly Expenses"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 3)
        Me.Label12.MaximumSize = New System.Drawing.Size(360, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 20)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Step 2"
        '
        'lstExpenses
        '
        Me.lstExpenses.ColumnWidth = 160
        Me.lstExpenses.FormattingEnabled = True
        Me.lstExpenses.Items.AddRange(New Object() {"Mortgage", "Property Taxes", "Condo Fees", "Rent", "Hydro/Electricity", "Natural Gas", "Water", "Furnace Payments/Rental", "Water Heater Payments/Rental", "Cable/Satellite TV", "Internet", "Home Phone", "Cellphones", "Groceries", "Eating Out", "Pet Food", "Car Payments", "Car Insurance", "Gasoline", "Transit Passes", "Parking", "Vehicle Maintenance", "Clothing", "Gifts", "Charity", "Tithe", "Household Supplies", "School Supplies", "Office Supplies", "Union Dues", "Childcare", "Debt Repayment", "Investment Contributions", "Medical", "Entertainment", "Hobby Costs", "Club Dues", "Sports Dues", "Fitness Membership Dues", "Other"})
        Me.lstExpenses.Location = New System.Drawing.Point(13, 101)
        Me.lstExpenses.MultiColumn = True
        Me.lstExpenses.Name = "lstExpenses"
        Me.lstExpenses.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstExpenses.Size = New System.Drawing.Size(332, 186)
        Me.lstExpenses.TabIndex = 6
        '
        'txtIncAmount2
        '
        Me.txtIncAmount2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIncAmount2.Location = New System.Drawing.Point(145, 199)
        Me.txtIncAmount2.Name = "txtIncAmount2"
        Me.txtIncAmount2.Size = New System.Drawing.Size(100, 24)
        Me.txtIncAmount2.TabIndex = 11
        Me.txtIncAmount2.Text = "0"
        Me.txtIncAmount2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIncomeSource2
        '
        Me.txtIncomeSource2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIncomeSource2.Location = New System.Drawing.Point(17, 199)
        Me.txtIncomeSource2.Name = "txtIncomeSource2"
        Me.txtIncomeSource2.Size = New System.Drawing.Size(100, 24)
        Me.txtIncomeSource2.TabIndex = 10
        Me.txtIncomeSource2.Text = "Other Income"
        '
        'panStep3
        '
        Me.panStep3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.panStep3.Controls.Add(Me.txtOtherSavings2)
        Me.panStep3.Controls.Add(Me.txtOtherSavings1)
        Me.panStep3.Controls.Add(Me.Label14)
        Me.panStep3.Controls.Add(Me.lstSavingsGoals)
        Me.panStep3.Controls.Add(Me.Label8)
        Me.panStep3.Controls.Add(Me.Label9)
        Me.panStep3.Controls.Add(Me.Label13)
        Me.panStep3.Location = New System.Drawing.Point(17, 93)
        Me.panStep3.Name = "panStep3"
        Me.panStep3.Size = New System.Drawing.Size(350, 289)
        Me.panStep3.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(9, 54)
        Me.Label8.MaximumSize = New System.Drawing.Size(340, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(287, 40)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Choose your savings goals from the list provided below"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 23)
        Me.Label9.MaximumSize = New System.Drawing.Size(360, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(190, 20)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Choose Savings Goals"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 3)
        Me.Label13.MaximumSize = New System.Drawing.Size(360, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(62, 20)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Step 3"
        '
        'lstSavingsGoals
        '
        Me.lstSavingsGoals.ColumnWidth = 165
        Me.lstSavingsGoals.FormattingEnabled = True
        Me.lstSavingsGoals.Items.AddRange(New Object() {"Emergency Fund", "Vacation", "New Car", "Home Renovations", "Recreational Vehicle", "Furniture", "Wedding", "House Downpayment", "General Savings"})
        Me.lstSavingsGoals.Location = New System.Drawing.Point(14, 97)
        Me.lstSavingsGoals.MultiColumn = True
        Me.lstSavingsGoals.Name = "lstSavingsGoals"
        Me.lstSavingsGoals.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstSavingsGoals.Size = New System.Drawing.Size(332, 95)
        Me.lstSavingsGoals.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(13, 201)
        Me.Label14.MaximumSize = New System.Drawing.Size(340, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(124, 20)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Or add your own"
        '
        'txtOtherSavings1
        '
        Me.txtOtherSavings1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOtherSavings1.Location = New System.Drawing.Point(14, 224)
        Me.txtOtherSavings1.Name = "txtOtherSavings1"
        Me.txtOtherSavings1.Size = New System.Drawing.Size(161, 24)
        Me.txtOtherSavings1.TabIndex = 9
        Me.txtOtherSavings1.Text = "Other Savings Goal"
        '
        'txtOtherSavings2
        '
        Me.txtOtherSavings2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOtherSavings2.Location = New System.Drawing.Point(14, 254)
        Me.txtOtherSavings2.Name = "txtOtherSavings2"
        Me.txtOtherSavings2.Size = New System.Drawing.Size(161, 24)
        Me.txtOtherSavings2.TabIndex = 10
        Me.txtOtherSavings2.Text = "Other Savings Goal"
        '
        'panStep4
        '
        Me.panStep4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.panStep4.Controls.Add(Me.Label17)
        Me.panStep4.Controls.Add(Me.Label18)
        Me.panStep4.Controls.Add(Me.Label19)
        Me.panStep4.Location = New System.Drawing.Point(17, 93)
        Me.panStep4.Name = "panStep4"
        Me.panStep4.Size = New System.Drawing.Size(350, 289)
        Me.panStep4.TabIndex = 9
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(8, 54)
        Me.Label17.MaximumSize = New System.Drawing.Size(340, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(338, 208)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = resources.GetString("Label17.Text")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(3, 23)
        Me.Label18.MaximumSize = New System.Drawing.Size(360, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(260, 20)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Fill in Expense/Saving Amounts"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(3, 3)
        Me.Label19.MaximumSize = New System.Drawing.Size(360, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 20)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Step 4"
        '
        'frmBudgetAssistant
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ClientSize = New System.Drawing.Size(383, 432)
        Me.Controls.Add(Me.panStep4)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.panStep3)
        Me.Controls.Add(Me.panStep2)
        Me.Controls.Add(Me.panStep1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmBudgetAssistant"
        Me.Text = "frmBudgetAssistant"
        Me.TransparencyKey = System.Drawing.SystemColors.ControlDarkDark
        Me.panStep1.ResumeLayout(False)
        Me.panStep1.PerformLayout()
        Me.panStep2.ResumeLayout(False)
        Me.panStep2.PerformLayout()
        Me.panStep3.ResumeLayout(False)
        Me.panStep3.PerformLayout()
        Me.panStep4.ResumeLayout(False)
        Me.panStep4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents shpForm As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents panStep1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtIncAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtIncomeSource As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents panStep2 As System.Windows.Forms.Panel
    Friend WithEvents lstExpenses As System.Windows.Forms.ListBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtIncAmount2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIncomeSource2 As System.Windows.Forms.TextBox
    Friend WithEvents panStep3 As System.Windows.Forms.Panel
    Friend WithEvents txtOtherSavings2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOtherSavings1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lstSavingsGoals As System.Windows.Forms.ListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents panStep4 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
