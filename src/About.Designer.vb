<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.Text = "About"
    End Sub
End Class
