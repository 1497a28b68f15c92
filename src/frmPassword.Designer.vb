<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPassword
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.panPassInput = New System.Windows.Forms.Panel()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.panChangePass = New System.Windows.Forms.Panel()
        Me.cmdChangePass = New System.Windows.Forms.Button()
        Me.txtCurPass = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNewPass = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtConfirmPass = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdCancelPassChange = New System.Windows.Forms.Button()
        Me.panPassInput.SuspendLayout()
        Me.panChangePass.SuspendLayout()
        Me.SuspendLayout()
        '
        'panPassInput
        '
        Me.panPassInput.Controls.Add(Me.cmdCancel)
        Me.panPassInput.Controls.Add(Me.cmdOK)
        Me.panPassInput.Controls.Add(Me.txtPassword)
        Me.panPassInput.Controls.Add(Me.Label1)
        Me.panPassInput.Location = New System.Drawing.Point(1, 3)
        Me.panPassInput.Name = "panPassInput"
        Me.panPassInput.Size = New System.Drawing.Size(258, 100)
        Me.panPassInput.TabIndex = 0
        Me.panPassInput.Visible = False
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(164, 62)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(19, 36)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(220, 20)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Password"
        '
        'panChangePass
        '
        Me.panChangePass.Controls.Add(Me.cmdCancelPassChange)
        Me.panChangePass.Controls.Add(Me.txtConfirmPass)
        Me.panChangePass.Controls.Add(Me.Label4)
        Me.panChangePass.Controls.Add(Me.txtNewPass)
        Me.panChangePass.Controls.Add(Me.Label3)
        Me.panChangePass.Controls.Add(Me.cmdChangePass)
        Me.panChangePass.Controls.Add(Me.txtCurPass)
        Me.panChangePass.Controls.Add(Me.Label2)
        Me.panChangePass.Location = New System.Drawing.Point(1, 3)
        Me.panChangePass.Name = "panChangePass"
        Me.panChangePass.Size = New System.Drawing.Size(258, 188)
        Me.panChangePass.TabIndex = 3
        Me.panChangePass.Visible = False
        '
        'cmdChangePass
        '
        Me.cmdChangePass.Location = New System.Drawing.Point(164, 147)
        Me.cmdChangePass.Name = "cmdChangePass"
        Me.cmdChangePass.Size = New System.Drawing.Size(75, 23)
        Me.cmdChangePass.TabIndex = 4
        Me.cmdChangePass.Text = "OK"
        Me.cmdChangePass.UseVisualStyleBackColor = True
        '
        'txtCurPass
        '
        Me.txtCurPass.Location = New System.Drawing.Point(19, 26)
        Me.txtCurPass.Name = "txtCurPass"
        Me.txtCurPass.Size = New System.Drawing.Size(220, 20)
        Me.txtCurPass.TabIndex = 1
        Me.txtCurPass.UseSystemPasswordChar = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Current Password"
        '
        'txtNewPass
        '
        Me.txtNewPass.Location = New System.Drawing.Point(19, 77)
        Me.txtNewPass.Name = "txtNewPass"
        Me.txtNewPass.Size = New System.Drawing.Size(220, 20)
        Me.txtNewPass.TabIndex = 2
        Me.txtNewPass.UseSystemPasswordChar = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "New Password"
        '
        'txtConfirmPass
        '
        Me.txtConfirmPass.Location = New System.Drawing.Point(19, 116)
        Me.txtConfirmPass.Name = "txtConfirmPass"
        Me.txtConfirmPass.Size = New System.Drawing.Size(220, 20)
        Me.txtConfirmPass.TabIndex = 3
        Me.txtConfirmPass.UseSystemPasswordChar = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Confirm New Password"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(83, 62)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdCancelPassChange
        '
        Me.cmdCancelPassChange.Location = New System.Drawing.Point(83, 147)
        Me.cmdCancelPassChange.Name = "cmdCancelPassChange"
        Me.cmdCancelPassChange.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancelPassChange.TabIndex = 6
        Me.cmdCancelPassChange.Text = "Cancel"
        Me.cmdCancelPassChange.UseVisualStyleBackColor = True
        '
        'frmPassword
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(263, 184)
        Me.Controls.Add(Me.panPassInput)
        Me.Controls.Add(Me.panChangePass)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmPassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Password"
        Me.TopMost = True
        Me.panPassInput.ResumeLayout(False)
        Me.panPassInput.PerformLayout()
        Me.panChangePass.ResumeLayout(False)
        Me.panChangePass.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panPassInput As System.Windows.Forms.Panel
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents panChangePass As System.Windows.Forms.Panel
    Friend WithEvents txtConfirmPass As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNewPass As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdChangePass As System.Windows.Forms.Button
    Friend WithEvents txtCurPass As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdCancelPassChange As System.Windows.Forms.Button
End Class
