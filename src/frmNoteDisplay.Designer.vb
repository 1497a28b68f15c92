<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNoteDisplay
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
        Me.lblNote = New System.Windows.Forms.Label()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.chkRemindAgain = New System.Windows.Forms.CheckBox()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblNote
        '
        Me.lblNote.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.Location = New System.Drawing.Point(11, 14)
        Me.lblNote.MaximumSize = New System.Drawing.Size(372, 315)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(372, 117)
        Me.lblNote.TabIndex = 0
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(308, 137)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdOk.TabIndex = 1
        Me.cmdOk.Text = "Done"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'chkRemindAgain
        '
        Me.chkRemindAgain.AutoSize = True
        Me.chkRemindAgain.Checked = True
        Me.chkRemindAgain.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRemindAgain.Location = New System.Drawing.Point(167, 141)
        Me.chkRemindAgain.Name = "chkRemindAgain"
        Me.chkRemindAgain.Size = New System.Drawing.Size(108, 17)
        Me.chkRemindAgain.TabIndex = 2
        Me.chkRemindAgain.Text = "Remind me again"
        Me.chkRemindAgain.UseVisualStyleBackColor = True
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(12, 141)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(0, 13)
        Me.lblDate.TabIndex = 3
        '
        'frmNoteDisplay
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(395, 167)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.chkRemindAgain)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.lblNote)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximumSize = New System.Drawing.Size(401, 362)
        Me.Name = "frmNoteDisplay"
        Me.Text = "You Have a Reminder"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents chkRemindAgain As System.Windows.Forms.CheckBox
    Friend WithEvents lblDate As System.Windows.Forms.Label
End Class
