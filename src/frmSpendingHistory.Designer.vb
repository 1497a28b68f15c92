<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpendingHistory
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim DataGridViewCellStyle99 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle102 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle100 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle101 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle98 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title3 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle96 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title4 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle97 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabCharts = New System.Windows.Forms.TabControl()
        Me.tabTotSpending = New System.Windows.Forms.TabPage()
        Me.chtTotSpending = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.datEnd = New System.Windows.Forms.DateTimePicker()
        Me.datStart = New System.Windows.Forms.DateTimePicker()
        Me.fxgTotSpending = New System.Windows.Forms.DataGridView()
        Me.Category = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Budget = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Spent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabCatSpending = New System.Windows.Forms.TabPage()
        Me.chtCatSpending = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.cmdGraph2 = New System.Windows.Forms.Button()
        Me.datStart2 = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbCategory2 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.fxgCategorySpending = New System.Windows.Forms.DataGridView()
        Me.Month = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Spending = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabIncome = New System.Windows.Forms.TabPage()
        Me.chtIncome = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.cmdGraph4 = New System.Windows.Forms.Button()
        Me.datStart4 = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.fxgIncome = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabBalTrend = New System.Windows.Forms.TabPage()
        Me.chtBalance = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.optLast90 = New System.Windows.Forms.RadioButton()
        Me.datEnding = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.fxgBalance = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.optLastMonth = New System.Windows.Forms.RadioButton()
        Me.optLastYear = New System.Windows.Forms.RadioButton()
        Me.chkFromZero = New System.Windows.Forms.CheckBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtKeyword = New System.Windows.Forms.TextBox()
        Me.tabCharts.SuspendLayout()
        Me.tabTotSpending.SuspendLayout()
        CType(Me.chtTotSpending, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fxgTotSpending, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCatSpending.SuspendLayout()
        CType(Me.chtCatSpending, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fxgCategorySpending, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabIncome.SuspendLayout()
        CType(Me.chtIncome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fxgIncome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBalTrend.SuspendLayout()
        CType(Me.chtBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fxgBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabCharts
        '
        Me.tabCharts.Controls.Add(Me.tabTotSpending)
        Me.tabCharts.Controls.Add(Me.tabCatSpending)
        Me.tabCharts.Controls.Add(Me.tabIncome)
        Me.tabCharts.Controls.Add(Me.tabBalTrend)
        Me.tabCharts.Location = New System.Drawing.Point(8, 32)
        Me.tabCharts.Name = "tabCharts"
        Me.tabCharts.SelectedIndex = 0
        Me.tabCharts.Size = New System.Drawing.Size(1031, 488)
        Me.tabCharts.TabIndex = 2
        '
        'tabTotSpending
        '
        Me.tabTotSpending.Controls.Add(Me.chtTotSpending)
        Me.tabTotSpending.Controls.Add(Me.Label2)
        Me.tabTotSpending.Controls.Add(Me.Label1)
        Me.tabTotSpending.Controls.Add(Me.datEnd)
        Me.tabTotSpending.Controls.Add(Me.datStart)
        Me.tabTotSpending.Controls.Add(Me.fxgTotSpending)
        Me.tabTotSpending.Location = New System.Drawing.Point(4, 22)
        Me.tabTotSpending.Name = "tabTotSpending"
        Me.tabTotSpending.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTotSpending.Size = New System.Drawing.Size(1023, 462)
        Me.tabTotSpending.TabIndex = 0
        Me.tabTotSpending.Text = "Total Spending"
        Me.tabTotSpending.UseVisualStyleBackColor = True
        '
        'chtTotSpending
        '
        ChartArea1.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelAutoFitStyle = CType((((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea1.AxisX.LabelStyle.Angle = 90
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisX.LabelStyle.TruncatedLabels = True
        ChartArea1.AxisX.MaximumAutoSize = 25.0!
        ChartArea1.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea1.AxisY.Title = "$"
        ChartArea1.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.Name = "ChartArea1"
        Me.chtTotSpending.ChartAreas.Add(ChartArea1)
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend2.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Column
        Legend2.Name = "Legend1"
        Me.chtTotSpending.Legends.Add(Legend2)
        Me.chtTotSpending.Location = New System.Drawing.Point(242, 8)
        Me.chtTotSpending.Name = "chtTotSpending"
        Me.chtTotSpending.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series3.ChartArea = "ChartArea1"
        Series3.Legend = "Legend1"
        Series3.LegendText = "Budget (based on current budget used)"
        Series3.Name = "Budget"
        Series4.ChartArea = "ChartArea1"
        Series4.Legend = "Legend1"
        Series4.Name = "Spending"
        Me.chtTotSpending.Series.Add(Series3)
        Me.chtTotSpending.Series.Add(Series4)
        Me.chtTotSpending.Size = New System.Drawing.Size(732, 470)
        Me.chtTotSpending.TabIndex = 2
        Me.chtTotSpending.Text = "Chart1"
        Title1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.Name = "Title1"
        Title1.Text = "Total Spending"
        Me.chtTotSpending.Titles.Add(Title1)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Ending Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Starting Date"
        '
        'datEnd
        '
        Me.datEnd.CustomFormat = "MMMM dd, yyyy"
        Me.datEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.datEnd.Location = New System.Drawing.Point(6, 74)
        Me.datEnd.Name = "datEnd"
        Me.datEnd.Size = New System.Drawing.Size(230, 20)
        Me.datEnd.TabIndex = 5
        '
        'datStart
        '
        Me.datStart.CustomFormat = "MMMM dd, yyyy"
        Me.datStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.datStart.Location = New System.Drawing.Point(6, 26)
        Me.datStart.Name = "datStart"
        Me.datStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.datStart.Size = New System.Drawing.Size(230, 20)
        Me.datStart.TabIndex = 4
        '
        'fxgTotSpending
        '
        Me.fxgTotSpending.AllowUserToAddRows = False
        Me.fxgTotSpending.AllowUserToResizeRows = False
        Me.fxgTotSpending.BackgroundColor = System.Drawing.Color.White
        Me.fxgTotSpending.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle85.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle85.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle85.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle85.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle85.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgTotSpending.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle85
        Me.fxgTotSpending.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fxgTotSpending.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Category, Me.Budget, Me.Spent})
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle84.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle84.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle84.SelectionBackColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle84.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle84.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgTotSpending.DefaultCellStyle = DataGridViewCellStyle84
        Me.fxgTotSpending.EnableHeadersVisualStyles = False
        Me.fxgTotSpending.Location = New System.Drawing.Point(6, 100)
        Me.fxgTotSpending.Name = "fxgTotSpending"
        Me.fxgTotSpending.ReadOnly = True
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle89.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle89.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle89.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle89.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle89.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgTotSpending.RowHeadersDefaultCellStyle = DataGridViewCellStyle89
        Me.fxgTotSpending.RowHeadersVisible = False
        Me.fxgTotSpending.Size = New System.Drawing.Size(230, 376)
        Me.fxgTotSpending.TabIndex = 3
        '
        'Category
        '
        Me.Category.HeaderText = "Category"
        Me.Category.Name = "Category"
        Me.Category.ReadOnly = True
        Me.Category.Width = 105
        '
        'Budget
        '
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle86.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Budget.DefaultCellStyle = DataGridViewCellStyle86
        Me.Budget.HeaderText = "Budget"
        Me.Budget.Name = "Budget"
        Me.Budget.ReadOnly = True
        Me.Budget.Width = 60
        '
        'Spent
        '
        DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle87.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Spent.DefaultCellStyle = DataGridViewCellStyle87
        Me.Spent.HeaderText = "Spent"
        Me.Spent.Name = "Spent"
        Me.Spent.ReadOnly = True
        Me.Spent.Width = 60
        '
        'tabCatSpending
        '
        Me.tabCatSpending.Controls.Add(Me.txtKeyword)
        Me.tabCatSpending.Controls.Add(Me.Label3)
        Me.tabCatSpending.Controls.Add(Me.chtCatSpending)
        Me.tabCatSpending.Controls.Add(Me.cmdGraph2)
        Me.tabCatSpending.Controls.Add(Me.datStart2)
        Me.tabCatSpending.Controls.Add(Me.Label5)
        Me.tabCatSpending.Controls.Add(Me.cmbCategory2)
        Me.tabCatSpending.Controls.Add(Me.Label4)
        Me.tabCatSpending.Controls.Add(Me.fxgCategorySpending)
        Me.tabCatSpending.Location = New System.Drawing.Point(4, 22)
        Me.tabCatSpending.Name = "tabCatSpending"
        Me.tabCatSpending.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCatSpending.Size = New System.Drawing.Size(1023, 462)
        Me.tabCatSpending.TabIndex = 1
        Me.tabCatSpending.Text = "Category Spending"
        Me.tabCatSpending.UseVisualStyleBackColor = True
        '
        'chtCatSpending
        '
        ChartArea3.AxisX.Interval = 1.0R
        ChartArea3.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea3.AxisX.IsLabelAutoFit = False
        ChartArea3.AxisX.LabelStyle.Angle = 90
        ChartArea3.AxisX.MajorTickMark.Interval = 12.0R
        ChartArea3.AxisX.Title = "Months"
        ChartArea3.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea3.AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea3.AxisY.Title = "$"
        ChartArea3.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea3.Name = "ChartArea1"
        Me.chtCatSpending.ChartAreas.Add(ChartArea3)
        Legend1.Name = "Legend1"
        Me.chtCatSpending.Legends.Add(Legend1)
        Me.chtCatSpending.Location = New System.Drawing.Point(198, 6)
        Me.chtCatSpending.Name = "chtCatSpending"
        Me.chtCatSpending.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series1.BorderWidth = 2
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Legend = "Legend1"
        Series1.LegendText = "Budget (based on current budged used)"
        Series1.Name = "Budget"
        Series2.BorderWidth = 5
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Legend = "Legend1"
        Series2.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
        Series2.Name = "Spending"
        Me.chtCatSpending.Series.Add(Series1)
        Me.chtCatSpending.Series.Add(Series2)
        Me.chtCatSpending.Size = New System.Drawing.Size(817, 470)
        Me.chtCatSpending.TabIndex = 4
        Me.chtCatSpending.Text = "Chart2"
        Title2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title2.Name = "Title1"
        Title2.Text = "Category Spending Selected 12 Month Period"
        Me.chtCatSpending.Titles.Add(Title2)
        '
        'cmdGraph2
        '
        Me.cmdGraph2.Location = New System.Drawing.Point(102, 109)
        Me.cmdGraph2.Name = "cmdGraph2"
        Me.cmdGraph2.Size = New System.Drawing.Size(90, 23)
        Me.cmdGraph2.TabIndex = 11
        Me.cmdGraph2.Text = "Graph"
        Me.cmdGraph2.UseVisualStyleBackColor = True
        '
        'datStart2
        '
        Me.datStart2.CustomFormat = "MMMM dd, yyyy"
        Me.datStart2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.datStart2.Location = New System.Drawing.Point(9, 83)
        Me.datStart2.Name = "datStart2"
        Me.datStart2.Size = New System.Drawing.Size(183, 20)
        Me.datStart2.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Last 12 mo Ending On"
        '
        'cmbCategory2
        '
        Me.cmbCategory2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategory2.FormattingEnabled = True
        Me.cmbCategory2.Location = New System.Drawing.Point(61, 9)
        Me.cmbCategory2.Name = "cmbCategory2"
        Me.cmbCategory2.Size = New System.Drawing.Size(131, 21)
        Me.cmbCategory2.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Category"
        '
        'fxgCategorySpending
        '
        Me.fxgCategorySpending.AllowUserToAddRows = False
        Me.fxgCategorySpending.AllowUserToResizeRows = False
        Me.fxgCategorySpending.BackgroundColor = System.Drawing.Color.White
        Me.fxgCategorySpending.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle99.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle99.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle99.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle99.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle99.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle99.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgCategorySpending.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle99
        Me.fxgCategorySpending.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fxgCategorySpending.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Month, Me.DataGridViewTextBoxColumn1, Me.Spending})
        DataGridViewCellStyle102.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle102.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle102.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle102.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle102.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle102.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgCategorySpending.DefaultCellStyle = DataGridViewCellStyle102
        Me.fxgCategorySpending.EnableHeadersVisualStyles = False
        Me.fxgCategorySpending.Location = New System.Drawing.Point(3, 138)
        Me.fxgCategorySpending.Name = "fxgCategorySpending"
        Me.fxgCategorySpending.ReadOnly = True
        DataGridViewCellStyle100.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle100.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle100.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle100.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle100.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle100.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgCategorySpending.RowHeadersDefaultCellStyle = DataGridViewCellStyle100
        Me.fxgCategorySpending.RowHeadersVisible = False
        Me.fxgCategorySpending.Size = New System.Drawing.Size(189, 338)
        Me.fxgCategorySpending.TabIndex = 5
        '
        'Month
        '
        Me.Month.HeaderText = "Month"
        Me.Month.Name = "Month"
        Me.Month.ReadOnly = True
        Me.Month.Width = 65
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle101.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle101.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle101
        Me.DataGridViewTextBoxColumn1.HeaderText = "Budget"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'Spending
        '
        DataGridViewCellStyle98.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle98.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Spending.DefaultCellStyle = DataGridViewCellStyle98
        Me.Spending.HeaderText = "Spending"
        Me.Spending.Name = "Spending"
        Me.Spending.ReadOnly = True
        Me.Spending.Width = 60
        '
        'tabIncome
        '
        Me.tabIncome.Controls.Add(Me.chtIncome)
        Me.tabIncome.Controls.Add(Me.cmdGraph4)
        Me.tabIncome.Controls.Add(Me.datStart4)
        Me.tabIncome.Controls.Add(Me.Label7)
        Me.tabIncome.Controls.Add(Me.fxgIncome)
        Me.tabIncome.Location = New System.Drawing.Point(4, 22)
        Me.tabIncome.Name = "tabIncome"
        Me.tabIncome.Padding = New System.Windows.Forms.Padding(3)
        Me.tabIncome.Size = New System.Drawing.Size(1023, 462)
        Me.tabIncome.TabIndex = 3
        Me.tabIncome.Text = "Income"
        Me.tabIncome.UseVisualStyleBackColor = True
        '
        'chtIncome
        '
        Me.chtIncome.BackColor = System.Drawing.Color.Transparent
        ChartArea2.AxisX.Interval = 1.0R
        ChartArea2.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.AxisX.LabelStyle.Angle = 90
        ChartArea2.AxisX.MajorTickMark.Interval = 12.0R
        ChartArea2.AxisY.MinorGrid.Enabled = True
        ChartArea2.AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea2.AxisY.Title = "$"
        ChartArea2.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.Name = "ChartArea1"
        Me.chtIncome.ChartAreas.Add(ChartArea2)
        Legend4.Name = "Legend1"
        Me.chtIncome.Legends.Add(Legend4)
        Me.chtIncome.Location = New System.Drawing.Point(198, 6)
        Me.chtIncome.Name = "chtIncome"
        Me.chtIncome.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series6.BorderWidth = 2
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Legend = "Legend1"
        Series6.Name = "Budget"
        Series7.BorderWidth = 5
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.Legend = "Legend1"
        Series7.MarkerBorderColor = System.Drawing.Color.Transparent
        Series7.MarkerSize = 9
        Series7.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
        Series7.Name = "Actual"
        Me.chtIncome.Series.Add(Series6)
        Me.chtIncome.Series.Add(Series7)
        Me.chtIncome.Size = New System.Drawing.Size(818, 470)
        Me.chtIncome.TabIndex = 14
        Me.chtIncome.Text = "Chart2"
        Title3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title3.Name = "Title1"
        Title3.Text = "Income Selected 12 Month Period"
        Me.chtIncome.Titles.Add(Title3)
        '
        'cmdGraph4
        '
        Me.cmdGraph4.Location = New System.Drawing.Point(105, 53)
        Me.cmdGraph4.Name = "cmdGraph4"
        Me.cmdGraph4.Size = New System.Drawing.Size(90, 23)
        Me.cmdGraph4.TabIndex = 18
        Me.cmdGraph4.Text = "Graph"
        Me.cmdGraph4.UseVisualStyleBackColor = True
        '
        'datStart4
        '
        Me.datStart4.CustomFormat = "MMMM dd, yyyy"
        Me.datStart4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.datStart4.Location = New System.Drawing.Point(3, 27)
        Me.datStart4.Name = "datStart4"
        Me.datStart4.Size = New System.Drawing.Size(192, 20)
        Me.datStart4.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Last 12 mo Ending On"
        '
        'fxgIncome
        '
        Me.fxgIncome.AllowUserToAddRows = False
        Me.fxgIncome.AllowUserToResizeRows = False
        Me.fxgIncome.BackgroundColor = System.Drawing.Color.White
        Me.fxgIncome.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle91.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle91.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle91.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle91.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle91.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgIncome.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle91
        Me.fxgIncome.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fxgIncome.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        DataGridViewCellStyle96.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle96.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle96.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle96.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle96.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle96.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgIncome.DefaultCellStyle = DataGridViewCellStyle96
        Me.fxgIncome.EnableHeadersVisualStyles = False
        Me.fxgIncome.Location = New System.Drawing.Point(3, 82)
        Me.fxgIncome.Name = "fxgIncome"
        Me.fxgIncome.ReadOnly = True
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle92.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle92.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle92.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle92.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle92.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgIncome.RowHeadersDefaultCellStyle = DataGridViewCellStyle92
        Me.fxgIncome.RowHeadersVisible = False
        Me.fxgIncome.Size = New System.Drawing.Size(189, 363)
        Me.fxgIncome.TabIndex = 15
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Month"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 65
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle93.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle93
        Me.DataGridViewTextBoxColumn3.HeaderText = "Budget"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle94.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle94.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle94
        Me.DataGridViewTextBoxColumn4.HeaderText = "Actual"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'tabBalTrend
        '
        Me.tabBalTrend.Controls.Add(Me.chtBalance)
        Me.tabBalTrend.Controls.Add(Me.optLast90)
        Me.tabBalTrend.Controls.Add(Me.datEnding)
        Me.tabBalTrend.Controls.Add(Me.Label11)
        Me.tabBalTrend.Controls.Add(Me.fxgBalance)
        Me.tabBalTrend.Controls.Add(Me.optLastMonth)
        Me.tabBalTrend.Controls.Add(Me.optLastYear)
        Me.tabBalTrend.Controls.Add(Me.chkFromZero)
        Me.tabBalTrend.Location = New System.Drawing.Point(4, 22)
        Me.tabBalTrend.Name = "tabBalTrend"
        Me.tabBalTrend.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBalTrend.Size = New System.Drawing.Size(1023, 462)
        Me.tabBalTrend.TabIndex = 4
        Me.tabBalTrend.Text = "Balance Trend"
        Me.tabBalTrend.UseVisualStyleBackColor = True
        '
        'chtBalance
        '
        ChartArea5.AxisX.Interval = 1.0R
        ChartArea5.AxisX.IsLabelAutoFit = False
        ChartArea5.AxisX.LabelStyle.Angle = 90
        ChartArea5.AxisX.MajorTickMark.Interval = 12.0R
        ChartArea5.AxisY.IsStartedFromZero = False
        ChartArea5.AxisY.MinorGrid.Enabled = True
        ChartArea5.AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea5.AxisY.Title = "$"
        ChartArea5.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea5.Name = "Balance"
        Me.chtBalance.ChartAreas.Add(ChartArea5)
        Legend3.Name = "Legend1"
        Me.chtBalance.Legends.Add(Legend3)
        Me.chtBalance.Location = New System.Drawing.Point(172, 6)
        Me.chtBalance.Name = "chtBalance"
        Me.chtBalance.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series5.BorderWidth = 4
        Series5.ChartArea = "Balance"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Legend = "Legend1"
        Series5.Name = "Balance"
        Me.chtBalance.Series.Add(Series5)
        Me.chtBalance.Size = New System.Drawing.Size(844, 454)
        Me.chtBalance.TabIndex = 14
        Me.chtBalance.Text = "Balance History"
        Title4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title4.Name = "Title1"
        Title4.Text = "Balance History"
        Me.chtBalance.Titles.Add(Title4)
        '
        'optLast90
        '
        Me.optLast90.AutoSize = True
        Me.optLast90.Location = New System.Drawing.Point(17, 37)
        Me.optLast90.Name = "optLast90"
        Me.optLast90.Size = New System.Drawing.Size(119, 17)
        Me.optLast90.TabIndex = 23
        Me.optLast90.TabStop = True
        Me.optLast90.Text = "Show 90 day period"
        Me.optLast90.UseVisualStyleBackColor = True
        '
        'datEnding
        '
        Me.datEnding.CustomFormat = "MMMM dd, yyyy"
        Me.datEnding.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.datEnding.Location = New System.Drawing.Point(17, 100)
        Me.datEnding.Name = "datEnding"
        Me.datEnding.Size = New System.Drawing.Size(149, 20)
        Me.datEnding.TabIndex = 22
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(14, 84)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Ending"
        '
        'fxgBalance
        '
        Me.fxgBalance.AllowUserToAddRows = False
        Me.fxgBalance.AllowUserToResizeRows = False
        Me.fxgBalance.BackgroundColor = System.Drawing.Color.White
        Me.fxgBalance.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle88.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle88.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle88.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle88.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle88.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgBalance.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle88
        Me.fxgBalance.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.fxgBalance.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn7})
        DataGridViewCellStyle90.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle90.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle90.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle90.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle90.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle90.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fxgBalance.DefaultCellStyle = DataGridViewCellStyle90
        Me.fxgBalance.EnableHeadersVisualStyles = False
        Me.fxgBalance.Location = New System.Drawing.Point(17, 153)
        Me.fxgBalance.Name = "fxgBalance"
        Me.fxgBalance.ReadOnly = True
        DataGridViewCellStyle97.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle97.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle97.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle97.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle97.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle97.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fxgBalance.RowHeadersDefaultCellStyle = DataGridViewCellStyle97
        Me.fxgBalance.RowHeadersVisible = False
        Me.fxgBalance.Size = New System.Drawing.Size(149, 303)
        Me.fxgBalance.TabIndex = 16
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
        DataGridViewCellStyle95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle95.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle95
        Me.DataGridViewTextBoxColumn7.HeaderText = "Balance"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 60
        '
        'optLastMonth
        '
        Me.optLastMonth.AutoSize = True
        Me.optLastMonth.Location = New System.Drawing.Point(17, 60)
        Me.optLastMonth.Name = "optLastMonth"
        Me.optLastMonth.Size = New System.Drawing.Size(119, 17)
        Me.optLastMonth.TabIndex = 1
        Me.optLastMonth.TabStop = True
        Me.optLastMonth.Text = "Show 30 day period"
        Me.optLastMonth.UseVisualStyleBackColor = True
        '
        'optLastYear
        '
        Me.optLastYear.AutoSize = True
        Me.optLastYear.Location = New System.Drawing.Point(17, 14)
        Me.optLastYear.Name = "optLastYear"
        Me.optLastYear.Size = New System.Drawing.Size(131, 17)
        Me.optLastYear.TabIndex = 0
        Me.optLastYear.TabStop = True
        Me.optLastYear.Text = "Show 12 month period"
        Me.optLastYear.UseVisualStyleBackColor = True
        '
        'chkFromZero
        '
        Me.chkFromZero.AutoSize = True
        Me.chkFromZero.Location = New System.Drawing.Point(17, 130)
        Me.chkFromZero.Name = "chkFromZero"
        Me.chkFromZero.Size = New System.Drawing.Size(120, 17)
        Me.chkFromZero.TabIndex = 24
        Me.chkFromZero.Text = "Scale Starts at Zero"
        Me.chkFromZero.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Green
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(9, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(914, 20)
        Me.lblTitle.TabIndex = 46
        Me.lblTitle.Text = "Financial Reporting"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Keyword"
        '
        'txtKeyword
        '
        Me.txtKeyword.Location = New System.Drawing.Point(61, 36)
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(131, 20)
        Me.txtKeyword.TabIndex = 13
        '
        'frmSpendingHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1047, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.tabCharts)
        Me.Name = "frmSpendingHistory"
        Me.ShowIcon = False
        Me.Text = "Financial Reports"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tabCharts.ResumeLayout(False)
        Me.tabTotSpending.ResumeLayout(False)
        Me.tabTotSpending.PerformLayout()
        CType(Me.chtTotSpending, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fxgTotSpending, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCatSpending.ResumeLayout(False)
        Me.tabCatSpending.PerformLayout()
        CType(Me.chtCatSpending, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fxgCategorySpending, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabIncome.ResumeLayout(False)
        Me.tabIncome.PerformLayout()
        CType(Me.chtIncome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fxgIncome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBalTrend.ResumeLayout(False)
        Me.tabBalTrend.PerformLayout()
        CType(Me.chtBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fxgBalance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabCharts As System.Windows.Forms.TabControl
    Friend WithEvents tabTotSpending As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents datEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents datStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents fxgTotSpending As System.Windows.Forms.DataGridView
    Friend WithEvents chtTotSpending As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents tabCatSpending As System.Windows.Forms.TabPage
    Friend WithEvents fxgCategorySpending As System.Windows.Forms.DataGridView
    Friend WithEvents chtCatSpending As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents datStart2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbCategory2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdGraph2 As System.Windows.Forms.Button
    Friend WithEvents tabIncome As System.Windows.Forms.TabPage
    Friend WithEvents cmdGraph4 As System.Windows.Forms.Button
    Friend WithEvents datStart4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents fxgIncome As System.Windows.Forms.DataGridView
    Friend WithEvents chtIncome As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Month As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Spending As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tabBalTrend As System.Windows.Forms.TabPage
    Friend WithEvents chtBalance As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents optLastMonth As System.Windows.Forms.RadioButton
    Friend WithEvents optLastYear As System.Windows.Forms.RadioButton
    Friend WithEvents fxgBalance As System.Windows.Forms.DataGridView
    Friend WithEvents datEnding As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents optLast90 As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkFromZero As System.Windows.Forms.CheckBox
    Friend WithEvents Category As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Budget As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Spent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtKeyword As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
