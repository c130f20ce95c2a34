''' <summary>
''' Wait window that repaints itself at once when first shown.
''' </summary>
Public Class esperePlis

    Private Sub esperePlis_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.Refresh()
    End Sub
End Class
