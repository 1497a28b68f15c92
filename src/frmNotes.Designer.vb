<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotes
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.chkPinToBudget = New System.Windows.Forms.CheckBox()
        Me.chkPinToTranLog = New System.Windows.Forms.CheckBox()
        Me.chkPintoBills = New System.Windows.Forms.CheckBox()
        Me.chkPintoAssets = New System.Windows.Forms.CheckBox()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.datDontShowTill = New System.Windows.Forms.DateTimePicker()
        Me.cmdShowAllNotes = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Write a New Reminder"
        '
        'txtNote
        '
        Me.txtNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNote.Location = New System.Drawing.Point(13, 32)
        Me.txtNote.MaxLength = 200
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(381, 112)
        Me.txtNote.TabIndex = 1
        '
        'chkPinToBudget
        '
        Me.chkPinToBudget.AutoSize = True
        Me.chkPinToBudget.Location = New System.Drawing.Point(15, 160)
        Me.chkPinToBudget.Name = "chkPinToBudget"
        Me.chkPinToBudget.Size = New System.Drawing.Size(132, 17)
        Me.chkPinToBudget.TabIndex = 2
        Me.chkPinToBudget.Text = "Pin to Budget Window"
        Me.chkPinToBudget.UseVisualStyleBackColor = True
        '
        'chkPinToTranLog
        '
        Me.chkPinToTranLog.AutoSize = True
        Me.chkPinToTranLog.Location = New System.Drawing.Point(15, 183)
        Me.chkPinToTranLog.Name = "chkPinToTranLog"
        Me.chkPinToTranLog.Size = New System.Drawing.Size(133, 17)
        Me.chkPinToTranLog.TabIndex = 3
        Me.chkPinToTranLog.Text = "Pin to Transaction Log"
        Me.chkPinToTranLog.UseVisualStyleBackColor = True
        '
        'chkPintoBills
        '
        Me.chkPintoBills.AutoSize = True
        Me.chkPintoBills.Location = New System.Drawing.Point(15, 206)
        Me.chkPintoBills.Name = "chkPintoBills"
        Me.chkPintoBills.Size = New System.Drawing.Size(114, 17)
        Me.chkPintoBills.TabIndex = 4
        Me.chkPintoBills.Text = "Pin to Bill Tracking"
        Me.chkPintoBills.UseVisualStyleBackColor = True
        '
        'chkPintoAssets
        '
        Me.chkPintoAssets.AutoSize = True
        Me.chkPintoAssets.Location = New System.Drawing.Point(15, 229)
        Me.chkPintoAssets.Name = "chkPintoAssets"
        Me.chkPintoAssets.Size = New System.Drawing.Size(147, 17)
        Me.chkPintoAssets.TabIndex = 5
        Me.chkPintoAssets.Text = "Pin to Asset Management"
        Me.chkPintoAssets.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(319, 225)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 6
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(191, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Don't show until"
        '
        'datDontShowTill
        '
        Me.datDontShowTill.Location = New System.Drawing.Point(194, 176)
        Me.datDontShowTill.Name = "datDontShowTill"
        Me.datDontShowTill.Size = New System.Drawing.Size(200, 20)
        Me.datDontShowTill.TabIndex = 8
        '
        'cmdShowAllNotes
        '
        Me.cmdShowAllNotes.Location = New System.Drawing.Point(194, 225)
        Me.cmdShowAllNotes.Name = "cmdShowAllNotes"
        Me.cmdShowAllNotes.Size = New System.Drawing.Size(119, 23)
        Me.cmdShowAllNotes.TabIndex = 9
        Me.cmdShowAllNotes.Text = "Show All Reminders"
        Me.cmdShowAllNotes.UseVisualStyleBackColor = True
        '
        'frmNotes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(405, 261)
        Me.Controls.Add(Me.cmdShowAllNotes)
        Me.Controls.Add(Me.datDontShowTill)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.chkPintoAssets)
        Me.Controls.Add(Me.chkPintoBills)
        Me.Controls.Add(Me.chkPinToTranLog)
        Me.Controls.Add(Me.chkPinToBudget)
        Me.Controls.Add(Me.txtNote)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmNotes"
        Me.Text = "Reminders"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents chkPinToBudget As System.Windows.Forms.CheckBox
    Friend WithEvents chkPinToTranLog As System.Windows.Forms.CheckBox
    Friend WithEvents chkPintoBills As System.Windows.Forms.CheckBox
    Friend WithEvents chkPintoAssets As System.Windows.Forms.CheckBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents datDontShowTill As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdShowAllNotes As System.Windows.Forms.Button
End Class
