<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGetStarted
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstSteps = New System.Windows.Forms.ListBox()
        Me.lblStepHelp = New System.Windows.Forms.Label()
        Me.cmdShowMe = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.timHighlight = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Welcome to MoneyPlan!  Start with these steps:"
        '
        'lstSteps
        '
        Me.lstSteps.FormattingEnabled = True
        Me.lstSteps.Items.AddRange(New Object() {"1. Set your starting balance", "2. Make a budget", "3. Add your transactions", "4. Savings Funds", "5. Bill Tracking"})
        Me.lstSteps.Location = New System.Drawing.Point(15, 36)
        Me.lstSteps.Name = "lstSteps"
        Me.lstSteps.Size = New System.Drawing.Size(170, 108)
        Me.lstSteps.TabIndex = 1
        '
        'lblStepHelp
        '
        Me.lblStepHelp.Location = New System.Drawing.Point(197, 36)
        Me.lblStepHelp.Name = "lblStepHelp"
        Me.lblStepHelp.Size = New System.Drawing.Size(245, 108)
        Me.lblStepHelp.TabIndex = 2
        '
        'cmdShowMe
        '
        Me.cmdShowMe.Location = New System.Drawing.Point(286, 156)
        Me.cmdShowMe.Name = "cmdShowMe"
        Me.cmdShowMe.Size = New System.Drawing.Size(75, 23)
        Me.cmdShowMe.TabIndex = 3
        Me.cmdShowMe.Text = "Show me"
        Me.cmdShowMe.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(367, 156)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 4
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'timHighlight
        '
        Me.timHighlight.Interval = 2000
        '
        'frmGetStarted
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(454, 191)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdShowMe)
        Me.Controls.Add(Me.lblStepHelp)
        Me.Controls.Add(Me.lstSteps)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGetStarted"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Getting Started"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstSteps As System.Windows.Forms.ListBox
    Friend WithEvents lblStepHelp As System.Windows.Forms.Label
    Friend WithEvents cmdShowMe As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents timHighlight As System.Windows.Forms.Timer
End Class
