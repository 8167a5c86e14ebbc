''' <summary>
''' Copies a non-empty color typed here into the product form's color box, then closes this dialog.
''' </summary>
Public Class FIntroducirColor
    Private Sub BOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BOK.Click
        ' An empty color keeps the dialog open, so nothing blank is copied back.
        If TBColor.Text = String.Empty Then
            Exit Sub
        Else
            FAgregarProducto.TBColor.Text = Me.TBColor.Text
            Me.Close()
        End If
    End Sub
End Class
