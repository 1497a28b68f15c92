<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGetStarted
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.Text = "frmGetStarted"
    End Sub
End Class
