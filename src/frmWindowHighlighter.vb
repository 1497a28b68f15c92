''' <summary>
''' Keeps the highlight shape anchored at the form's top-left corner and sized to the form's width
''' and height whenever the form resizes.
''' </summary>
Public Class frmWindowHighlighter

    Private Sub frmWindowHighlighter_Resize(ByVal sender As Object,
                            ByVal e As EventArgs) Handles MyBase.Resize

        shpHighlightBox.Top = 0
        shpHighlightBox.Left = 0
        shpHighlightBox.Width = Me.Width
        shpHighlightBox.Height = Me.Height

    End Sub

End Class
