<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKeyValidater
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.Text = "frmKeyValidater"
    End Sub
End Class
