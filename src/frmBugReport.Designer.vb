<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBugReport
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.Text = "frmBugReport"
    End Sub
End Class
