<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImport
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.Text = "frmImport"
    End Sub
End Class
