<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddTransaction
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
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpForm = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.panAdvancedTrans = New System.Windows.Forms.Panel()
        Me.txtDedName3 = New System.Windows.Forms.TextBox()
        Me.txtDedName2 = New System.Windows.Forms.TextBox()
        Me.txtDedName1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbDeductionsCategory = New System.Windows.Forms.ComboBox()
        Me.txtDedName4 = New System.Windows.Forms.TextBox()
        Me.txtDed4 = New System.Windows.Forms.TextBox()
        Me.txtDed3 = New System.Windows.Forms.TextBox()
        Me.txtDed2 = New System.Windows.Forms.TextBox()
        Me.txtDed1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbAsset = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkUseAdvancedTran = New System.Windows.Forms.CheckBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.datDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.cmbCategory = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdPost = New System.Windows.Forms.Button()
        Me.panAdvancedTrans.SuspendLayout()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpForm})
        Me.ShapeContainer1.Size = New System.Drawing.Size(395, 316)
        Me.ShapeContainer1.TabIndex = 8
        Me.ShapeContainer1.TabStop = False
        '
        'shpForm
        '
        Me.shpForm.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.shpForm.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpForm.CornerRadius = 10
        Me.shpForm.Location = New System.Drawing.Point(5, 6)
        Me.shpForm.Name = "shpForm"
        Me.shpForm.Size = New System.Drawing.Size(383, 188)
        '
        'panAdvancedTrans
        '
        Me.panAdvancedTrans.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panAdvancedTrans.Controls.Add(Me.txtDedName3)
        Me.panAdvancedTrans.Controls.Add(Me.txtDedName2)
        Me.panAdvancedTrans.Controls.Add(Me.txtDedName1)
        Me.panAdvancedTrans.Controls.Add(Me.Label11)
        Me.panAdvancedTrans.Controls.Add(Me.cmbDeductionsCategory)
        Me.panAdvancedTrans.Controls.Add(Me.txtDedName4)
        Me.panAdvancedTrans.Controls.Add(Me.txtDed4)
        Me.panAdvancedTrans.Controls.Add(Me.txtDed3)
        Me.panAdvancedTrans.Controls.Add(Me.txtDed2)
        Me.panAdvancedTrans.Controls.Add(Me.txtDed1)
        Me.panAdvancedTrans.Controls.Add(Me.Label6)
        Me.panAdvancedTrans.Location = New System.Drawing.Point(7, 153)
        Me.panAdvancedTrans.Name = "panAdvancedTrans"
        Me.panAdvancedTrans.Size = New System.Drawing.Size(370, 151)
        Me.panAdvancedTrans.TabIndex = 35
        Me.panAdvancedTrans.Visible = False
        '
        'txtDedName3
        '
        Me.txtDedName3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDedName3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDedName3.Location = New System.Drawing.Point(8, 74)
        Me.txtDedName3.Name = "txtDedName3"
        Me.txtDedName3.Size = New System.Drawing.Size(103, 24)
        Me.txtDedName3.TabIndex = 17
        Me.txtDedName3.Tag = "2"
        Me.txtDedName3.Text = "Income Tax"
        '
        'txtDedName2
        '
        Me.txtDedName2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDedName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDedName2.Location = New System.Drawing.Point(8, 51)
        Me.txtDedName2.Name = "txtDedName2"
        Me.txtDedName2.Size = New System.Drawing.Size(103, 24)
        Me.txtDedName2.TabIndex = 15
        Me.txtDedName2.Tag = "1"
        Me.txtDedName2.Text = "EI"
        '
        'txtDedName1
        '
        Me.txtDedName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDedName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDedName1.Location = New System.Drawing.Point(8, 28)
        Me.txtDedName1.Name = "txtDedName1"
        Me.txtDedName1.Size = New System.Drawing.Size(103, 24)
        Me.txtDedName1.TabIndex = 13
        Me.txtDedName1.Tag = "0"
        Me.txtDedName1.Text = "CPP"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(246, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 13)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Deductions Category"
        '
        'cmbDeductionsCategory
        '
        Me.cmbDeductionsCategory.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDeductionsCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDeductionsCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDeductionsCategory.FormattingEnabled = True
        Me.cmbDeductionsCategory.Location = New System.Drawing.Point(246, 31)
        Me.cmbDeductionsCategory.Name = "cmbDeductionsCategory"
        Me.cmbDeductionsCategory.Size = New System.Drawing.Size(116, 21)
        Me.cmbDeductionsCategory.TabIndex = 21
        '
        'txtDedName4
        '
        Me.txtDedName4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDedName4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDedName4.Location = New System.Drawing.Point(8, 97)
        Me.txtDedName4.Name = "txtDedName4"
        Me.txtDedName4.Size = New System.Drawing.Size(103, 24)
        Me.txtDedName4.TabIndex = 19
        Me.txtDedName4.Tag = "3"
        Me.txtDedName4.Text = "Other"
        '
        'txtDed4
        '
        Me.txtDed4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDed4.Location = New System.Drawing.Point(117, 97)
        Me.txtDed4.Name = "txtDed4"
        Me.txtDed4.Size = New System.Drawing.Size(123, 24)
        Me.txtDed4.TabIndex = 20
        Me.txtDed4.Tag = "3"
        '
        'txtDed3
        '
        Me.txtDed3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDed3.Location = New System.Drawing.Point(117, 74)
        Me.txtDed3.Name = "txtDed3"
        Me.txtDed3.Size = New System.Drawing.Size(123, 24)
        Me.txtDed3.TabIndex = 18
        Me.txtDed3.Tag = "2"
        '
        'txtDed2
        '
        Me.txtDed2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDed2.Location = New System.Drawing.Point(117, 51)
        Me.txtDed2.Name = "txtDed2"
        Me.txtDed2.Size = New System.Drawing.Size(123, 24)
        Me.txtDed2.TabIndex = 16
        Me.txtDed2.Tag = "1"
        '
        'txtDed1
        '
        Me.txtDed1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDed1.Location = New System.Drawing.Point(117, 28)
        Me.txtDed1.Name = "txtDed1"
        Me.txtDed1.Size = New System.Drawing.Size(123, 24)
        Me.txtDed1.TabIndex = 14
        Me.txtDed1.Tag = "0"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(325, 20)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Deductions"
        '
        'cmbAsset
        '
        Me.cmbAsset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAsset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAsset.FormattingEnabled = True
        Me.cmbAsset.Location = New System.Drawing.Point(167, 125)
        Me.cmbAsset.Name = "cmbAsset"
        Me.cmbAsset.Size = New System.Drawing.Size(202, 24)
        Me.cmbAsset.TabIndex = 33
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 24)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Tie to Asset"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 20)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Date"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUseAdvancedTran
        '
        Me.chkUseAdvancedTran.AutoSize = True
        Me.chkUseAdvancedTran.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkUseAdvancedTran.Location = New System.Drawing.Point(174, 16)
        Me.chkUseAdvancedTran.Name = "chkUseAdvancedTran"
        Me.chkUseAdvancedTran.Size = New System.Drawing.Size(172, 17)
        Me.chkUseAdvancedTran.TabIndex = 36
        Me.chkUseAdvancedTran.Text = "Advanced income transactions"
        Me.chkUseAdvancedTran.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(213, 156)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 37
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(12, 13)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(156, 20)
        Me.lblTitle.TabIndex = 30
        Me.lblTitle.Text = "Add Transaction"
        '
        'datDate
        '
        Me.datDate.CustomFormat = "MMMM dd, yyyy"
        Me.datDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.datDate.Location = New System.Drawing.Point(167, 37)
        Me.datDate.Name = "datDate"
        Me.datDate.Size = New System.Drawing.Size(202, 20)
        Me.datDate.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 24)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Description"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(167, 56)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(202, 24)
        Me.txtDescription.TabIndex = 28
        '
        'txtAmount
        '
        Me.txtAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.Location = New System.Drawing.Point(167, 79)
        Me.txtAmount.MaxLength = 12
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(202, 24)
        Me.txtAmount.TabIndex = 29
        Me.txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbCategory
        '
        Me.cmbCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCategory.FormattingEnabled = True
        Me.cmbCategory.Location = New System.Drawing.Point(167, 102)
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Size = New System.Drawing.Size(202, 24)
        Me.cmbCategory.TabIndex = 32
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 24)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Category"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 24)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Amount ($)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdPost
        '
        Me.cmdPost.Location = New System.Drawing.Point(294, 156)
        Me.cmdPost.Name = "cmdPost"
        Me.cmdPost.Size = New System.Drawing.Size(75, 23)
        Me.cmdPost.TabIndex = 34
        Me.cmdPost.Text = "Post"
        Me.cmdPost.UseVisualStyleBackColor = True
        '
        'frmAddTransaction
        '
        Me.AcceptButton = Me.cmdPost
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(395, 316)
        Me.Controls.Add(Me.cmbAsset)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkUseAdvancedTran)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbCategory)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmdPost)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.datDate)
        Me.Controls.Add(Me.panAdvancedTrans)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "frmAddTransaction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Add Transaction"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.SystemColors.ControlDarkDark
        Me.panAdvancedTrans.ResumeLayout(False)
        Me.panAdvancedTrans.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpForm As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents panAdvancedTrans As System.Windows.Forms.Panel
    Friend WithEvents txtDedName3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDedName2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDedName1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbDeductionsCategory As System.Windows.Forms.ComboBox
    Friend WithEvents txtDedName4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDed4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDed3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDed2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDed1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbAsset As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkUseAdvancedTran As System.Windows.Forms.CheckBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents datDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents cmbCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdPost As System.Windows.Forms.Button
End Class
